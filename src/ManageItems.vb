Public Class ManageItems

    Private Sub ManageItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The header line is skipped, "#/#" is shown as the comma it stands for, and a fifth
        ' field of "True" (an item that books 0 minutes) ticks the check box.
        DataGridView1.Rows.Clear()
        For Each line As String In Form1.ReadFileLines(Form1.workingDirectory & "MyItems.txt")
            If line <> "Type,Code,Title,Details" Then
                Dim fields As String() = Array.ConvertAll(Split(line, ","), Function(field) field.Replace("#/#", ","))
                DataGridView1.Rows.Add(fields(0), fields(1), fields(2), fields(3), fields(4) = "True")
            End If
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A comma inside a field is written as "#/#" so that Form1 can split the line on commas.
        Dim fileLines As New List(Of String) From {"Type,Code,Title,Details"}
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then
                Dim fields As New List(Of String)
                For col As Integer = 0 To 3
                    fields.Add(Convert.ToString(row.Cells(col).Value).Replace(",", "#/#"))
                Next
                fields.Add(CBool(row.Cells(4).Value).ToString())
                fileLines.Add(Join(fields.ToArray(), ","))
            End If
        Next
        IO.File.WriteAllLines(Form1.workingDirectory & "MyItems.txt", fileLines)
        Me.Close()
    End Sub
End Class
