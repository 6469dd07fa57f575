''' <summary>
''' Jobs 1 and 4 to 11 of the main window.
''' </summary>
Public Class MainWindowTests
    Inherits FormTest

    Sub New()
        WriteSettings(allDays)
        WriteItems("Project,P1,Website#/# redesign,Front page#/# header,False", "Note,N1,Reminder,Just a note,True", "Project,P2,Backend,API,False")
        WriteTime($"{today},09:30 - 09:44,P1,Website#/# redesign,15", $"{today},09:45 - 09:59,N1,Reminder,0", $"{Now.AddDays(-1):yyyyMMdd},10:00 - 10:14,P2,Backend,15")
    End Sub

    <Fact>
    Sub StartShowsGroupedItemsColouredSlotsAndTodaysBookings()
        Dim form As Form1 = Start()

        Assert.Equal({"Project", "Note"}, form.ListView1.Groups.Cast(Of ListViewGroup)().Select(Function(g) g.Header))
        Assert.Equal({"Backend", "Website, redesign"}, form.ListView1.Groups(0).Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t))
        Assert.Equal("0", form.ListView1.Groups(1).Items(0).SubItems(3).Text)
        Assert.Equal(View.Details, form.ListView1.View)
        Assert.Equal(96, form.TableLayoutPanel1.Controls.Count)
        Assert.Equal("23:45 - 23:59", form.TableLayoutPanel1.Controls(95).Controls(0).Text)
        Assert.Equal(Color.DarkGray, Slot(form, "08:45 - 08:59").BackColor)
        Assert.Equal(Color.LightPink, Slot(form, "09:00 - 09:14").BackColor)
        Assert.Equal(Color.LightPink, Slot(form, "16:45 - 16:59").BackColor)
        Assert.Equal(Color.DarkGray, Slot(form, "17:00 - 17:14").BackColor)
        Assert.Equal("Website, redesign", Slot(form, "09:30 - 09:44").Text)
        Assert.Equal(Color.LightGreen, Slot(form, "09:30 - 09:44").BackColor)
        Assert.Contains("Details: Front page, header", form.toolTip.GetToolTip(Slot(form, "09:30 - 09:44")))
        Assert.Equal("Reminder", Slot(form, "09:45 - 09:59").Text)
        Assert.Equal("", Slot(form, "10:00 - 10:14").Text)
        Assert.Equal("00:15 (0.25)", form.timeBooked.Text)
    End Sub

    <Fact>
    Sub SlotsAreGreyOnADayOff()
        WriteSettings(Split(allDays, ",").Where(Function(d) d <> LCase(Now.DayOfWeek.ToString)).Aggregate(Function(a, b) a & "," & b))
        Dim form As Form1 = Start()

        Assert.Equal(Color.DarkGray, Slot(form, "09:00 - 09:14").BackColor)
    End Sub

    <Fact>
    Sub DraggingAnItemOntoASlotBooksAndSavesIt()
        Dim form As Form1 = Start()
        Dim item As ListViewItem = form.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Tag = "P1")

        Drag(form.ListView1, New Point(item.Bounds.X + 20, item.Bounds.Y + item.Bounds.Height \ 2), Slot(form, "10:00 - 10:14"))

        Dim target As Form1.CustomTextBox = Slot(form, "10:00 - 10:14")
        Assert.Equal("Website, redesign", target.Text)
        Assert.Equal(Color.LightGreen, target.BackColor)
        Assert.Equal(item.ToolTipText, form.toolTip.GetToolTip(target))
        Assert.Contains($"{today},10:00 - 10:14,P1,Website#/# redesign,15", TimeLines())
        Assert.Equal("00:30 (0.50)", form.timeBooked.Text)
    End Sub

    <Fact>
    Sub DraggingAFilledSlotCopiesItsBooking()
        Dim form As Form1 = Start()

        Drag(Slot(form, "09:30 - 09:44"), New Point(10, 5), Slot(form, "11:00 - 11:14"))

        Assert.Equal("Website, redesign", Slot(form, "11:00 - 11:14").Text)
        Assert.Contains($"{today},11:00 - 11:14,P1,Website#/# redesign,15", TimeLines())
        Assert.Equal("00:30 (0.50)", form.timeBooked.Text)
    End Sub

    <Fact>
    Sub DoubleClickClearsASlotAndTheNextSaveDropsItsLine()
        Dim form As Form1 = Start()
        Dim booked As Form1.CustomTextBox = Slot(form, "09:30 - 09:44")

        Raise(booked, "OnDoubleClick", EventArgs.Empty)

        Assert.Equal("", booked.Text)
        Assert.Equal(Color.LightPink, booked.BackColor)
        Assert.Equal("00:00 (0.00)", form.timeBooked.Text)
        Assert.Contains($"{today},09:30 - 09:44,P1,Website#/# redesign,15", TimeLines())
        form.Button1.PerformClick()
        Assert.DoesNotContain($"{today},09:30 - 09:44,P1,Website#/# redesign,15", TimeLines())
    End Sub

    <Fact>
    Sub ChangingTheDaySavesTheDayShownAndLoadsTheChosenOne()
        Dim form As Form1 = Start()
        Raise(Slot(form, "09:45 - 09:59"), "OnDoubleClick", EventArgs.Empty)

        form.Button4.PerformClick()

        Assert.DoesNotContain($"{today},09:45 - 09:59,N1,Reminder,0", TimeLines())
        Assert.Equal("", Slot(form, "09:30 - 09:44").Text)
        Assert.Equal("Backend", Slot(form, "10:00 - 10:14").Text)
        Assert.Equal("00:15 (0.25)", form.timeBooked.Text)
        form.Button3.PerformClick()
        Assert.Equal("Website, redesign", Slot(form, "09:30 - 09:44").Text)
        Assert.Contains("Title: Website, redesign", form.toolTip.GetToolTip(Slot(form, "09:30 - 09:44")))
        form.DateTimePicker1.Value = Now.AddDays(-1)
        Assert.Equal("Backend", Slot(form, "10:00 - 10:14").Text)
    End Sub

    <Fact>
    Sub SaveAndCloseSavesAndHidesAndTheCloseBoxOnlyHides()
        Dim form As Form1 = Start()
        File.Delete(workingDirectory & "MyTime.txt")

        form.Button1.PerformClick()

        Assert.False(form.Visible)
        Assert.Equal({$"{today},09:30 - 09:44,P1,Website#/# redesign,15", $"{today},09:45 - 09:59,N1,Reminder,0"}, TimeLines())
        form.Show()
        form.Close()
        Assert.False(form.Visible)
        Assert.False(form.IsDisposed)
        Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Raise(form, "OnFormClosing", shutdown)
        Assert.False(shutdown.Cancel)
    End Sub

    <Fact>
    Sub HourlyReminderShowsTodayOnTheHourOnlyWhenChecked()
        WriteSettings(allDays, "00:00", "23:59")
        Dim form As Form1 = Start()
        form.Hide()
        form.DateTimePicker1.Value = Now.AddDays(-1)
        ' A time zone whose offset puts the local clock on the hour makes the reminder due.
        If Date.UtcNow.Second > 55 Then Threading.Thread.Sleep(5000)
        Dim zone As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("TZif"))
        zone.AddRange(New Byte(15) {})
        For Each number As Integer In {0, 0, 0, 0, 1, 4, ((60 - Date.UtcNow.Minute) Mod 60) * 60}
            zone.AddRange(BitConverter.GetBytes(number).Reverse())
        Next
        zone.AddRange({0, 0, 88, 88, 88, 0})
        File.WriteAllBytes(dataFolder & "/zone", zone.ToArray())
        Environment.SetEnvironmentVariable("TZ", dataFolder & "/zone")
        TimeZoneInfo.ClearCachedData()
        Try
            form.CheckBox1.Checked = False
            Raise(form.Timer1, "OnTick", EventArgs.Empty)
            Assert.False(form.Visible)

            form.CheckBox1.Checked = True
            Raise(form.Timer1, "OnTick", EventArgs.Empty)
            Assert.True(form.Visible)
            Assert.Equal(Now.Date, form.DateTimePicker1.Value.Date)
        Finally
            Environment.SetEnvironmentVariable("TZ", Nothing)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Sub TrayMenuShowsTheWindowWithToday()
        Dim form As Form1 = Start()
        form.Button1.PerformClick()
        form.DateTimePicker1.Value = Now.AddDays(-3)

        form.ShowTimeTrackerWindowToolStripMenuItem.PerformClick()
        Assert.True(form.Visible)
        Assert.Equal(Now.Date, form.DateTimePicker1.Value.Date)
        Assert.Equal("Website, redesign", Slot(form, "09:30 - 09:44").Text)
    End Sub

    <Fact>
    Sub ItemListMenuOpensTheEditorAndRefreshReloadsItemsAndLayout()
        Dim form As Form1 = Start()

        form.ManageItemsToolStripMenuItem.PerformClick()
        Assert.True(Program.Forms.ManageItems.Visible)

        WriteItems("Task,T1,Testing,Unit tests,False")
        WriteSettings(allDays, itemsLayout:="Compact")
        form.LoadSettings()
        form.RefreshToolStripMenuItem.PerformClick()
        Assert.Equal({"Testing"}, form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Assert.Equal("Task", form.ListView1.Groups(0).Header)
        Assert.Equal(View.SmallIcon, form.ListView1.View)
    End Sub
End Class
