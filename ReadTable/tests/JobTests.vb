''' <summary>
''' One test a job of the program, through its windows and the stand-in SAP system.
''' </summary>
Public Class JobTests
    Inherits UiTest

    <Fact>
    Public Sub LogOnAndOff()
        ' Each job runs inside OnUiThread, so its windows live on one STA thread with the main
        ' window shown.
        OnUiThread(Sub(fm)
                       LogOn(fm)
                       Assert.Equal("Logoff", fm.bLogin.Text)
                       ' bLogin_Click copies user and password from g_Conn after a successful
                       ' logon; LogOn set them on g_Conn beforehand.
                       Assert.Equal("DEVELOPER", g_SAPUser)
                       Assert.Equal("secret", g_Password)
                       Assert.Equal(SAPLogonCtrl.CRfcConnectionStatus.tloRfcConnected, g_Conn.IsConnected)

                       ' The same button now takes the Logoff branch, since its text reads
                       ' "Logoff".
                       fm.bLogin.PerformClick()
                       Assert.Equal("Login", fm.bLogin.Text)
                       Assert.Equal("", g_Password)
                       Assert.Equal(SAPLogonCtrl.CRfcConnectionStatus.tloRfcNotConnected, g_Conn.IsConnected)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ReadTableWithFilterAndMaxRows()
        OnUiThread(Sub(fm)
                       ' Display logs on when needed and answers the layout window on a first
                       ' read; Max. Rows 2 yields two rows here.
                       Display(fm, "WAERS = 'EUR' OR ORT01 LIKE 'D%'", 2)
                       Assert.Equal({"Company Code", "Company Name", "City", "Currency", "Creation Date"},
                                    fm.dgvData.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray())
                       ' Column names carry the field names, and headers carry the field texts.
                       Assert.Equal("BUKRS", fm.dgvData.Columns(0).Name)
                       Assert.Equal("1000,2000", VisibleCells(fm.dgvData, 0))
                       Assert.Equal("Rotterdam", fm.dgvData.Rows(1).Cells(2).Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FirstReadAsksForLayoutAndNextReadAppliesIt()
        OnUiThread(Sub(fm)
                       ' The answer is armed before the click, because ShowDialog blocks the
                       ' thread until the timer's reply closes the window.
                       Answer("Hide / Show Fields", Sub(f)
                                                        Dim layout As fmHideShowField = CType(f, fmHideShowField)
                                                        ' Item 2 is the third column, City; unchecking it
                                                        ' leaves its header out of the profile and hides the
                                                        ' column.
                                                        layout.clbField.SetItemChecked(2, False)
                                                        layout.bOK.PerformClick()
                                                    End Sub)
                       LogOn(fm)
                       fm.tbTable.Text = "T001"
                       fm.bDisplay.PerformClick()
                       Assert.Equal({"Company Code", "Company Name", "Currency", "Creation Date"},
                                    File.ReadAllLines(Path.Combine(g_PathDir, "Profile", "dgvData-T001.soldera")))
                       Assert.False(fm.dgvData.Columns(2).Visible)

                       ' No window opens now: the layout is read from the file.
                       fm.bDisplay.PerformClick()
                       ' No answer is armed, so had the layout window opened again, its ShowDialog
                       ' would block until the 30-second join gives up.
                       Assert.Equal(5, fm.dgvData.Rows.Count)
                       Assert.False(fm.dgvData.Columns(2).Visible)
                       Assert.True(fm.dgvData.Columns(3).Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FindHidesRowsWithoutMatch()
        OnUiThread(Sub(fm)
                       Display(fm, "", 100)
                       fm.tbFind.Text = "harbor"
                       fm.bFind.PerformClick()
                       ' Rows without a match are hidden, not removed; only row 2000 stays
                       ' visible.
                       Assert.Equal("2000", VisibleCells(fm.dgvData, 0))

                       ' An empty search text shows every row again.
                       fm.tbFind.Text = ""
                       fm.bFind.PerformClick()
                       Assert.Equal("1000,2000,3000,4000,5000", VisibleCells(fm.dgvData, 0))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesTheRowsWithTabs()
        OnUiThread(Sub(fm)
                       Dim target As String = Path.Combine(g_PathDir, "export.txt")
                       Display(fm, "BUKRS >= '4000'", 100)
                       fm.sfdExport.FileName = target
                       ' The Save As dialog is accepted with the FileName set above.
                       Answer("Save As", Sub(f) f.AcceptButton.PerformClick())
                       fm.bExport.PerformClick()
                       ' One line per row, with cells joined by tabs and no header line.
                       Assert.Equal({"4000" & vbTab & "Maple Leaf Parts" & vbTab & "Toronto" & vbTab & "CAD" & vbTab & "20120920",
                                     "5000" & vbTab & "Pacific Textiles" & vbTab & "Osaka" & vbTab & "JPY" & vbTab & "20180411"},
                                    File.ReadAllLines(target))

                       File.Delete(target)
                       ' A DBNull cell is written as an empty field, so the first line now starts
                       ' with the tab.
                       fm.dgvData.Rows(0).Cells(0).Value = DBNull.Value
                       Answer("Save As", Sub(f) f.AcceptButton.PerformClick())
                       fm.bExport.PerformClick()
                       Assert.StartsWith(vbTab & "Maple Leaf Parts", File.ReadAllLines(target)(0))
                   End Sub)
    End Sub

    <Fact>
    Public Sub FunctionSearchKeepsThePickedFunctions()
        OnUiThread(Sub(fm)
                       LogOn(fm)
                       ' A lowercase pattern still finds the Z_ function modules.
                       fm.tbFunction.Text = "z*"
                       Answer("Select Function Module", Sub(f)
                                                            Dim selection As fmSelection = CType(f, fmSelection)
                                                            ' Selecting every row picks both matches; their
                                                            ' names and descriptions land in g_FunctionSelection
                                                            ' from slot 0.
                                                            selection.dgvSelection.SelectAll()
                                                            selection.bOK.PerformClick()
                                                        End Sub)
                       fm.bFunction.PerformClick()
                       Assert.Equal("Z_COMPANY_READ", g_FunctionSelection(0, 0))
                       Assert.Equal("Read one company code", g_FunctionSelection(0, 1))
                       Assert.Equal("Z_COMPANY_UPDATE", g_FunctionSelection(1, 0))
                       Assert.Equal("Change a company code", g_FunctionSelection(1, 1))
                       ' Only the filled slots become grid rows.
                       Assert.Equal("Z_COMPANY_READ,Z_COMPANY_UPDATE", VisibleCells(fm.dgvData, 0))
                   End Sub)
    End Sub

    <Fact>
    Public Sub GenFunctionConfigDescribesEveryParameter()
        OnUiThread(Sub(fm)
                       LogOn(fm)
                       ' Fills g_Variables with one row per structure field or scalar parameter,
                       ' and g_Tables and g_TableColumns with the function's tables.
                       g_SAPFunction.GenFunctionConfig("Z_COMPANY_UPDATE")
                       ' The importing structure's five fields, then the importing scalar, then the
                       ' exporting structure's five fields and the exporting scalar.
                       Assert.Equal("Import Structure", g_Variables(0, 1))
                       ' Column 1 holds the parameter kind and column 3 the field name.
                       Assert.Equal("BUKRS", g_Variables(0, 3))
                       ' Column 4 joins name, type, length and decimals into one text.
                       Assert.Equal("ERDAT (Type : Date > Max. Length : 8 > Decimal : 0 )", g_Variables(4, 4))
                       Assert.Equal("150", g_Variables(4, 17))
                       Assert.Equal("Import", g_Variables(5, 1))
                       Assert.Equal("I_TESTRUN", g_Variables(5, 3))
                       Assert.Equal("Char", g_Variables(5, 6))
                       Assert.Equal("Export Structure", g_Variables(6, 1))
                       ' Rows 6 to 10 are the exporting structure's fields, so the exporting
                       ' scalar lands in row 11.
                       Assert.Equal("Export", g_Variables(11, 1))
                       Assert.Equal("E_SUBRC", g_Variables(11, 3))
                       Assert.Equal("Long", g_Variables(11, 6))
                       Assert.Equal("56", g_Variables(11, 15))
                       ' The row after the last parameter is never written and stays Nothing.
                       Assert.Null(g_Variables(12, 0))

                       Assert.Equal("T_MESSAGES", g_Tables(0, 0))
                       ' All twelve columns of the first table column row, starting with the
                       ' function and table names.
                       Assert.Equal({"Z_COMPANY_UPDATE", "T_MESSAGES", "1", "TEXT", "0", "Char", "72", "0", "432", "True", "False", "C"},
                                    Enumerable.Range(0, 12).Select(Function(i) g_TableColumns(0, i)).ToArray())
                   End Sub)
    End Sub

    <Fact>
    Public Sub RFCConfigLoadsAFunctionFromItsFiles()
        ' The files are looked for under Folder\Files\Costumize and named Function-7-<part>.mil,
        ' with 7 matching the number passed below.
        Dim costumize As String = Path.Combine(Folder, "Files", "Costumize")
        Directory.CreateDirectory(costumize)
        ' The name sits on the second line and the description on the third; the first line is
        ' blank.
        File.WriteAllLines(Path.Combine(costumize, "Function-7-Attributes.mil"), {"", "Z_COMPANY_UPDATE", "Change a company code"})
        ' The blank middle line takes no row: E_SUBRC ends up in row 1, right after I_TESTRUN.
        File.WriteAllLines(Path.Combine(costumize, "Function-7-Varibles.mil"), {"Z_COMPANY_UPDATE;Import;1;I_TESTRUN", "", "Z_COMPANY_UPDATE;Export;1;E_SUBRC"})
        File.WriteAllLines(Path.Combine(costumize, "Function-7-Tables.mil"), {"T_MESSAGES;1"})
        File.WriteAllLines(Path.Combine(costumize, "Function-7-TableColumns.mil"), {"Z_COMPANY_UPDATE;T_MESSAGES;1;TEXT"})

        Assert.True(g_RFCConfig.FindFunctionAtFile("Z_COMPANY_UPDATE", 7))
        g_RFCConfig.SetAttributesFromFile("Z_COMPANY_UPDATE", 7)
        Assert.Equal("Change a company code", g_Attributes(0, 1))
        Assert.True(g_RFCConfig.SetVariablesFromFile("Z_COMPANY_UPDATE", 7))
        Assert.Equal("E_SUBRC", g_Variables(1, 3))
        ' The line gives only four fields, so column 4 is never set.
        Assert.Null(g_Variables(1, 4))
        Assert.True(g_RFCConfig.SetTablesFromFile("Z_COMPANY_UPDATE", 7))
        Assert.Equal("T_MESSAGES", g_Tables(0, 0))
        ' The fourth field of the TableColumns line lands in column 3.
        Assert.Equal("TEXT", g_TableColumns(0, 3))
    End Sub
End Class
