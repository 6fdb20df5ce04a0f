' Formats, filters, searches, copies and exports the rows and columns of DataGridView and list-box
' controls for the forms that call it. Column visibility comes from per-grid profile files under
' g_PathDir\Profile, and the fmHideShowField dialog opens when no profile applies. The
' default-format methods style each column from its header text and then apply that profile, so
' they set both look and visibility in one call. Searching and filtering depend on CompareWord, a
' substring test. Long loops report progress through fmMainMenu.PB1, which is shown at the start
' and hidden at the end.
Imports System.IO
Public Class clsUtilities
    Public Sub SetGridProfile(ByVal dbGrid1 As DataGridView)
        Dim cColumn, nColumn, i As Integer
        Dim IsEnabled As Boolean = True
        Dim theStreamReader As StreamReader
        Dim theString As String
        Dim FormHideShow As fmHideShowField

        ' The profile is a text file named after the grid, holding one column header per line.
        ' Every column is hidden first, and each non-empty line then turns back on the first
        ' still-hidden column whose header contains that line. The grid is hidden while columns
        ' are toggled and shown again once the file has been read.
        If File.Exists(g_PathDir & "\Profile\" & dbGrid1.Name & ".soldera") Then
            dbGrid1.Visible = False
            theStreamReader = File.OpenText(g_PathDir & "\Profile\" & dbGrid1.Name & ".soldera")
            For cColumn = 0 To dbGrid1.Columns.Count - 1
                dbGrid1.Columns(cColumn).Visible = False
            Next
            While theStreamReader.EndOfStream = False
                theString = theStreamReader.ReadLine()
                If theString <> "" Then
                    For cColumn = 0 To dbGrid1.Columns.Count - 1
                        ' The Visible = False test and Exit For make each line reveal at most one
                        ' column. A line repeated twice reveals two different columns that both
                        ' contain the text.
                        If dbGrid1.Columns(cColumn).Visible = False And g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, theString, False) Then
                            dbGrid1.Columns(cColumn).Visible = True
                            Exit For
                        End If
                    Next
                End If
            End While
            dbGrid1.Visible = True
            theStreamReader.Close()
            theStreamReader.Dispose()
        Else
            ' With no profile file, the dialog below opens so the user can choose the columns.
            IsEnabled = False
        End If
        ' A profile that exists but matches no header leaves every column hidden. That case is
        ' treated like a missing file, so the grid never ends up with no visible columns unless
        ' the user closes the dialog that way.
        If IsEnabled Then
            nColumn = 0
            For i = 0 To dbGrid1.Columns.Count - 1
                If dbGrid1.Columns(i).Visible = True Then
                    nColumn += 1
                End If
            Next
            If nColumn = 0 Then
                IsEnabled = False
            End If
        End If

        ' When the grid has no columns there is nothing to choose, so the dialog is skipped.
        If IsEnabled = False And dbGrid1.Columns.Count > 0 Then
            FormHideShow = New fmHideShowField(dbGrid1)
            FormHideShow.ShowDialog()
        End If
    End Sub

    Public Sub SetGridProfile2(ByVal Tablename As String, ByVal dbGrid1 As DataGridView)
        Dim cColumn, nColumn, i As Integer
        Dim IsEnabled As Boolean = True
        Dim theStreamReader As StreamReader
        Dim theString As String
        Dim FormHideShow As fmHideShowField

        ' Works like SetGridProfile but keys the profile file on both the grid name and Tablename.
        ' For a grid dbData and table T001 the file is g_PathDir\Profile\dbData-T001.soldera, so
        ' one grid can keep a separate column layout for each table it shows.
        If File.Exists(g_PathDir & "\Profile\" & dbGrid1.Name & "-" & Tablename & ".soldera") Then
            dbGrid1.Visible = False
            theStreamReader = File.OpenText(g_PathDir & "\Profile\" & dbGrid1.Name & "-" & Tablename & ".soldera")
            For cColumn = 0 To dbGrid1.Columns.Count - 1
                dbGrid1.Columns(cColumn).Visible = False
            Next
            While theStreamReader.EndOfStream = False
                theString = theStreamReader.ReadLine()
                If theString <> "" Then
                    For cColumn = 0 To dbGrid1.Columns.Count - 1
                        If dbGrid1.Columns(cColumn).Visible = False And g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, theString, False) Then
                            dbGrid1.Columns(cColumn).Visible = True
                            Exit For
                        End If
                    Next
                End If
            End While
            dbGrid1.Visible = True
            theStreamReader.Close()
            theStreamReader.Dispose()
        Else
            IsEnabled = False
        End If
        If IsEnabled Then
            nColumn = 0
            For i = 0 To dbGrid1.Columns.Count - 1
                If dbGrid1.Columns(i).Visible = True Then
                    nColumn += 1
                End If
            Next
            If nColumn = 0 Then
                IsEnabled = False
            End If
        End If

        If IsEnabled = False And dbGrid1.Columns.Count > 0 Then
            ' The dialog gets Tablename as well, unlike SetGridProfile.
            FormHideShow = New fmHideShowField(Tablename, dbGrid1)
            FormHideShow.ShowDialog()
        End If
    End Sub

    Public Sub SetGridForDefaultFormat(ByVal dbGrid1 As DataGridView)
        Dim cColumn As Integer
        Dim getError As Exception
        ' Each column gets the style of the first header branch it matches. Matching is a
        ' substring test, so a header such as Posting Date takes the date format. The branches are
        ' tested in order, so a header holding both Date and amount ends up formatted as a date.
        dbGrid1.Visible = False
        For cColumn = 0 To dbGrid1.Columns.Count - 1
            ' The Try around each column means a failure on one column only skips that column. The
            ' loop still styles the rest and the grid is still made visible again.
            Try
                If g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "BUKRS", False) Or g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "GJAHR", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "KOSTL", False) Or g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Company Code", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Fiscal Year", False) Or g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Cost Center", False) Then

                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Date", False) Then
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "MM/dd/yyyy"
                    Try
                        dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Catch getError
                    End Try

                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "time", False) Then
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "hh:mm:ss tt"
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "amount", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "price", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "salary", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "utilization", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Balance", True) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Execeed", False) Then

                    ' This format shows at least five and at most six decimals with thousands
                    ' separators. For example, 1234.5 displays as 1,234.50000.
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "#,##0.00000#"
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "NO", True) Then
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "0"
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Catch getError
            End Try
        Next
        dbGrid1.Visible = True
        ' Runs after the styling so that the profile's column visibility is applied to the
        ' formatted grid. Any profile dialog therefore appears last.
        SetGridProfile(dbGrid1)
    End Sub

    ''' <summary>
    ''' Same styling as SetGridForDefaultFormat. It ends with the table-specific profile instead of
    ''' the grid-wide one.
    ''' </summary>
    Public Sub SetGridForDefaultFormat2(ByVal Tablename As String, ByVal dbGrid1 As DataGridView)
        Dim cColumn As Integer
        Dim getError As Exception
        dbGrid1.Visible = False
        For cColumn = 0 To dbGrid1.Columns.Count - 1
            Try
                If g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "BUKRS", False) Or g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "GJAHR", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "KOSTL", False) Or g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Company Code", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Fiscal Year", False) Or g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Cost Center", False) Then

                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Date", False) Then
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "MM/dd/yyyy"
                    Try
                        dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Catch getError
                    End Try

                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "time", False) Then
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "hh:mm:ss tt"
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "amount", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "price", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "salary", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "utilization", False) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Balance", True) Or _
                 g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "Execeed", False) Then

                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "#,##0.00000#"
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ElseIf g_util.CompareWord(dbGrid1.Columns(cColumn).HeaderText, "NO", True) Then
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Format = "0"
                    dbGrid1.Columns(cColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Catch getError
            End Try
        Next
        dbGrid1.Visible = True
        SetGridProfile2(Tablename, dbGrid1)
    End Sub

    Public Sub ExportGridToText(ByVal dbGrid1 As DataGridView, ByVal Separator As String, ByVal sfDialog As SaveFileDialog)
        Dim Counter As Integer
        Dim Counter2 As Integer
        Dim theRow As String
        Dim theStreamWriter As StreamWriter
        ' Nothing is written if the user cancels the dialog. Once they confirm, the file is
        ' created or overwritten, even when the grid has no rows.
        If sfDialog.ShowDialog() = DialogResult.OK Then
            theStreamWriter = File.CreateText(sfDialog.FileName)
            Try
                If dbGrid1.Rows.Count > 0 Then
                    fmMainMenu.PB1.Visible = True
                    fmMainMenu.PB1.Minimum = 0
                    ' The maximum is Rows.Count - 1 so that the loop counter, used directly as the
                    ' value, never leaves the bar's range.
                    fmMainMenu.PB1.Maximum = dbGrid1.Rows.Count - 1
                    For Counter = 0 To dbGrid1.Rows.Count - 1
                        fmMainMenu.PB1.Value = Counter
                        theRow = ""
                        For Counter2 = 0 To dbGrid1.Columns.Count - 1
                            If Counter2 = 0 Then
                                ' Starting with an empty string makes & concatenate text, and a
                                ' cell holding Nothing adds nothing. A row with cells 1000,
                                ' Nothing and X and Separator ";" is written as 1000;;X.
                                theRow = "" & dbGrid1.Rows(Counter).Cells(Counter2).Value
                            Else
                                theRow = theRow & Separator & dbGrid1.Rows(Counter).Cells(Counter2).Value
                            End If
                        Next
                        theStreamWriter.WriteLine(theRow)
                    Next
                    fmMainMenu.PB1.Visible = False
                End If
            Finally
                ' The Finally closes the file even if reading a cell or updating progress throws.
                ' In that case the bar is left visible.
                theStreamWriter.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same row layout as ExportGridToText, but it writes straight to FileName without asking the
    ''' user.
    ''' </summary>
    Public Sub ExportGridToText2(ByVal dbGrid1 As DataGridView, ByVal Separator As String, ByVal FileName As String)
        Dim Counter As Integer
        Dim Counter2 As Integer
        Dim theRow As String
        Dim theStreamWriter As StreamWriter = File.CreateText(FileName)
        Try
            If dbGrid1.Rows.Count > 0 Then
                fmMainMenu.PB1.Visible = True
                fmMainMenu.PB1.Minimum = 0
                fmMainMenu.PB1.Maximum = dbGrid1.Rows.Count - 1
                For Counter = 0 To dbGrid1.Rows.Count - 1
                    fmMainMenu.PB1.Value = Counter
                    theRow = ""
                    For Counter2 = 0 To dbGrid1.Columns.Count - 1
                        If Counter2 = 0 Then
                            theRow = "" & dbGrid1.Rows(Counter).Cells(Counter2).Value
                        Else
                            theRow = theRow & Separator & dbGrid1.Rows(Counter).Cells(Counter2).Value
                        End If
                    Next
                    theStreamWriter.WriteLine(theRow)
                Next
                fmMainMenu.PB1.Visible = False
            End If
        Finally
            theStreamWriter.Close()
        End Try
    End Sub

    Public Sub ExportCheckListBoxToText(ByVal clb As CheckedListBox, ByVal Separator As String, ByVal sfDialog As SaveFileDialog)
        Dim Counter As Integer
        Dim theStreamWriter As StreamWriter
        If sfDialog.ShowDialog() = DialogResult.OK Then
            ' Writes the text of every item, one per line, whether or not the item is checked.
            theStreamWriter = File.CreateText(sfDialog.FileName)
            If clb.Items.Count > 0 Then
                fmMainMenu.PB1.Visible = True
                fmMainMenu.PB1.Minimum = 0
                fmMainMenu.PB1.Maximum = clb.Items.Count - 1
                For Counter = 0 To clb.Items.Count - 1
                    fmMainMenu.PB1.Value = Counter
                    theStreamWriter.WriteLine(clb.Items(Counter).ToString)
                Next
                fmMainMenu.PB1.Visible = False
            End If
            theStreamWriter.Close()
        End If
    End Sub

    Public Sub ExportCheckListBoxToText2(ByVal clb As CheckedListBox, ByVal Separator As String, ByVal FileName As String)
        Dim Counter As Integer
        Dim theStreamWriter As StreamWriter
        ' Writes only when FileName already exists, and then overwrites it. If the file is
        ' missing, the method does nothing.
        If File.Exists(FileName) Then
            theStreamWriter = File.CreateText(FileName)
            If clb.Items.Count > 0 Then
                fmMainMenu.PB1.Visible = True
                fmMainMenu.PB1.Minimum = 0
                fmMainMenu.PB1.Maximum = clb.Items.Count - 1
                For Counter = 0 To clb.Items.Count - 1
                    fmMainMenu.PB1.Value = Counter
                    theStreamWriter.WriteLine(clb.Items(Counter).ToString)
                Next
                fmMainMenu.PB1.Visible = False
            End If
            theStreamWriter.Close()
        End If
    End Sub

    Public Sub AutoSizeColumns(ByVal dbGrid1 As DataGridView, ByVal AutoSize As Boolean)
        Dim Counter As Integer
        If AutoSize Then
            For Counter = 0 To dbGrid1.Columns.Count - 1
                ' DisplayedCells sizes each column to fit only the rows currently on screen.
                ' NotSet hands sizing back to the grid's own AutoSizeColumnsMode.
                dbGrid1.Columns(Counter).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Next
        Else
            For Counter = 0 To dbGrid1.Columns.Count - 1
                dbGrid1.Columns(Counter).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            Next
        End If
    End Sub

    Public Sub HideShowColumns(ByVal clbListBox As CheckedListBox, ByVal dbGrid1 As DataGridView)
        Dim Counter As Integer
        For Counter = 0 To clbListBox.Items.Count - 1
            ' Item i of the list is paired with column i of the grid, so the list must be in
            ' column order. It must also have no more items than the grid has columns, or the
            ' column index goes out of range.
            dbGrid1.Columns(Counter).Visible = clbListBox.GetItemChecked(Counter)
        Next
    End Sub

    Public Sub ClearAllList(ByVal clbListBox As CheckedListBox)
        Dim i As Integer
        Dim jmlItem As Integer
        jmlItem = clbListBox.Items.Count
        ' Items are removed from the end backwards, so removing one never shifts the index of an
        ' item still to be removed.
        For i = jmlItem To 1 Step -1
            clbListBox.Items.RemoveAt(i - 1)
        Next
    End Sub

    Public Sub ClearAllList2(ByVal lbListBox As ListBox)
        Dim i As Integer
        Dim jmlItem As Integer
        jmlItem = lbListBox.Items.Count
        For i = jmlItem To 1 Step -1
            lbListBox.Items.RemoveAt(i - 1)
        Next
    End Sub

    Public Sub SelectAllList(ByVal clbListBox As CheckedListBox)
        Dim Counter As Integer
        For Counter = 0 To clbListBox.Items.Count - 1
            clbListBox.SetItemChecked(Counter, True)
        Next
    End Sub

    Public Sub DeSelectAllList(ByVal clbListBox As CheckedListBox)
        Dim Counter As Integer
        For Counter = 0 To clbListBox.Items.Count - 1
            clbListBox.SetItemChecked(Counter, False)
        Next
    End Sub

    ''' <summary>
    ''' Checks every item that contains Word, without unchecking those that don't. Selection is set
    ''' on each match in turn, so it ends on the last matching item. An empty Word does nothing.
    ''' </summary>
    Public Sub FindDataCheckedListBox(ByVal clbListBox As CheckedListBox, ByVal Word As String, ByVal MatchCase As Boolean)
        Dim Counter As Integer
        If Word <> "" Then
            For Counter = 0 To clbListBox.Items.Count - 1
                If CompareWord(clbListBox.Items(Counter).ToString, Word, MatchCase) Then
                    clbListBox.SetItemChecked(Counter, True)
                    clbListBox.SelectedItem = clbListBox.Items(Counter)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same search as FindDataCheckedListBox but without checking. Each match is assigned to
    ''' SelectedItem in turn, so the last match is set last.
    ''' </summary>
    Public Sub FindDataListBox(ByVal lbListBox As ListBox, ByVal Word As String, ByVal MatchCase As Boolean)
        Dim Counter As Integer
        If Word <> "" Then
            For Counter = 0 To lbListBox.Items.Count - 1
                If CompareWord(lbListBox.Items(Counter).ToString, Word, MatchCase) Then
                    lbListBox.SelectedItem = lbListBox.Items(Counter)
                End If
            Next
        End If
    End Sub

    Public Sub CopyGrid(ByVal dbGrid1 As DataGridView, ByVal dbGrid2 As DataGridView)
        Dim Counter As Integer
        Dim Counter2 As Integer
        ' dbGrid2 is emptied first so that it takes the same column layout as dbGrid1. Columns are
        ' added by name and header text, and their visibility and default cell style are copied.
        ClearDBColumns(dbGrid2)
        ClearDBRows(dbGrid2)
        For Counter = 0 To dbGrid1.Columns.Count - 1
            dbGrid2.Columns.Add(dbGrid1.Columns(Counter).Name, dbGrid1.Columns(Counter).HeaderText)
            dbGrid2.Columns(Counter).Visible = dbGrid1.Columns(Counter).Visible
            dbGrid2.Columns(Counter).DefaultCellStyle = dbGrid1.Columns(Counter).DefaultCellStyle
            dbGrid2.AllowUserToAddRows = dbGrid1.AllowUserToAddRows
        Next
        For Counter = 0 To dbGrid1.Rows.Count - 1
            ' Rows are appended one by one. Row Counter of dbGrid2 therefore lines up with row
            ' Counter of dbGrid1, and cell values are copied by column index.
            dbGrid2.Rows.Add()
            For Counter2 = 0 To dbGrid1.Columns.Count - 1
                dbGrid2.Rows(Counter).Cells(Counter2).Value = dbGrid1.Rows(Counter).Cells(Counter2).Value
            Next
        Next
    End Sub

    Public Sub CopyGridSelected(ByVal dbGrid1 As DataGridView, ByVal dbGrid2 As DataGridView)
        Dim Counter As Integer
        Dim Counter2 As Integer
        ClearDBColumns(dbGrid2)
        ClearDBRows(dbGrid2)
        For Counter = 0 To dbGrid1.Columns.Count - 1
            dbGrid2.Columns.Add(dbGrid1.Columns(Counter).Name, dbGrid1.Columns(Counter).HeaderText)
            dbGrid2.Columns(Counter).Visible = dbGrid1.Columns(Counter).Visible
            dbGrid2.Columns(Counter).DefaultCellStyle = dbGrid1.Columns(Counter).DefaultCellStyle
            dbGrid2.AllowUserToAddRows = dbGrid1.AllowUserToAddRows
        Next
        ' Each selected row of dbGrid1 becomes the next row of dbGrid2, in the order they appear
        ' in the SelectedRows collection.
        For Counter = 0 To dbGrid1.SelectedRows.Count - 1
            dbGrid2.Rows.Add()
            For Counter2 = 0 To dbGrid1.Columns.Count - 1
                dbGrid2.Rows(Counter).Cells(Counter2).Value = dbGrid1.Rows(dbGrid1.SelectedRows(Counter).Index).Cells(Counter2).Value
            Next
        Next
    End Sub

    Public Sub ClearDBColumns(ByVal dbGrid As DataGridView)
        If dbGrid.Columns.Count > 0 Then
            dbGrid.Columns.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Shows the position of the current cell in two status labels. Nothing is updated while
    ''' g_IsRun is True.
    ''' </summary>
    Public Sub InfoGrid(ByVal dbGrid As DataGridView, ByVal SL1 As ToolStripStatusLabel, ByVal SL2 As ToolStripStatusLabel)
        Dim rIndex As Integer
        Dim cIndex As Integer
        Dim getError1 As Exception
        Dim getError2 As Exception
        If g_IsRun = False Then
            rIndex = 0
            cIndex = 0
            If dbGrid.Rows.Count > 0 Then
                Try
                    ' CurrentRow can be Nothing, for example when no cell is current. The
                    ' resulting exception is caught and row 0 is assumed, and the same is done for
                    ' the column below.
                    rIndex = dbGrid.CurrentRow.Index
                Catch getError1
                    rIndex = 0
                End Try
            End If
            If dbGrid.Columns.Count > 0 Then
                Try
                    cIndex = dbGrid.CurrentCell.ColumnIndex
                Catch getError2
                    cIndex = 0
                End Try
            End If
            ' Positions are shown one-based. With the current cell in row index 4, column index 2,
            ' of a 20-row grid, the labels read "Data : 5 - 20" and "Column : 3".
            SL1.Text = "Data : " & rIndex + 1 & " - " & dbGrid.Rows.Count
            SL2.Text = "Column : " & cIndex + 1
        End If
    End Sub

    Public Sub ClearDBRows(ByVal dbGrid As DataGridView)
        If dbGrid.Rows.Count > 0 Then
            dbGrid.Rows.Clear()
        End If
    End Sub

    Public Sub FindDataDBGrid(ByVal Word As String, ByVal dbGrid As DataGridView, ByVal MatchCase As Boolean)
        Dim rCounter, cCounter As Integer
        Dim getError As Exception
        Dim getError2 As Exception
        Dim getError3 As Exception
        ' arrayStr has one slot per row, because a VB array dimensioned to Rows.Count runs from 0
        ' to Rows.Count. A slot holds X once that row has a matching cell.
        Dim arrayStr(dbGrid.Rows.Count) As String
        Dim conExec As Boolean = False

        ' Above 1500 rows the search runs only if the user confirms. An empty grid shows a message
        ' and runs nothing.
        If dbGrid.Rows.Count > 1500 Then
            If MsgBox("Find data will take time. Are you sure to continue ?", MsgBoxStyle.YesNo, "BCS Confirmation") = MsgBoxResult.Yes Then
                conExec = True
            End If
        Else
            If dbGrid.Rows.Count = 0 Then
                MsgBox("Data is empty.", MsgBoxStyle.Information, "SAP Read Table")
            Else
                conExec = True
            End If
        End If

        If conExec Then
            dbGrid.Visible = False
            fmMainMenu.PB1.Visible = True
            Try
                fmMainMenu.PB1.Maximum = dbGrid.Rows.Count - 1
                fmMainMenu.PB1.Value = 0
            Catch getError
            End Try
            For rCounter = 0 To dbGrid.Rows.Count - 1
                ' An empty Word shows every row, which undoes any earlier filter.
                If Word <> "" Then
                    fmMainMenu.PB1.Value = rCounter
                    For cCounter = 0 To dbGrid.Columns.Count - 1
                        ' Only visible columns are searched, so text in columns hidden by the
                        ' profile never keeps a row visible.
                        If dbGrid.Columns(cCounter).Visible Then
                            Try
                                ' A cell counts only if it is non-empty, at least as long as Word,
                                ' and contains Word. Value is converted with CStr, so a value that
                                ' can't be converted throws and the cell is skipped by the Catch.
                                If Word <> "" And CStr(dbGrid.Rows(rCounter).Cells(cCounter).Value) <> "" And Len(CStr(dbGrid.Rows(rCounter).Cells(cCounter).Value)) >= Len(Word) And CompareWord(CStr(dbGrid.Rows(rCounter).Cells(cCounter).Value), Word, MatchCase) Then
                                    If arrayStr(rCounter) <> "X" Then
                                        ' The first matching cell in a row is coloured blue and
                                        ' marks the row with X.
                                        dbGrid.Rows(rCounter).Cells(cCounter).Style.ForeColor = Color.Blue
                                        arrayStr(rCounter) = "X"
                                        dbGrid.Rows(rCounter).Visible = True
                                    ElseIf dbGrid.Rows(rCounter).Cells(cCounter).Style.ForeColor = Color.Blue Then
                                        dbGrid.Rows(rCounter).Cells(cCounter).Style.ForeColor = Color.Black
                                    End If
                                End If
                            Catch getError2
                            End Try
                        End If
                    Next
                    ' Rows with no matching cell are hidden. Some rows can't be hidden, such as
                    ' the uncommitted new row, and the Catch leaves those visible.
                    If arrayStr(rCounter) <> "X" Then
                        Try
                            dbGrid.Rows(rCounter).Visible = False
                        Catch getError3
                        End Try
                    End If
                Else
                    dbGrid.Rows(rCounter).Visible = True
                End If
            Next
            fmMainMenu.PB1.Visible = False
            dbGrid.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike FindDataDBGrid, this version searches every cell, including cells in hidden columns.
    ''' It colours all matches red, resets non-matches to black, and asks for no confirmation
    ''' however many rows there are.
    ''' </summary>
    Public Sub FindDataDBGrid2(ByVal Word As String, ByVal dbGrid As DataGridView, ByVal MatchCase As Boolean)
        Dim gridRow As DataGridViewRow
        Dim gridCell As DataGridViewCell
        Dim getError As Exception
        Dim arrayStr(dbGrid.Rows.Count) As String

        dbGrid.Visible = False

        For Each gridRow In dbGrid.Rows
            gridRow.Visible = True
            For Each gridCell In gridRow.Cells
                If Word <> "" Then
                    Try
                        ' gridCell.Value is an Object passed where a String is expected. A value
                        ' that can't be converted throws, and that cell is treated as a non-match.
                        If CompareWord(gridCell.Value, Word, MatchCase) Then
                            gridCell.Style.ForeColor = Color.Red
                            If arrayStr(gridRow.Index) <> "X" Then
                                arrayStr(gridRow.Index) = "X"
                            End If
                        Else
                            gridCell.Style.ForeColor = Color.Black
                        End If
                    Catch getError
                        gridCell.Style.ForeColor = Color.Black
                    End Try
                Else
                    gridCell.Style.ForeColor = Color.Black
                End If
            Next
            ' With a non-empty Word only rows holding a match stay visible; the new row, which
            ' can't be hidden, stays too. An empty Word shows every row and clears the colours.
            If Word <> "" And arrayStr(gridRow.Index) <> "X" And Not gridRow.IsNewRow Then
                gridRow.Visible = False
            Else
                gridRow.Visible = True
            End If
        Next

        dbGrid.Visible = True
    End Sub

    'Function to check whether Word2 occurs within Word1
    Public Function CompareWord(ByVal Word1 As String, ByVal Word2 As String, ByVal MatchCase As Boolean) As Boolean
        ' MatchCase = False upper-cases both strings, so the test ignores case.
        If MatchCase = False Then Word1 = UCase(Word1) : Word2 = UCase(Word2)

        Dim IsWordExists As Boolean
        Dim Counter As Integer
        Dim Len_Word1 As Integer
        Dim Len_Word2 As Integer
        IsWordExists = False
        Len_Word1 = Word1.Length
        Len_Word2 = Word2.Length
        ' Tries every start position at which Word2 still fits inside Word1. For example, Company
        ' Code and code with MatchCase False become COMPANY CODE and CODE. Counter then runs from
        ' 0 to 12 - 4 = 8, and Mid at position 9 gives CODE, so the result is True. If Word2 is
        ' longer than Word1 the loop never runs and the result is False. An empty Word2 matches at
        ' the first position, so the result is True.
        For Counter = 0 To Len_Word1 - Len_Word2
            If Word2 = Mid(Word1, Counter + 1, Len_Word2) Then
                IsWordExists = True
                Exit For
            End If
        Next
        Return IsWordExists
    End Function

    ''' <summary>
    ''' Joins the first-column value of every row, each followed by a semicolon. Values A and B give
    ''' A;B;, and an empty grid gives an empty string.
    ''' </summary>
    Public Function CollectDBGrid(ByVal dbGrid As DataGridView) As String
        Dim Counter As Integer
        Dim hasil As String = ""
        For Counter = 0 To dbGrid.Rows.Count - 1
            hasil = hasil & dbGrid.Rows(Counter).Cells(0).Value & ";"
        Next
        Return hasil
    End Function

    ''' <summary>
    ''' Meant to be called from a TextBox KeyPress handler. It lets through digits, Backspace and
    ''' Enter, and cancels any other key by setting KeyChar to Chr(0) after showing a message. A
    ''' maxLength of 0 applies this check to every key.
    ''' </summary>
    Public Sub numKeyPress(ByVal tb As TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal maxLength As Integer)
        Dim qty As String = tb.Text
        If maxLength = 0 Then
            If Not IsNumeric(e.KeyChar()) And e.KeyChar() <> Microsoft.VisualBasic.ChrW(Keys.Back) And e.KeyChar() <> Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                MsgBox("Fiscal Year should be a Numeric Input! Try Again")
                tb.Focus()
                e.KeyChar = Chr(0)
            End If
        Else
            ' With maxLength above zero, the check applies only while the text length differs from
            ' maxLength. Once the text is exactly maxLength characters long, keys are no longer
            ' filtered.
            If Not (qty.Length = maxLength) Then
                If Not IsNumeric(e.KeyChar()) And e.KeyChar() <> Microsoft.VisualBasic.ChrW(Keys.Back) And e.KeyChar() <> Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                    MsgBox("Fiscal Year should be a Numeric Input! Try Again")
                    tb.Focus()
                    e.KeyChar = Chr(0)
                End If
            Else
            End If
        End If
    End Sub
End Class
