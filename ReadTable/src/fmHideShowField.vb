Imports System.IO
Public Class fmHideShowField

    ''' <summary>
    ''' The grid this window edits: the list mirrors its columns, and OK changes their visibility in
    ''' place.
    ''' </summary>
    Dim dbGrid1 As DataGridView
    Dim sTablename As String = ""

    Public Sub New(ByVal dbGrid As DataGridView)
        InitializeComponent()
        dbGrid1 = dbGrid
        Dim cColumn As Integer
        For cColumn = 0 To dbGrid1.Columns.Count - 1
            ' One item per column in column order, checked when the column is visible now, so item
            ' i stands for column i.
            clbField.Items.Add(dbGrid1.Columns(cColumn).HeaderText, dbGrid1.Columns(cColumn).Visible)
        Next
    End Sub

    ''' <summary>
    ''' The layout is kept for this table of the grid.
    ''' </summary>
    Public Sub New(ByVal Tablename As String, ByVal dbGrid As DataGridView)
        ' Chaining fills the list first; sTablename then only changes the profile file name.
        Me.New(dbGrid)
        sTablename = Tablename
    End Sub

    Private Sub bSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSelectAll.Click
        g_util.SelectAllList(clbField)
    End Sub

    Private Sub bDeselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bDeselectAll.Click
        g_util.DeSelectAllList(clbField)
    End Sub

    Private Sub bFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bFind.Click
        g_util.FindDataCheckedListBox(clbField, tbFind.Text, False)
    End Sub

    ''' <summary>
    ''' Applies the checks to the grid and writes one checked header text a line to the profile
    ''' that SetGridProfile (no table) or SetGridProfile2 reads.
    ''' </summary>
    Private Sub bOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bOK.Click
        Dim sFile As String = g_PathDir & "\Profile\" & dbGrid1.Name
        Dim theStreamWriter As StreamWriter
        Dim Counter As Integer

        g_util.HideShowColumns(clbField, dbGrid1)
        ' For example, grid dgvData and table T001 give Profile\dgvData-T001.soldera under
        ' g_PathDir; with no table the name is Profile\dgvData.soldera.
        If sTablename <> "" Then sFile = sFile & "-" & sTablename
        ' Creates the Profile folder on first save and does nothing when it already exists.
        Directory.CreateDirectory(g_PathDir & "\Profile")
        ' CreateText replaces any earlier profile, and unchecked columns write no line, so the
        ' file holds just the current choice.
        theStreamWriter = File.CreateText(sFile & ".soldera")
        For Counter = 0 To clbField.Items.Count - 1
            If clbField.GetItemChecked(Counter) Then
                theStreamWriter.WriteLine(clbField.Items(Counter).ToString)
            End If
        Next
        theStreamWriter.Close()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
