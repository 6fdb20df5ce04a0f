''' <summary>
''' Builds screen-layout configuration for a remote SAP function module and reads rows from SAP
''' tables through the function module named by g_RFC_READ_TABLE. GenFunctionConfig loads a
''' function's interface and passes each export and import parameter to WriteVariableConfig or
''' WriteVariableConfig2, which fill rows of the shared g_Variables array. Table parameters go
''' straight into g_Tables and g_TableColumns. GetFunctionModule searches function names and
''' descriptions with two GetDataTable calls, lets the user pick in an fmSelection dialog, and
''' copies the picks into g_FunctionSelection. GetDataTable and GetFieldsTable each log on with
''' g_Conn, make one call, log off, and write into arrays the caller supplies; arrays are reference
''' types, so the caller sees these writes even though they are passed ByVal.
''' </summary>
Public Class clsSAPFunction

    ''' <summary>
    ''' Refilled on each GetFunctionModule call with one slot per match plus one, and passed to
    ''' fmSelection. Afterwards, its non-empty entries are treated as the picked function names.
    ''' </summary>
    Dim giDataResult() As String
    ''' <summary>
    ''' Next free row in g_Variables during GenFunctionConfig's parameter passes, then reused as the
    ''' next free row of g_TableColumns.
    ''' </summary>
    Dim gvCounter As Integer

    Public Sub GenFunctionConfig(ByVal FunctionName As String)

        Dim sapFunctions As New SAPFunctionsOCX.SAPFunctions
        Dim myFunction As Object
        Dim type As ObneMex.CRFCType
        Dim iPosition As Integer
        Dim value As String

        Dim tabParameters As ObneMex.Table
        Dim colParameters As ObneMex.Column

        ' Each call starts from a fresh g_Variables of 1001 rows by 22 columns, so every scalar
        ' parameter and structure column of one function must fit in rows 0 to 1000.
        ReDim g_Variables(1000, 21)

        g_Conn.Reconnect()
        ' Nothing is written unless the reconnect leaves g_Conn connected; otherwise g_Variables
        ' stays as just cleared.
        If g_Conn.IsConnected = SAPLogonCtrl.CRfcConnectionStatus.tloRfcConnected Then
            sapFunctions.Connection = g_Conn
            myFunction = CreateObject("SAP.Functions")
            myFunction = sapFunctions.Add(FunctionName)
            ' If the add gives Nothing, g_Variables is left empty and g_Tables and g_TableColumns
            ' are not reset.
            If myFunction IsNot Nothing Then
                Dim i As Integer

                ' Rows are laid out in four passes: export structures, export scalars, import
                ' structures, import scalars. For example, one export structure of 4 columns
                ' followed by 2 export scalars fills rows 0-3, then rows 4 and 5, and the first
                ' import structure starts at row 6. Entries from Exports are written with the
                ' labels Import Structure and Import.
                gvCounter = 0
                For i = 1 To myFunction.Exports.count
                    If myFunction.Exports(i).isStructure Then
                        ' The counter advances here by the structure's column count, because
                        ' WriteVariableConfig2 writes one row per column but receives counter by
                        ' value.
                        WriteVariableConfig2("Import Structure", FunctionName, myFunction.Exports(i), gvCounter)
                        gvCounter += myFunction.Exports(i).columncount
                    End If
                Next

                ' iPosition numbers scalars 1, 2, 3 within each direction. It is reset before the
                ' Imports pass so both lists start at 1, and WriteVariableConfig turns it into an
                ' offset.
                iPosition = 1
                For i = 1 To myFunction.Exports.count
                    If Not myFunction.Exports(i).isStructure Then
                        WriteVariableConfig("Import", FunctionName, myFunction.Exports(i), gvCounter, iPosition)
                        iPosition += 1
                        gvCounter += 1
                    End If
                Next

                For i = 1 To myFunction.Imports.count
                    If myFunction.Imports(i).isStructure Then
                        WriteVariableConfig2("Export Structure", FunctionName, myFunction.Imports(i), gvCounter)
                        gvCounter += myFunction.Imports(i).columncount
                    End If
                Next

                iPosition = 1
                For i = 1 To myFunction.Imports.count
                    If Not myFunction.Imports(i).isStructure Then
                        WriteVariableConfig("Export", FunctionName, myFunction.Imports(i), gvCounter, iPosition)
                        iPosition += 1
                        gvCounter += 1
                    End If
                Next


                For i = 1 To myFunction.Imports.count
                Next


                ' g_Tables holds up to 101 table names in column 0. g_TableColumns holds up to
                ' 1001 column rows across all tables together.
                ReDim g_Tables(100, 1)
                ReDim g_TableColumns(1000, 11)

                ' gvCounter restarts at 0 because table columns go into their own array; i is the
                ' table index.
                gvCounter = 0
                i = 0
                For Each tabParameters In myFunction.Tables
                    g_Tables(i, 0) = tabParameters.Name
                    For Each colParameters In tabParameters.Columns
                        With tabParameters
                            type = colParameters.Type
                            ' The stored type is type.ToString with every occurrence of RfcType
                            ' removed.
                            value = Replace(type.ToString, "RfcType", "")

                            g_TableColumns(gvCounter, 0) = FunctionName
                            g_TableColumns(gvCounter, 1) = tabParameters.Name
                            g_TableColumns(gvCounter, 2) = CStr(colParameters.Index)
                            g_TableColumns(gvCounter, 3) = colParameters.Name
                            g_TableColumns(gvCounter, 4) = CStr(colParameters.Offset)
                            g_TableColumns(gvCounter, 5) = value
                            g_TableColumns(gvCounter, 6) = CStr(colParameters.IntLength)
                            g_TableColumns(gvCounter, 7) = CStr(colParameters.Decimals)
                            ' Width rule: lengths under 10 get 14 per unit and others get 6, so
                            ' length 8 gives 112 and length 20 gives 120. IntLength must parse as
                            ' an integer.
                            If Integer.Parse(g_TableColumns(gvCounter, 6)) < 10 Then
                                g_TableColumns(gvCounter, 8) = CStr(Integer.Parse(g_TableColumns(gvCounter, 6)) * 14)
                            Else
                                g_TableColumns(gvCounter, 8) = CStr(Integer.Parse(g_TableColumns(gvCounter, 6)) * 6)
                            End If
                            g_TableColumns(gvCounter, 9) = True
                            g_TableColumns(gvCounter, 10) = False
                            g_TableColumns(gvCounter, 11) = CStr(colParameters.TypeName)

                            gvCounter += 1
                        End With
                    Next
                    i += 1
                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the single g_Variables row counter from one scalar parameter, read late-bound through
    ''' Variables. The caller must advance its own counter afterwards, because counter is passed by
    ''' value.
    ''' </summary>
    Public Sub WriteVariableConfig(ByVal VarType As String, ByVal FunctionName As String, ByVal Variables As Object, ByVal counter As Integer, ByVal StartPosition As Integer)

        Dim type As ObneMex.CRFCType
        Dim value As String

        With Variables
            type = .SAPType
            value = Replace(type.ToString, "RfcType", "")

            g_Variables(counter, 0) = FunctionName
            g_Variables(counter, 1) = VarType
            g_Variables(counter, 2) = CStr(StartPosition)
            g_Variables(counter, 3) = .Name.ToString
            ' Column 4 is a label of the form NAME (Type : X > Max. Length : 10 > Decimal : 0 ).
            g_Variables(counter, 4) = .Name.ToString & " (Type : " & value & " > " & _
                                      "Max. Length : " & .Length.ToString & " > " & _
                                      "Decimal : " & .Decimals.ToString & " )"
            ' Value.ToString requires the parameter to have a non-Nothing value; otherwise the
            ' late-bound call throws.
            g_Variables(counter, 5) = .Value.ToString
            g_Variables(counter, 6) = value
            g_Variables(counter, 7) = .Length.ToString
            g_Variables(counter, 8) = .Decimals.ToString
            g_Variables(counter, 9) = .Name.ToString
            g_Variables(counter, 10) = "True"
            ' Columns 11 and 16 hold 22, and columns 13 and 18 hold StartPosition times 22, so
            ' position 3 gives 66. Columns 12 and 17 are fixed at 10 and 150.
            g_Variables(counter, 11) = "22"
            g_Variables(counter, 12) = "10"
            g_Variables(counter, 13) = CStr(StartPosition * 22)
            g_Variables(counter, 14) = "True"

            ' Same width rule as for table columns: length 5 gives 70 and length 40 gives 240.
            ' Length must parse as an integer.
            If Integer.Parse(g_Variables(counter, 7)) < 10 Then
                g_Variables(counter, 15) = CStr(Integer.Parse(g_Variables(counter, 7)) * 14)
            Else
                g_Variables(counter, 15) = CStr(Integer.Parse(g_Variables(counter, 7)) * 6)
            End If

            g_Variables(counter, 16) = "22"
            g_Variables(counter, 17) = "150"
            g_Variables(counter, 18) = CStr(StartPosition * 22)
            g_Variables(counter, 19) = "True"
            g_Variables(counter, 20) = "False"
            g_Variables(counter, 21) = .Type.ToString
        End With

    End Sub

    ''' <summary>
    ''' Writes one g_Variables row per column of a structure parameter, starting at row counter,
    ''' with vPos numbering the columns from 1. Because counter is ByVal, GenFunctionConfig adds
    ''' columncount itself.
    ''' </summary>
    Public Sub WriteVariableConfig2(ByVal VarType As String, ByVal FunctionName As String, ByVal Variables As Object, ByVal counter As Integer)
        Dim type As ObneMex.CRFCType
        Dim value As String
        Dim vPos As Integer = 1

        With Variables
            For i As Integer = 1 To Variables.columncount

                ' Column metadata is read by the 1-based column index i.
                type = CType(.ColumnSAPType(i), ObneMex.CRFCType)
                value = Replace(type.ToString, "RfcType", "")

                g_Variables(counter, 0) = FunctionName
                g_Variables(counter, 1) = VarType
                g_Variables(counter, 2) = CStr(vPos)
                g_Variables(counter, 3) = .ColumnName(i).ToString
                g_Variables(counter, 4) = .ColumnName(i).ToString & " (Type : " & value & " > " & _
                                          "Max. Length : " & .ColumnLength(i).ToString & " > " & _
                                          "Decimal : " & .ColumnDecimals(i).ToString & " )"
                ' Every column row gets the same text, taken from the whole structure's Value.
                g_Variables(counter, 5) = .Value.ToString
                g_Variables(counter, 6) = value
                g_Variables(counter, 7) = .ColumnLength(i).ToString
                g_Variables(counter, 8) = .ColumnDecimals(i).ToString
                g_Variables(counter, 9) = .ColumnName(i).ToString
                g_Variables(counter, 10) = "True"
                g_Variables(counter, 11) = "22"
                g_Variables(counter, 12) = "10"
                ' The offset restarts with each structure, so its third column gets 66.
                g_Variables(counter, 13) = CStr(vPos * 22)
                g_Variables(counter, 14) = "True"

                If Integer.Parse(g_Variables(counter, 7)) < 10 Then
                    g_Variables(counter, 15) = CStr(Integer.Parse(g_Variables(counter, 7)) * 14)
                Else
                    g_Variables(counter, 15) = CStr(Integer.Parse(g_Variables(counter, 7)) * 6)
                End If

                g_Variables(counter, 16) = "22"
                g_Variables(counter, 17) = "150"
                g_Variables(counter, 18) = CStr(vPos * 22)
                g_Variables(counter, 19) = "True"

                g_Variables(counter, 20) = "False"
                g_Variables(counter, 21) = .Type.ToString

                vPos += 1
                counter += 1
            Next
        End With
    End Sub
  
    ''' <summary>
    ''' Runs only when the main menu's login button reads Logoff; otherwise it just shows a message.
    ''' MaxRow limits both searches and sizes the receive arrays.
    ''' </summary>
    Public Sub GetFunctionModule(ByVal FunctionName As String, ByVal MaxRow As Integer)

        If fmMainMenu.bLogin.Text = "Logoff" Then
            Dim iCount As Integer

            Dim FunctionData(MaxRow) As String
            Dim FunctionCount(0 To 1) As Integer
            Dim DescriptionData(MaxRow) As String
            Dim DescriptionCount(0 To 1) As Integer
            Dim FilterQuery As String

            ' A pattern such as z_my* becomes Z_MY%, and o'x* becomes FUNCNAME LIKE 'O''X%';
            ' quotes are doubled so they stay inside the literal.
            FunctionName = UCase(Replace(FunctionName, "*", "%"))
            FilterQuery = "FUNCNAME LIKE '" & Replace(FunctionName, "'", "''") & "'"

            ' Both searches use the same filter and return ~-delimited rows. FunctionCount(0)
            ' stays 0 when a call fails or finds nothing, because GetDataTable sets it only when
            ' rows come back.
            g_SAPFunction.GetDataTable(FunctionData, FilterQuery, "TFDIR", MaxRow, FunctionCount)
            g_SAPFunction.GetDataTable(DescriptionData, FilterQuery, "TFTIT", MaxRow, DescriptionCount)

            Dim arrData(,) As String
            Dim CountData() As Integer
            Dim aData() As String
            Dim j As Integer
            Dim sDescription As String

            ReDim arrData(MaxRow, 4)
            ReDim CountData(0 To 1)

            ' Row 0 is the header, so the array gets FunctionCount(0)+2 rows of 4 columns; 3
            ' matches give rows 0 to 4.
            ReDim arrData(FunctionCount(0) + 1, 4 - 1)
            ReDim CountData(0 To FunctionCount(0) + 1)

            arrData(0, 0) = "No"
            arrData(0, 1) = "Group"
            arrData(0, 2) = "Function Name"
            arrData(0, 3) = "Description"

            For iCount = 0 To FunctionCount(0) - 1
                ' Each match splits into the name in field 0 and a program in field 1; removing
                ' SAPL from the program gives the group.
                aData = Split(FunctionData(iCount), "~")

                arrData(iCount + 1, 0) = CStr(iCount + 1)
                arrData(iCount + 1, 1) = Replace(aData(1), "SAPL", "")
                arrData(iCount + 1, 2) = aData(0)

                sDescription = ""
                ' Descriptions are searched linearly by name with g_util.CompareWord, and the
                ' first hit's field 2 is used. A function without a description keeps column 3 as
                ' Nothing.
                For j = 0 To DescriptionCount(0) - 1
                    aData = Split(DescriptionData(j), "~")
                    If g_util.CompareWord(Trim(aData(1)), Trim(arrData(iCount + 1, 2)), False) = True Then
                        sDescription = aData(2)
                        Exit For
                    End If
                Next
                If sDescription <> "" Then
                    arrData(iCount + 1, 3) = sDescription
                End If

            Next

            If FunctionCount(0) > 0 Then
                ReDim giDataResult(0 To FunctionCount(0))

                Dim fmSelFunction As New fmSelection("Select Function Module", arrData, giDataResult, CountData)
                fmSelFunction.ShowDialog()
                fmSelFunction.Dispose()

                ' x counts stored picks. Each non-empty result is looked up by name among rows 1
                ' to FunctionCount(0) and stored with its description in g_FunctionSelection,
                ' which needs room for every pick.
                Dim x As Integer = 0
                For iCount = 0 To FunctionCount(0) - 1
                    If giDataResult(iCount) <> "" Then
                        For j = 1 To FunctionCount(0)
                            If g_util.CompareWord(giDataResult(iCount), Trim(arrData(j, 2)), True) Then
                                g_FunctionSelection(x, 0) = giDataResult(iCount)
                                g_FunctionSelection(x, 1) = Trim(arrData(j, 3))
                                x += 1
                                Exit For
                            End If
                        Next
                    End If
                Next

            Else
                MsgBox("Function(s) not found.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Information")
            End If
        Else
            MsgBox("Fail Connect to SAP.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Warning")
        End If

    End Sub

    ''' <summary>
    ''' Reads up to MaxRow rows of Tablename that match Query. The first DATA column of each row,
    ''' plus a trailing ~, goes into Data, and RowCount(0) is set only when rows come back. Data
    ''' must have a slot for every returned row.
    ''' </summary>
    Public Sub GetDataTable(ByVal Data() As String, ByVal Query As String, ByVal Tablename As String, ByVal MaxRow As Integer, ByVal RowCount() As Integer)

        Dim sapFunctions As New SAPFunctionsOCX.SAPFunctions
        Dim mFunction As SAPFunctionsOCX.Function
        Dim tabOption, tabData As ObneMex.Table
        Dim i As Integer

        ' A password kept from an earlier logon is reused when the connection has none, and the
        ' password of a successful logon is kept for next time.
        If g_Password <> "" And g_Conn.Password = "" Then g_Conn.Password = g_Password
        If g_Conn.Logon(0, True) = True Then
            g_Password = g_Conn.Password
            sapFunctions.Connection = g_Conn
            mFunction = sapFunctions.Add(g_RFC_READ_TABLE)

            tabOption = mFunction.Tables.Item("OPTIONS")
            tabData = mFunction.Tables.Item("DATA")

            tabOption.AppendRow()
            ' OPTIONS rows are 1-based, so the row just appended holds the whole filter.
            tabOption.Rows(1)("TEXT") = Query

            mFunction.Item("QUERY_TABLE").value = Tablename
            ' The ~ separates fields inside each DATA row; GetFunctionModule splits on it.
            mFunction.Item("DELIMITER").value = "~"
            mFunction.Item("ROWSKIPS").value = 0
            mFunction.Item("ROWCOUNT").value = MaxRow
            ' A failed call shows the exception text and leaves Data and RowCount unchanged, but
            ' logoff still runs.
            If mFunction.Call() = False Then
                MsgBox(mFunction.Exception, MsgBoxStyle.Information, "Warning")
            Else
                If tabData.RowCount > 0 Then
                    fmMainMenu.PB1.Visible = True
                    fmMainMenu.PB1.Minimum = 0
                    ' The progress bar spans 0 to RowCount-1, so setting Value to i stays in
                    ' range.
                    fmMainMenu.PB1.Maximum = tabData.RowCount - 1
                    RowCount(0) = tabData.RowCount
                    For i = 0 To tabData.RowCount - 1
                        ' An error on a row is swallowed, which leaves that slot as it was and
                        ' goes on to the next row.
                        Try
                            fmMainMenu.PB1.Value = i
                            Data(i) = tabData.Value(i + 1, 1) & "~"
                        Catch ex As Exception
                        End Try
                    Next
                    fmMainMenu.PB1.Visible = False
                End If
            End If

            g_Conn.Logoff()
        Else
            ' When logon fails, control passes to the main menu's login handler and nothing is
            ' read.
            fmMainMenu.bLogin_Click(fmMainMenu.bLogin, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Reads the FIELDS description of Tablename into Fields, one row per field, with the first 8
    ''' columns. ROWCOUNT 1 limits returned data rows, since only FIELDS is used. Fields needs at
    ''' least 8 columns and a row for every field.
    ''' </summary>
    Public Sub GetFieldsTable(ByVal Fields(,) As String, ByVal Query As String, ByVal Tablename As String, ByVal RowCount() As Integer)

        Dim sapFunctions As New SAPFunctionsOCX.SAPFunctions
        Dim mFunction As SAPFunctionsOCX.Function
        Dim tabFields, tabOption As ObneMex.Table
        Dim i As Integer

        If g_Password <> "" And g_Conn.Password = "" Then g_Conn.Password = g_Password
        If g_Conn.Logon(0, True) = True Then
            g_Password = g_Conn.Password
            sapFunctions.Connection = g_Conn
            mFunction = sapFunctions.Add(g_RFC_READ_TABLE)

            tabOption = mFunction.Tables.Item("OPTIONS")
            tabFields = mFunction.Tables.Item("FIELDS")

            ' An empty Query adds no OPTIONS row, so no filter is applied.
            If Query <> "" Then
                tabOption.AppendRow()
                tabOption.Rows(1)("TEXT") = Query
            End If

            mFunction.Item("QUERY_TABLE").value = Tablename
            mFunction.Item("DELIMITER").value = ";"
            mFunction.Item("ROWSKIPS").value = 0
            mFunction.Item("ROWCOUNT").value = 1
            ' A failed call leaves no FIELDS to read; the table read that follows reports its exception.
            If mFunction.Call() = False Then
            ElseIf tabFields.RowCount > 0 Then
                fmMainMenu.PB1.Visible = True
                fmMainMenu.PB1.Minimum = 0
                fmMainMenu.PB1.Maximum = tabFields.RowCount - 1
                RowCount(0) = tabFields.RowCount
                For i = 0 To tabFields.RowCount - 1
                    Try
                        fmMainMenu.PB1.Value = i
                        ' FIELDS values are addressed by 1-based row and column and stored
                        ' 0-based.
                        Fields(i, 0) = tabFields.Value(i + 1, 1)
                        Fields(i, 1) = tabFields.Value(i + 1, 2)
                        Fields(i, 2) = tabFields.Value(i + 1, 3)
                        Fields(i, 3) = tabFields.Value(i + 1, 4)
                        Fields(i, 4) = tabFields.Value(i + 1, 5)
                        Fields(i, 5) = tabFields.Value(i + 1, 6)
                        Fields(i, 6) = tabFields.Value(i + 1, 7)
                        Fields(i, 7) = tabFields.Value(i + 1, 8)
                    Catch ex As Exception
                    End Try
                Next
                fmMainMenu.PB1.Visible = False
            End If

            g_Conn.Logoff()
        Else
            fmMainMenu.bLogin_Click(fmMainMenu.bLogin, Nothing)
        End If
    End Sub
End Class
