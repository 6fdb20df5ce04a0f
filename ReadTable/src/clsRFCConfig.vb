' Loads one function's saved configuration from text files under g_PathDir\Files\Costumize, each
' named after the function ID. Each loader reads the file line by line, skips empty lines, and
' fills a shared global array that it first re-dimensions, which discards any earlier contents.
' Semicolon-separated lines become one array row per line, with one column per field.
' FindFunctionAtFile instead compares only the attributes file's first non-empty line against a
' name through g_util.CompareWord.
Imports System.IO
Public Class clsRFCConfig

    Public Function FindFunctionAtFile(ByVal FunctionName As String, ByVal FunctionID As Integer) As Boolean

        ' If the file is missing, the result is never assigned, so the function returns the
        ' Boolean default False after showing the message.
        If File.Exists(g_PathDir + "\Files\Costumize\Function-" + FunctionID.ToString + "-Attributes.mil") = True Then
            Dim strReader As StreamReader = File.OpenText(g_PathDir + "\Files\Costumize\Function-" + FunctionID.ToString + "-Attributes.mil")

            Dim datas As String
            FindFunctionAtFile = False

            ' The loop exits after the first non-empty line. A file that is empty or holds only
            ' blank lines therefore returns False.
            Do While strReader.EndOfStream = False
                datas = strReader.ReadLine
                If Not datas = "" Then
                    FindFunctionAtFile = g_util.CompareWord(datas, FunctionName, False)
                    Exit Do
                End If
            Loop
            strReader.Close()
            strReader.Dispose()
        Else
            MsgBox("Function(s) not found.", MsgBoxStyle.Information, "Information")
        End If
    End Function

    Public Sub SetAttributesFromFile(ByVal FunctionName As String, ByVal FunctionID As Integer)
        Dim j As Integer
        Dim strReader As StreamReader

        ' Row 0 receives one non-empty line per column, in file order, in columns 0 through 5.
        ReDim g_Attributes(0, 5)

        ' File.OpenText throws if the attributes file does not exist, because this method does not
        ' check for it first.
        strReader = File.OpenText(g_PathDir + "\Files\Costumize\Function-" + FunctionID.ToString + "-Attributes.mil")

        Dim data As String

        Do While strReader.EndOfStream = False
            data = strReader.ReadLine
            If Not data = "" Then
                ' j is an uninitialized Integer local, so it starts at 0.
                g_Attributes(0, j) = data

                j = j + 1
            End If
        Loop
        strReader.Close()
        strReader.Dispose()


    End Sub

    Public Function SetVariablesFromFile(ByVal FunctionName As String, ByVal FunctionID As Integer) As Boolean
        Dim a, b As Integer

        Dim strReader As StreamReader
        Dim tmlVar() As String
        Dim data As String

        If File.Exists(g_PathDir + "\Files\Costumize\Function-" & FunctionID & "-Varibles.mil") = True Then
            a = 0
            ' Rows 0-1000 and columns 0-21 are created. Fields absent from a line stay Nothing in
            ' that row.
            ReDim g_Variables(1000, 21)

            strReader = File.OpenText(g_PathDir + "\Files\Costumize\Function-" & FunctionID & "-Varibles.mil")

            Do While strReader.EndOfStream = False
                data = strReader.ReadLine
                If Not data = "" Then
                    ' For example, the line "x;y;z" fills columns 0, 1 and 2 of row a.
                    tmlVar = Split(data, ";")

                    For b = 0 To tmlVar.Length - 1
                        g_Variables(a, b) = tmlVar(b)
                    Next
                    a = a + 1
                End If
            Loop

            strReader.Close()
            strReader.Dispose()
            Return True
        Else
            Return False
        End If

    End Function

    Public Function SetTablesFromFile(ByVal FunctionName As String, ByVal FunctionID As Integer) As Boolean
        Dim J, k As Integer
        Dim strReader As StreamReader
        Dim tmlVar() As String
        Dim data As String
        ' The tables file is optional. The return value depends only on whether the TableColumns
        ' file exists.
        If File.Exists(g_PathDir + "\Files\Costumize\Function-" & FunctionID & "-Tables.mil") = True Then
            J = 0
            ReDim g_Tables(100, 3)
            strReader = File.OpenText(g_PathDir + "\Files\Costumize\Function-" & FunctionID & "-Tables.mil")

            Do While strReader.EndOfStream = False
                data = strReader.ReadLine
                If Not data = "" Then
                    tmlVar = Split(data, ";")
                    For k = 0 To tmlVar.Length - 1
                        g_Tables(J, k) = tmlVar(k)
                    Next
                    J = J + 1
                End If
            Loop
            strReader.Close()
        End If

        If File.Exists(g_PathDir + "\Files\Costumize\Function-" & FunctionID & "-TableColumns.mil") = True Then
            J = 0
            ' J is reset here, so column rows start at index 0 regardless of how many table rows
            ' were read.
            ReDim g_TableColumns(1000, 11)

            strReader = File.OpenText(g_PathDir + "\Files\Costumize\Function-" & FunctionID & "-TableColumns.mil")

            Do While strReader.EndOfStream = False
                data = strReader.ReadLine
                If Not data = "" Then
                    tmlVar = Split(data, ";")
                    For k = 0 To tmlVar.Length - 1
                        g_TableColumns(J, k) = tmlVar(k)
                    Next
                    J = J + 1
                End If
            Loop

            strReader.Close()
            strReader.Dispose()
            Return True
        Else
            Return False
        End If
    End Function

End Class
