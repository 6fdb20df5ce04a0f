''' <summary>
''' Main window that logs on to SAP through the shared connection g_Conn, then either reads a
''' table's fields and rows into dgvData or lists function modules matching a pattern. Load must run
''' before any button, since it creates g_Conn. Display and Function both check the Max. Rows box
''' with ReadMaxRow, clear the grid, build its columns and set g_IsRun while they fill it; both end
''' by sizing the columns and updating the status labels SL1 and SL2 through g_util. sTablename
''' links Display to the Fields button, so a layout chosen there is saved under the table last read.
''' </summary>
Public Class fmMainMenu

    ' The table whose rows the grid shows; its column layout is kept under this name.
    Dim sTablename As String = ""

    Private Sub fmMainMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One connection object per load; every later logon and logoff in bLogin_Click works on
        ' it.
        g_Conn = g_Logon.NewConnection
        g_RFC_READ_TABLE = "RFC_READ_TABLE"
    End Sub

    Public Sub bLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bLogin.Click
        If bLogin.Text = "Login" Then
            ' The button text holds the logon state: it becomes "Logoff" only when Logon returns
            ' True, so a failed logon leaves "Login".
            If g_Conn.Logon(0, False) = True Then
                g_SAPUser = g_Conn.User
                g_Password = g_Conn.Password
                bLogin.Text = "Logoff"
            End If
        Else
            g_Conn.Logoff()
            ' Logoff forgets the password but keeps g_SAPUser.
            g_Password = ""
            bLogin.Text = "Login"
        End If
    End Sub

    ''' <summary>
    ''' The Max. Rows box as a number. Below 1, it tells the user that it should be a number from 1.
    ''' </summary>
    Private Function ReadMaxRow() As Integer
        ' Val takes the leading number and gives 0 for empty or non-numeric text, so "" or "abc"
        ' gets the message; "12abc" gives 12, and CInt rounds 2.5 to 2.
        ReadMaxRow = CInt(Val(tbMaxRow.Text))
        If ReadMaxRow < 1 Then
            MsgBox("Max. Rows should be a number from 1.", MsgBoxStyle.Information, "Information")
        End If
    End Function

    Private Sub bDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bDisplay.Click
        Dim MaxRow As Integer = ReadMaxRow()
        If MaxRow < 1 Then Exit Sub
        Dim Fields(1000, 7) As String
        Dim FieldCount(0 To 1) As Integer
        Dim Data(MaxRow) As String
        Dim RowCount(0 To 1) As Integer
        Dim aData() As String
        Dim i, j, r As Integer

        g_IsRun = True
        sTablename = tbTable.Text
        g_util.ClearDBRows(dgvData)
        g_util.ClearDBColumns(dgvData)

        ' The FIELDS rows give the columns: the field name and, as header, the field text.
        g_SAPFunction.GetFieldsTable(Fields, tbFilter.Text, sTablename, FieldCount)
        For i = 0 To FieldCount(0) - 1
            dgvData.Columns.Add(Fields(i, 0), Fields(i, 4))
        Next

        g_SAPFunction.GetDataTable(Data, tbFilter.Text, sTablename, MaxRow, RowCount)
        For i = 0 To RowCount(0) - 1
            ' Each row arrives as one string with its fields separated by "~"; the jth part goes
            ' to the jth column, which is the column of the jth field.
            aData = Split(Data(i), "~")
            r = dgvData.Rows.Add()
            For j = 0 To dgvData.Columns.Count - 1
                dgvData.Rows(r).Cells(j).Value = aData(j)
            Next
        Next
        g_IsRun = False

        ' Runs after the rows are in, so the table's saved layout and formats apply to the full
        ' grid.
        g_util.SetGridForDefaultFormat2(sTablename, dgvData)
        g_util.AutoSizeColumns(dgvData, cbAutoSize.Checked)
        g_util.InfoGrid(dgvData, SL1, SL2)
    End Sub

    Private Sub bFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bFind.Click
        g_util.FindDataDBGrid(tbFind.Text, dgvData, False)
    End Sub

    Private Sub bFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bFields.Click
        Dim FormHideShow As New fmHideShowField(sTablename, dgvData)
        FormHideShow.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here.
        FormHideShow.Dispose()
    End Sub

    Private Sub bExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bExport.Click
        g_util.ExportGridToText(dgvData, vbTab, sfdExport)
    End Sub

    Private Sub cbAutoSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAutoSize.CheckedChanged
        g_util.AutoSizeColumns(dgvData, cbAutoSize.Checked)
    End Sub

    Private Sub bFunction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bFunction.Click
        Dim MaxRow As Integer = ReadMaxRow()
        If MaxRow < 1 Then Exit Sub
        Dim i As Integer

        ' Room for MaxRow picks, each a function name and its description.
        ReDim g_FunctionSelection(MaxRow - 1, 1)
        ' The ReDim before this call empties any earlier picks, so a blank name below marks an
        ' unused slot.
        g_SAPFunction.GetFunctionModule(tbFunction.Text, MaxRow)

        g_IsRun = True
        g_util.ClearDBRows(dgvData)
        g_util.ClearDBColumns(dgvData)
        dgvData.Columns.Add("FUNCNAME", "Function Name")
        dgvData.Columns.Add("STEXT", "Description")
        ' Only filled slots become rows; for example, Max. Rows 100 with two picks gives two rows.
        For i = 0 To UBound(g_FunctionSelection, 1)
            If g_FunctionSelection(i, 0) <> "" Then
                dgvData.Rows.Add(g_FunctionSelection(i, 0), g_FunctionSelection(i, 1))
            End If
        Next
        g_IsRun = False
        g_util.AutoSizeColumns(dgvData, cbAutoSize.Checked)
        g_util.InfoGrid(dgvData, SL1, SL2)
    End Sub

    Private Sub dgvData_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvData.CurrentCellChanged
        g_util.InfoGrid(dgvData, SL1, SL2)
    End Sub
End Class
