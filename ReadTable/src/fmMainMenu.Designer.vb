<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmMainMenu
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
        Me.bLogin = New System.Windows.Forms.Button
        Me.lTable = New System.Windows.Forms.Label
        Me.tbTable = New System.Windows.Forms.TextBox
        Me.lFilter = New System.Windows.Forms.Label
        Me.tbFilter = New System.Windows.Forms.TextBox
        Me.lMaxRow = New System.Windows.Forms.Label
        Me.tbMaxRow = New System.Windows.Forms.TextBox
        Me.bDisplay = New System.Windows.Forms.Button
        Me.tbFind = New System.Windows.Forms.TextBox
        Me.bFind = New System.Windows.Forms.Button
        Me.bFields = New System.Windows.Forms.Button
        Me.bExport = New System.Windows.Forms.Button
        Me.cbAutoSize = New System.Windows.Forms.CheckBox
        Me.lFunction = New System.Windows.Forms.Label
        Me.tbFunction = New System.Windows.Forms.TextBox
        Me.bFunction = New System.Windows.Forms.Button
        Me.dgvData = New System.Windows.Forms.DataGridView
        Me.PB1 = New System.Windows.Forms.ProgressBar
        Me.ssInfo = New System.Windows.Forms.StatusStrip
        Me.SL1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.SL2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.sfdExport = New System.Windows.Forms.SaveFileDialog
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'bLogin
        '
        Me.bLogin.Location = New System.Drawing.Point(12, 10)
        Me.bLogin.Name = "bLogin"
        Me.bLogin.Size = New System.Drawing.Size(75, 23)
        Me.bLogin.TabIndex = 0
        Me.bLogin.Text = "Login"
        '
        'lTable
        '
        Me.lTable.Location = New System.Drawing.Point(100, 14)
        Me.lTable.Name = "lTable"
        Me.lTable.Size = New System.Drawing.Size(40, 17)
        Me.lTable.Text = "Table"
        '
        'tbTable
        '
        Me.tbTable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbTable.Location = New System.Drawing.Point(140, 11)
        Me.tbTable.Name = "tbTable"
        Me.tbTable.Size = New System.Drawing.Size(110, 20)
        Me.tbTable.TabIndex = 1
        '
        'lFilter
        '
        Me.lFilter.Location = New System.Drawing.Point(260, 14)
        Me.lFilter.Name = "lFilter"
        Me.lFilter.Size = New System.Drawing.Size(40, 17)
        Me.lFilter.Text = "Filter"
        '
        'tbFilter
        '
        Me.tbFilter.Location = New System.Drawing.Point(300, 11)
        Me.tbFilter.Name = "tbFilter"
        Me.tbFilter.Size = New System.Drawing.Size(260, 20)
        Me.tbFilter.TabIndex = 2
        '
        'lMaxRow
        '
        Me.lMaxRow.Location = New System.Drawing.Point(570, 14)
        Me.lMaxRow.Name = "lMaxRow"
        Me.lMaxRow.Size = New System.Drawing.Size(60, 17)
        Me.lMaxRow.Text = "Max. Rows"
        '
        'tbMaxRow
        '
        Me.tbMaxRow.Location = New System.Drawing.Point(632, 11)
        Me.tbMaxRow.Name = "tbMaxRow"
        Me.tbMaxRow.Size = New System.Drawing.Size(50, 20)
        Me.tbMaxRow.TabIndex = 3
        Me.tbMaxRow.Text = "100"
        '
        'bDisplay
        '
        Me.bDisplay.Location = New System.Drawing.Point(692, 10)
        Me.bDisplay.Name = "bDisplay"
        Me.bDisplay.Size = New System.Drawing.Size(75, 23)
        Me.bDisplay.TabIndex = 4
        Me.bDisplay.Text = "Display"
        '
        'tbFind
        '
        Me.tbFind.Location = New System.Drawing.Point(12, 43)
        Me.tbFind.Name = "tbFind"
        Me.tbFind.Size = New System.Drawing.Size(150, 20)
        Me.tbFind.TabIndex = 5
        '
        'bFind
        '
        Me.bFind.Location = New System.Drawing.Point(168, 42)
        Me.bFind.Name = "bFind"
        Me.bFind.Size = New System.Drawing.Size(60, 23)
        Me.bFind.TabIndex = 6
        Me.bFind.Text = "Find"
        '
        'bFields
        '
        Me.bFields.Location = New System.Drawing.Point(236, 42)
        Me.bFields.Name = "bFields"
        Me.bFields.Size = New System.Drawing.Size(60, 23)
        Me.bFields.TabIndex = 7
        Me.bFields.Text = "Fields"
        '
        'bExport
        '
        Me.bExport.Location = New System.Drawing.Point(302, 42)
        Me.bExport.Name = "bExport"
        Me.bExport.Size = New System.Drawing.Size(60, 23)
        Me.bExport.TabIndex = 8
        Me.bExport.Text = "Export"
        '
        'cbAutoSize
        '
        Me.cbAutoSize.Location = New System.Drawing.Point(372, 44)
        Me.cbAutoSize.Name = "cbAutoSize"
        Me.cbAutoSize.Size = New System.Drawing.Size(80, 20)
        Me.cbAutoSize.TabIndex = 9
        Me.cbAutoSize.Text = "Auto Size"
        '
        'lFunction
        '
        Me.lFunction.Location = New System.Drawing.Point(460, 47)
        Me.lFunction.Name = "lFunction"
        Me.lFunction.Size = New System.Drawing.Size(55, 17)
        Me.lFunction.Text = "Function"
        '
        'tbFunction
        '
        Me.tbFunction.Location = New System.Drawing.Point(517, 43)
        Me.tbFunction.Name = "tbFunction"
        Me.tbFunction.Size = New System.Drawing.Size(150, 20)
        Me.tbFunction.TabIndex = 10
        '
        'bFunction
        '
        Me.bFunction.Location = New System.Drawing.Point(677, 42)
        Me.bFunction.Name = "bFunction"
        Me.bFunction.Size = New System.Drawing.Size(90, 23)
        Me.bFunction.TabIndex = 11
        Me.bFunction.Text = "Find Function"
        '
        'dgvData
        '
        Me.dgvData.AllowUserToAddRows = False
        Me.dgvData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvData.Location = New System.Drawing.Point(12, 74)
        Me.dgvData.Name = "dgvData"
        Me.dgvData.ReadOnly = True
        Me.dgvData.Size = New System.Drawing.Size(760, 440)
        Me.dgvData.TabIndex = 12
        '
        'PB1
        '
        Me.PB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB1.Location = New System.Drawing.Point(572, 520)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(200, 16)
        Me.PB1.Visible = False
        '
        'ssInfo
        '
        Me.ssInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SL1, Me.SL2})
        Me.ssInfo.Location = New System.Drawing.Point(0, 540)
        Me.ssInfo.Name = "ssInfo"
        Me.ssInfo.Size = New System.Drawing.Size(784, 22)
        '
        'SL1
        '
        Me.SL1.Name = "SL1"
        Me.SL1.Text = "Data : 0 - 0"
        '
        'SL2
        '
        Me.SL2.Name = "SL2"
        Me.SL2.Text = "Column : 0"
        '
        'sfdExport
        '
        Me.sfdExport.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'fmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.bLogin)
        Me.Controls.Add(Me.lTable)
        Me.Controls.Add(Me.tbTable)
        Me.Controls.Add(Me.lFilter)
        Me.Controls.Add(Me.tbFilter)
        Me.Controls.Add(Me.lMaxRow)
        Me.Controls.Add(Me.tbMaxRow)
        Me.Controls.Add(Me.bDisplay)
        Me.Controls.Add(Me.tbFind)
        Me.Controls.Add(Me.bFind)
        Me.Controls.Add(Me.bFields)
        Me.Controls.Add(Me.bExport)
        Me.Controls.Add(Me.cbAutoSize)
        Me.Controls.Add(Me.lFunction)
        Me.Controls.Add(Me.tbFunction)
        Me.Controls.Add(Me.bFunction)
        Me.Controls.Add(Me.dgvData)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.ssInfo)
        Me.Name = "fmMainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SAP Read Table"
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssInfo.ResumeLayout(False)
        Me.ssInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bLogin As System.Windows.Forms.Button
    Friend WithEvents lTable As System.Windows.Forms.Label
    Friend WithEvents tbTable As System.Windows.Forms.TextBox
    Friend WithEvents lFilter As System.Windows.Forms.Label
    Friend WithEvents tbFilter As System.Windows.Forms.TextBox
    Friend WithEvents lMaxRow As System.Windows.Forms.Label
    Friend WithEvents tbMaxRow As System.Windows.Forms.TextBox
    Friend WithEvents bDisplay As System.Windows.Forms.Button
    Friend WithEvents tbFind As System.Windows.Forms.TextBox
    Friend WithEvents bFind As System.Windows.Forms.Button
    Friend WithEvents bFields As System.Windows.Forms.Button
    Friend WithEvents bExport As System.Windows.Forms.Button
    Friend WithEvents cbAutoSize As System.Windows.Forms.CheckBox
    Friend WithEvents lFunction As System.Windows.Forms.Label
    Friend WithEvents tbFunction As System.Windows.Forms.TextBox
    Friend WithEvents bFunction As System.Windows.Forms.Button
    Friend WithEvents dgvData As System.Windows.Forms.DataGridView
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ssInfo As System.Windows.Forms.StatusStrip
    Friend WithEvents SL1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SL2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sfdExport As System.Windows.Forms.SaveFileDialog
End Class
