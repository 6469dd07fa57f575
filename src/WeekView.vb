Public Class WeekView

    Private Sub WeekView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The week runs Monday to Sunday around the date shown on the main window.
        Dim monday As Date = Form1.DateTimePicker1.Value.Date.AddDays(-((Form1.DateTimePicker1.Value.DayOfWeek + 6) Mod 7))
        Dim fileLines() As String = Form1.ReadFileLines(Form1.workingDirectory & "MyTime.txt")
        Dim weekMinutes As Integer = 0
        For day As Integer = 0 To 6
            ' The minutes of each item booked that day are added up under its code. A code that
            ' is no longer in MyItems.txt still counts.
            Dim dateLine As String = monday.AddDays(day).ToString("yyyyMMdd")
            Dim minutesByCode As New Dictionary(Of String, Integer)
            For Each line As String In fileLines
                If line.StartsWith(dateLine + ",") Then
                    Dim parts As String() = line.Split(",")
                    minutesByCode(parts(2)) = If(minutesByCode.ContainsKey(parts(2)), minutesByCode(parts(2)), 0) + CInt(parts(4))
                End If
            Next
            Dim dayMinutes As Integer = minutesByCode.Values.Sum()
            weekMinutes = weekMinutes + dayMinutes

            Dim group As New ListViewGroup(monday.AddDays(day).ToString("dddd dd MMMM yyyy") & " - " & Form1.ConvertMinutesToHHMM(dayMinutes))
            ListView1.Groups.Add(group)
            For Each code As String In minutesByCode.Keys
                Dim item As New ListViewItem(Form1.getTypeFromCode(code), group)
                item.SubItems.Add(Form1.getTitleFromCode(code))
                item.SubItems.Add(code)
                item.SubItems.Add(Form1.ConvertMinutesToHHMM(minutesByCode(code)))
                ListView1.Items.Add(item)
            Next
        Next

        timeBooked.Text = Form1.ConvertMinutesToHHMM(weekMinutes) & " (" & (weekMinutes / 60).ToString("0.00") & ")"
    End Sub
End Class
