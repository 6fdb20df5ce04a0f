<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmHideShowField
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.clbField = New System.Windows.Forms.CheckedListBox
        Me.tbFind = New System.Windows.Forms.TextBox
        Me.bFind = New System.Windows.Forms.Button
        Me.bSelectAll = New System.Windows.Forms.Button
        Me.bDeselectAll = New System.Windows.Forms.Button
        Me.bOK = New System.Windows.Forms.Button
        Me.bCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'clbField
        '
        Me.clbField.CheckOnClick = True
        Me.clbField.Location = New System.Drawing.Point(12, 41)
        Me.clbField.Name = "clbField"
        Me.clbField.Size = New System.Drawing.Size(260, 289)
        Me.clbField.TabIndex = 2
        '
        'tbFind
        '
        Me.tbFind.Location = New System.Drawing.Point(12, 12)
        Me.tbFind.Name = "tbFind"
        Me.tbFind.Size = New System.Drawing.Size(194, 20)
        Me.tbFind.TabIndex = 0
        '
        'bFind
        '
        Me.bFind.Location = New System.Drawing.Point(212, 10)
        Me.bFind.Name = "bFind"
        Me.bFind.Size = New System.Drawing.Size(60, 23)
        Me.bFind.TabIndex = 1
        Me.bFind.Text = "Find"
        '
        'bSelectAll
        '
        Me.bSelectAll.Location = New System.Drawing.Point(12, 340)
        Me.bSelectAll.Name = "bSelectAll"
        Me.bSelectAll.Size = New System.Drawing.Size(90, 23)
        Me.bSelectAll.TabIndex = 3
        Me.bSelectAll.Text = "Select All"
        '
        'bDeselectAll
        '
        Me.bDeselectAll.Location = New System.Drawing.Point(108, 340)
        Me.bDeselectAll.Name = "bDeselectAll"
        Me.bDeselectAll.Size = New System.Drawing.Size(90, 23)
        Me.bDeselectAll.TabIndex = 4
        Me.bDeselectAll.Text = "Deselect All"
        '
        'bOK
        '
        Me.bOK.Location = New System.Drawing.Point(116, 372)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(75, 23)
        Me.bOK.TabIndex = 5
        Me.bOK.Text = "OK"
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(197, 372)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 23)
        Me.bCancel.TabIndex = 6
        Me.bCancel.Text = "Cancel"
        '
        'fmHideShowField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(284, 405)
        Me.Controls.Add(Me.clbField)
        Me.Controls.Add(Me.tbFind)
        Me.Controls.Add(Me.bFind)
        Me.Controls.Add(Me.bSelectAll)
        Me.Controls.Add(Me.bDeselectAll)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.bCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "fmHideShowField"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hide / Show Fields"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents clbField As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbFind As System.Windows.Forms.TextBox
    Friend WithEvents bFind As System.Windows.Forms.Button
    Friend WithEvents bSelectAll As System.Windows.Forms.Button
    Friend WithEvents bDeselectAll As System.Windows.Forms.Button
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
End Class
