Public Class fmSelection

    Dim sDataResult() As String

    ''' <summary>
    ''' arrData's row 0 holds the column headers, and every later row with a name in column 2 is
    ''' one choice. OK writes the name of each picked row into DataResult, from index 0.
    ''' </summary>
    Public Sub New(ByVal Title As String, ByVal arrData(,) As String, ByVal DataResult() As String, ByVal CountData() As Integer)
        InitializeComponent()
        Me.Text = Title
        sDataResult = DataResult

        Dim i, j As Integer
        For j = 0 To UBound(arrData, 2)
            dgvSelection.Columns.Add("Column" & j, arrData(0, j))
        Next
        For i = 1 To UBound(arrData, 1)
            If arrData(i, 2) <> "" Then
                dgvSelection.Rows.Add()
                For j = 0 To UBound(arrData, 2)
                    dgvSelection.Rows(dgvSelection.Rows.Count - 1).Cells(j).Value = arrData(i, j)
                Next
            End If
        Next
    End Sub

    Private Sub bOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bOK.Click
        Dim x As Integer = 0
        For Each gridRow As DataGridViewRow In dgvSelection.Rows
            If gridRow.Selected Then
                sDataResult(x) = gridRow.Cells(2).Value
                x += 1
            End If
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
