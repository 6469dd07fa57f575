''' <summary>
''' Job 14: the week view adds up MyTime.txt for the Monday to Sunday week of the date shown.
''' </summary>
Public Class WeekViewTests
    Inherits FormTest

    <Fact>
    Sub WeekViewShowsTheWeekOfTheDateShownPerDayAndItem()
        WriteSettings(allDays)
        WriteItems("Project,P1,Website#/# redesign,Front page,False", "Note,N1,Reminder,Just a note,True")
        ' Sunday 13 December 2026 ends the week that starts on Monday 7 December.
        WriteTime("20261206,09:00 - 09:14,P1,Website#/# redesign,15",
                  "20261207,09:00 - 09:14,P1,Website#/# redesign,15", "20261207,09:15 - 09:29,P1,Website#/# redesign,15",
                  "20261207,09:30 - 09:44,N1,Reminder,0", "20261213,10:00 - 10:14,X9,Removed item,15")
        Dim form As Form1 = Start()
        form.DateTimePicker1.Value = New Date(2026, 12, 13)

        form.WeekViewToolStripMenuItem.PerformClick()

        Dim view As TimeTrackerLite.WeekView = Program.Forms.WeekView
        Dim rows = view.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) $"{i.Group.Header}|{String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))}")
        Assert.Equal({"Monday 07 December 2026 - 00:30|Project|Website, redesign|P1|00:30",
                      "Monday 07 December 2026 - 00:30|Note|Reminder|N1|00:00",
                      "Sunday 13 December 2026 - 00:15|||X9|00:15"}, rows)
        Assert.Equal("00:45 (0.75)", view.timeBooked.Text)
    End Sub
End Class
