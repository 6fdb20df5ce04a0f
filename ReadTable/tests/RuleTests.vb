''' <summary>
''' The rules that the jobs rest on: word matching, column formats, the kept column layout, and
''' the mistakes the program checks for.
''' </summary>
Public Class RuleTests
    Inherits UiTest

    <Fact>
    Public Sub CompareWordFindsTheSecondWordInsideTheFirst()
        ' With False the match ignores case, so "date" is found inside "Posting Date".
        Assert.True(g_util.CompareWord("Posting Date", "date", False))
        ' True makes the match case-sensitive.
        Assert.False(g_util.CompareWord("Posting Date", "date", True))
        Assert.True(g_util.CompareWord("Posting Date", "Date", True))
        ' The search runs one way only: the second word inside the first.
        Assert.False(g_util.CompareWord("Date", "Posting Date", False))
    End Sub

    <Fact>
    Public Sub FindAndCollectTakeNumbersAndPassTheNewRow()
        OnUiThread(Sub(fm)
                       Dim grid As DataGridView = TestGrid("Company Code")
                       fm.Controls.Add(grid)
                       ' The cells hold Integer values, and searching for "2000" still matches
                       ' them.
                       grid.Rows.Add(New Object() {1000})
                       grid.Rows.Add(New Object() {2000})
                       g_util.FindDataDBGrid2("2000", grid, False)
                       ' The trailing comma is the grid's new row, which has no value and stays
                       ' visible.
                       Assert.Equal("2000,", VisibleCells(grid, 0))
                       g_util.FindDataDBGrid("1000", grid, False)
                       Assert.Equal("1000,", VisibleCells(grid, 0))
                       ' Collecting ignores visibility: hidden row 2000 is still there, and the
                       ' new row adds an empty entry.
                       Assert.Equal("1000;2000;;", g_util.CollectDBGrid(grid))
                   End Sub)
    End Sub

    <Fact>
    Public Sub InteropTellsEventsAndInterfacesApart()
        ' No two event flags share a value.
        Dim flags = [Enum].GetValues(GetType(ObneMex.CSAPTableFactoryEvents)).Cast(Of Integer)().ToArray()
        Assert.Equal(flags.Length, flags.Distinct().Count())
        ' Both types carry the same GUID.
        Assert.Equal(GetType(ObneMex._CSAPTaFacStructure).GUID, GetType(ObneMex.Structure).GUID)
        Assert.True(GetType(ObneMex.Table).IsImport)
    End Sub

    <Fact>
    Public Sub DefaultFormatFollowsTheHeaderText()
        OnUiThread(Sub(fm)
                       Dim grid As DataGridView = TestGrid("Company Code", "Posting Date", "Entry Time", "Amount", "Date of Amount", "Doc NO", "Document no", "balance")
                       WriteProfile("dgvTest", "Code", "Date", "Time", "Amount", "Date", "NO", "no", "balance")
                       g_util.SetGridForDefaultFormat(grid)
                       Dim styles = grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.DefaultCellStyle.Format & "|" & c.DefaultCellStyle.Alignment.ToString).ToArray()
                       ' Formats follow words in the headers: "Date of Amount" gets the date
                       ' format, so Date wins over Amount; "Doc NO" takes "0" but "Document no"
                       ' and "balance" get none, so those words count only as written.
                       Assert.Equal({"|MiddleCenter", "MM/dd/yyyy|MiddleCenter", "hh:mm:ss tt|MiddleCenter", "#,##0.00000#|MiddleRight",
                                     "MM/dd/yyyy|MiddleCenter", "0|MiddleRight", "|NotSet", "|NotSet"}, styles)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ProfileShowsTheFirstHiddenColumnHoldingEachLine()
        OnUiThread(Sub(fm)
                       Dim grid As DataGridView = TestGrid("Posting Date", "Document Date", "Amount", "Text")
                       WriteProfile("dgvTest-BKPF", "Date", "Date", "amount")
                       ' Each profile line shows the first still-hidden column whose header holds
                       ' it: the first "Date" shows Posting Date, the second Document Date,
                       ' "amount" shows Amount despite its case, and Text, named on no line, stays
                       ' hidden.
                       g_util.SetGridProfile2("BKPF", grid)
                       Assert.Equal({True, True, True, False}, grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Visible).ToArray())
                   End Sub)
    End Sub

    <Fact>
    Public Sub ProfileShowingNoColumnAsksForTheLayout()
        OnUiThread(Sub(fm)
                       Dim grid As DataGridView = TestGrid("Posting Date", "Amount")
                       Dim asked As Boolean = False
                       ' "Quantity" matches no header, so no column ends up visible, which makes
                       ' SetGridProfile open the layout window.
                       WriteProfile("dgvTest", "Quantity")
                       Answer("Hide / Show Fields", Sub(f)
                                                        asked = True
                                                        ' Cancel saves nothing and leaves both columns
                                                        ' hidden.
                                                        CType(f, fmHideShowField).bCancel.PerformClick()
                                                    End Sub)
                       g_util.SetGridProfile(grid)
                       Assert.True(asked)
                       Assert.False(grid.Columns(0).Visible Or grid.Columns(1).Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub LayoutWindowFindsFieldsToShow()
        OnUiThread(Sub(fm)
                       Dim grid As DataGridView = TestGrid("Posting Date", "Amount", "Document Date")
                       ' Built without a table, so OK saves to dgvTest.soldera.
                       Dim layout As New fmHideShowField(grid)
                       layout.Show()
                       layout.bDeselectAll.PerformClick()
                       layout.tbFind.Text = "date"
                       ' After Deselect All, Find checks the items whose text holds "date",
                       ' ignoring case, so OK keeps Posting Date and Document Date.
                       layout.bFind.PerformClick()
                       layout.bOK.PerformClick()
                       Assert.Equal({"Posting Date", "Document Date"}, File.ReadAllLines(Path.Combine(g_PathDir, "Profile", "dgvTest.soldera")))
                       Assert.False(grid.Columns(1).Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub UnknownTableShowsTheSystemsException()
        OnUiThread(Sub(fm)
                       LogOn(fm)
                       fm.tbTable.Text = "ZNOTHERE"
                       ' An unknown table ends in a "Warning" message box, and the grid is left
                       ' without columns.
                       Assert.True(ShowsMessage("Warning", fm.bDisplay))
                       Assert.Equal(0, fm.dgvData.Columns.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EmptyMaxRowsSaysSoAndKeepsTheGrid()
        OnUiThread(Sub(fm)
                       Display(fm, "", 2)
                       fm.tbMaxRow.Text = ""
                       ' Empty text gives 0 from ReadMaxRow, so bDisplay_Click leaves before
                       ' clearing and the two rows read earlier stay.
                       Assert.True(ShowsMessage("Information", fm.bDisplay))
                       Assert.Equal(2, fm.dgvData.Rows.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FunctionPatternWithoutMatchSaysSo()
        OnUiThread(Sub(fm)
                       LogOn(fm)
                       fm.tbFunction.Text = "Y*"
                       ' A pattern without a match shows an "Information" box and adds no rows.
                       Assert.True(ShowsMessage("Information", fm.bFunction))
                       Assert.Equal(0, fm.dgvData.Rows.Count)
                   End Sub)
    End Sub

    Private Shared Function TestGrid(ByVal ParamArray headers() As String) As DataGridView
        ' The name dgvTest sets the profile file name that the layout code reads and writes.
        Dim grid As New DataGridView With {.Name = "dgvTest"}
        For Each header As String In headers
            ' Columns get the names c0, c1 and so on, with the given header texts.
            grid.Columns.Add("c" & grid.Columns.Count, header)
        Next
        Return grid
    End Function

    Private Shared Sub WriteProfile(ByVal name As String, ByVal ParamArray lines() As String)
        ' The fresh test folder has no Profile folder yet.
        Directory.CreateDirectory(Path.Combine(g_PathDir, "Profile"))
        File.WriteAllLines(Path.Combine(g_PathDir, "Profile", name & ".soldera"), lines)
    End Sub
End Class
