''' <summary>
''' Jobs 2 and 12: the Settings dialog on the first start and from the Settings button.
''' </summary>
Public Class SettingsTests
    Inherits FormTest

    Sub New()
        WriteItems("Project,P1,Website,Front page,False")
    End Sub

    <Fact>
    Sub FirstStartSavesSettingsAndBuildsTheGridFromThem()
        Dim dialog As TimeTrackerLite.Settings = Program.Forms.Settings
        Dim offered As String = Nothing
        WhenShown(dialog, Sub()
                              offered = $"{dialog.CheckedListBox1.CheckedItems.Count} {dialog.DateTimePicker1.Value:HH:mm} {dialog.NumericUpDown1.Value} {dialog.NumericUpDown2.Value}"
                              dialog.CheckedListBox1.SetItemChecked(CInt(Now.DayOfWeek + 6) Mod 7, True)
                              dialog.Button1.PerformClick()
                          End Sub)

        Dim form As Form1 = Start()

        Assert.Equal("5 09:00 7 8", offered)
        Assert.Equal("Work Day Start: 09:00", File.ReadAllLines(workingDirectory & "Settings.txt")(1))
        Assert.Equal(96, form.TableLayoutPanel1.Controls.Count)
        Assert.Equal(Color.LightPink, Slot(form, "09:00 - 09:14").BackColor)
        Assert.Equal(Color.DarkGray, Slot(form, "17:00 - 17:14").BackColor)
        Assert.Single(form.ListView1.Items)
    End Sub

    <Fact>
    Sub SettingsButtonShowsTheSettingsAndSaveAppliesThemAtOnce()
        WriteSettings("monday,tuesday", "09:00", "17:00", "Compact")
        Dim form As Form1 = Start()
        Dim dialog As TimeTrackerLite.Settings = Program.Forms.Settings
        Dim shown As String = Nothing
        WhenShown(dialog, Sub()
                              shown = $"{String.Join(",", dialog.CheckedListBox1.CheckedItems.Cast(Of String)())} {dialog.DateTimePicker1.Value:HH:mm} {dialog.DateTimePicker2.Value:HH:mm} {dialog.ComboBox1.Text}"
                              For day As Integer = 0 To 6
                                  dialog.CheckedListBox1.SetItemChecked(day, True)
                              Next
                              dialog.DateTimePicker1.Value = DateTime.Parse("08:00")
                              dialog.DateTimePicker2.Value = DateTime.Parse("12:00")
                              dialog.TextBox1.Text = "/tmp/chime.wav"
                              dialog.ComboBox1.Text = "Detailed"
                              dialog.NumericUpDown2.Value = 11
                              dialog.Button1.PerformClick()
                          End Sub)

        form.Button2.PerformClick()

        Assert.Equal("Monday,Tuesday 09:00 17:00 Compact", shown)
        Assert.Equal({"Working Days: monday,tuesday,wednesday,thursday,friday,saturday,sunday", "Work Day Start: 08:00", "Work Day End: 12:00", "Audio File: /tmp/chime.wav", "Items Layout: Detailed", "Label Font Size: 7", "Time Slot Font Size: 11"}, File.ReadAllLines(workingDirectory & "Settings.txt"))
        Assert.Equal("/tmp/chime.wav", form.audioFile)
        Assert.Equal(96, form.TableLayoutPanel1.Controls.Count)
        Assert.Equal(Color.LightPink, Slot(form, "08:00 - 08:14").BackColor)
        Assert.Equal(Color.DarkGray, Slot(form, "12:00 - 12:14").BackColor)
        Assert.Equal(11, Slot(form, "08:00 - 08:14").Font.Size)
    End Sub
End Class
