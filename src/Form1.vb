' Runs a tray-style time tracker: a grid of ninety-six 15-minute slots for one day, filled by
' dragging items from a list, and saved to text files in a per-user folder. Load reads
' Settings.txt, builds the slot grid, loads items from MyItems.txt, then fills the slots for today
' from MyTime.txt, in that order, because the grid colours depend on the settings and the filling
' depends on the grid. Each slot's label text ("HH:mm - HH:mm") is the key that links a grid cell
' to its saved line. Changing the picked date saves the old date's slots under previousDate before
' loading the new date. A timer brings the hidden window back on the hour during working time.
Imports System.ComponentModel
Imports System.IO
Imports System.Media
Imports System.Text


Public Class Form1
    ''' <summary>
    ''' Date whose slots are currently on screen; DateTimePicker1_ValueChanged saves the grid under
    ''' this date before it loads the newly picked one.
    ''' </summary>
    Public previousDate As Date
    Public toolTip As New ToolTip()
    ''' <summary>
    ''' Lower-case day names from the "Working Days:" setting, split on commas with no trimming, so
    ''' an entry with a leading space never matches a day name.
    ''' </summary>
    Public workingDays As String()
    Public todayIsAWorkingDay As Boolean
    Public workDayStart As Date
    Public workDayEnd As Date
    Public audioFile As String
    ''' <summary>
    ''' "Compact" selects the small-icon view and "Detailed" the details view; any other value
    ''' leaves the ListView view unchanged.
    ''' </summary>
    Public itemsLayout As String
    ''' <summary>
    ''' Defaults used for the slot label and slot text fonts until LoadSettings reads the matching
    ''' settings lines.
    ''' </summary>
    Public lblFontSize As Integer = 7
    Public txtFontSize As Integer = 8
    ''' <summary>
    ''' Ends with a backslash, so every file name is appended to it directly.
    ''' </summary>
    Public workingDirectory As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Makes code-page encodings available in addition to the default ones.
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Me.AutoScaleMode = AutoScaleMode.Dpi
        ' Seeds previousDate so the first date change saves the grid under the date that was
        ' loaded.
        previousDate = DateTimePicker1.Value
        ' The per-user application data folder is used so each user keeps separate settings, items
        ' and time files.
        workingDirectory = Environ("appdata") & "\TimeTracker Lite\"
        If Not Directory.Exists(workingDirectory) Then
            Directory.CreateDirectory(workingDirectory)
        End If

        'Settings
        ListView1.ShowItemToolTips = True
        If IO.File.Exists(workingDirectory & "Settings.txt") Then
            LoadSettings()
            BuildSlots()
            loadItems()
            populateData()
        Else
            ' Settings opens modally, so the check below runs only after the user has closed it.
            Settings.ShowDialog()

            If IO.File.Exists(workingDirectory & "Settings.txt") Then
                LoadSettings()
                BuildSlots()
                loadItems()
                populateData()
            Else
                ' End stops the program at once, so nothing else in Load runs without settings.
                MsgBox("You need to configure your working time before you can use TimeTracker Lite.  Please restart the application and configure working time in the Settings window to continue.", vbCritical, "TimeTracker Lite Configuration")
                End
            End If
        End If
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = "dddd dd MMMM yyyy"
        ' Sizes the form to fit its three stacked panels, with 30 pixels for the title bar and
        ' borders.
        Me.Height = TableLayoutPanel1.Height + ListView1.Height + FlowLayoutPanel1.Height + 30
    End Sub
    ''' <summary>
    ''' Reads "Key: value" lines from Settings.txt; each line is tested against every key, and the
    ''' text after "Key: " becomes the value.
    ''' </summary>
    Sub LoadSettings()
        Dim fileLines() As String = ReadFileLines(workingDirectory & "Settings.txt")

        For Each line As String In fileLines
            If InStr(line, "Working Days:") Then
                ' Everything after "Working Days: " is split on commas into the day list.
                workingDays = Split(Split(line, "Working Days: ")(1), ",")
            End If
            ' Re-evaluated on every line, so the result reflects workingDays as it stands after
            ' the last line read.
            If workingDays.Contains(LCase(Now.DayOfWeek.ToString)) Then
                todayIsAWorkingDay = True
            Else
                todayIsAWorkingDay = False
            End If

            If InStr(line, "Work Day Start:") Then
                ' DateTime.Parse gives today's date with the stored time; only the time-of-day
                ' part is used later.
                workDayStart = DateTime.Parse(Split(line, "Work Day Start: ")(1))
            End If

            If InStr(line, "Work Day End:") Then
                workDayEnd = DateTime.Parse(Split(line, "Work Day End: ")(1))
            End If

            If InStr(line, "Audio File:") Then
                audioFile = Split(line, "Audio File: ")(1)
            End If

            If InStr(line, "Items Layout:") Then
                itemsLayout = Split(line, "Items Layout: ")(1)
            End If

            If InStr(line, "Label Font Size:") Then
                ' The string is converted to Integer implicitly; text that is not a number makes
                ' the conversion throw.
                lblFontSize = Split(line, "Label Font Size: ")(1)
            End If

            If InStr(line, "Time Slot Font Size:") Then
                txtFontSize = Split(line, "Time Slot Font Size: ")(1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the 8 by 12 grid; 96 slots of 15 minutes cover 24 hours, and time counts minutes from
    ''' midnight across rows, so row 0 is 00:00 to 02:59.
    ''' </summary>
    Public Sub BuildSlots()
        '15 mins
        Dim row As Integer = 0
        Dim time As Integer = 0
        For row = 0 To 7
            For col = 0 To 11

                ' Each slot is a small two-row table: a 12-pixel label row over a text box that
                ' fills the rest.
                Dim controlTable As New TableLayoutPanel()
                controlTable.RowCount = 2
                controlTable.ColumnCount = 1
                controlTable.RowStyles.Add(New RowStyle(SizeType.Absolute, 12))
                controlTable.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
                controlTable.Height = 40

                Dim lbl As New Label()
                ' The end shown is the last minute inside the slot, start plus 14, so time 540
                ' gives "09:00 - 09:14".
                Dim endTime As Date = DateTime.Parse("00:00").AddMinutes(time + 14)
                ' This label text is written into MyTime.txt and matched again by populateData, so
                ' its format must not change.
                lbl.Text = DateTime.Parse("00:00").AddMinutes(time).ToString("HH:mm") & " - " & endTime.ToString("HH:mm")
                lbl.Font = New Font("Arial", lblFontSize)

                Dim custTextBox As CustomTextBox = New CustomTextBox()
                custTextBox.Text = Nothing
                custTextBox.Font = New Font("Arial", txtFontSize)
                custTextBox.Dock = DockStyle.Fill

                ' On a non-working day every slot is grey; otherwise only slots wholly inside the
                ' working hours are pink.
                If Not todayIsAWorkingDay Then
                    custTextBox.BackColor = Color.DarkGray
                    custTextBox.OriginalColor = Color.DarkGray
                Else
                    Dim slotStart As Date = DateTime.Parse("00:00").AddMinutes(time)
                    ' Zero-padded "HH:mm" strings sort in time order, so string comparison works
                    ' here: with start 09:00 and end 17:00, slot "09:00 - 09:14" is pink and
                    ' "16:45 - 16:59" is pink, but "17:00 - 17:14" is grey.
                    If slotStart.ToString("HH:mm") >= workDayStart.ToString("HH:mm") AndAlso endTime.ToString("HH:mm") <= workDayEnd.ToString("HH:mm") Then
                        custTextBox.BackColor = Color.LightPink
                        custTextBox.OriginalColor = Color.LightPink
                    Else
                        custTextBox.BackColor = Color.DarkGray
                        custTextBox.OriginalColor = Color.DarkGray
                    End If
                End If

                ' Read-only keeps slot text limited to drops, drags and double-click clearing.
                custTextBox.ReadOnly = True

                custTextBox.AllowDrop = True
                AddHandler custTextBox.DragEnter, Sub(s, args)
                                                      ' Accepts plain text or file drops as copies; other
                                                      ' data shows the no-drop cursor.
                                                      If args.Data.GetDataPresent(DataFormats.Text) Or args.Data.GetDataPresent(DataFormats.FileDrop) Then
                                                          args.Effect = DragDropEffects.Copy
                                                      Else
                                                          args.Effect = DragDropEffects.None
                                                      End If
                                                  End Sub
                AddHandler custTextBox.DragDrop, Sub(s, args)
                                                     Dim textBox As CustomTextBox = CType(s, CustomTextBox)

                                                     If args.Data.GetDataPresent(DataFormats.Text) Then
                                                         ' Setting Text fires TextChanged, which turns the
                                                         ' box green and recounts the total before timeValue
                                                         ' is set below.
                                                         textBox.Text = args.Data.GetData(DataFormats.Text).ToString()
                                                         If textBox.Text <> Nothing Then
                                                             textBox.BackColor = Color.LightGreen
                                                         End If
                                                     End If

                                                     If args.Data.GetDataPresent("TagData") Then
                                                         ' The tag holds the item code, which SaveTextBoxData
                                                         ' writes into the saved line.
                                                         textBox.Tag = args.Data.GetData("TagData")
                                                     End If
                                                     If args.Data.GetDataPresent("ToolTipData") Then
                                                         toolTip.SetToolTip(textBox, args.Data.GetData("ToolTipData"))
                                                     End If

                                                     If args.Data.GetDataPresent("timeValue") Then
                                                         ' timeValue may arrive as a string from the item
                                                         ' list; CInt converts it to minutes.
                                                         textBox.timeValue = CInt(args.Data.GetData("timeValue"))
                                                     End If

                                                     ' Saves straight away under the picked date, then
                                                     ' recounts the total now that timeValue has been
                                                     ' set.
                                                     SaveTextBoxData(DateTimePicker1.Value)
                                                     updateTotalTimeBooked()
                                                 End Sub
                AddHandler custTextBox.DoubleClick, Sub(s, e)
                                                        Dim textBox As CustomTextBox = CType(s, CustomTextBox)
                                                        ' Clearing Text fires TextChanged, which restores
                                                        ' the original colour and sets timeValue to 0; the
                                                        ' cleared slot is written to the file on the next
                                                        ' save.
                                                        textBox.Text = Nothing
                                                        textBox.Tag = Nothing
                                                        textBox.BackColor = textBox.OriginalColor
                                                        toolTip.SetToolTip(textBox, "")
                                                    End Sub
                AddHandler custTextBox.MouseDown, Sub(s, e)
                                                      ' A single press starts a drag, so the second press
                                                      ' of a double-click does not start one and
                                                      ' DoubleClick can clear the slot.
                                                      If e.Clicks < 2 Then
                                                          ' custTextBox is declared inside the loop, so each
                                                          ' handler refers to the box built in its own
                                                          ' iteration.
                                                          If custTextBox.Text <> "" Then
                                                              ' Create a DataObject and set the slot's data on it
                                                              Dim dataObject As New DataObject()
                                                              ' Uses the same data formats as ListView1_ItemDrag,
                                                              ' so the DragDrop handler treats a slot-to-slot copy
                                                              ' like a drop from the item list.
                                                              dataObject.SetData(DataFormats.Text, custTextBox.Text)
                                                              dataObject.SetData("TagData", custTextBox.Tag)
                                                              dataObject.SetData("ToolTipData", toolTip.GetToolTip(custTextBox))
                                                              dataObject.SetData("timeValue", custTextBox.timeValue)
                                                              ' Start the drag-and-drop operation
                                                              custTextBox.DoDragDrop(dataObject, DragDropEffects.Copy)
                                                          End If
                                                      End If
                                                  End Sub
                AddHandler custTextBox.TextChanged, Sub(s, e)
                                                        Dim txt As CustomTextBox
                                                        txt = s
                                                        ' In Visual Basic an empty string compares equal to
                                                        ' Nothing, so both "" and Nothing take this branch.
                                                        If txt.Text = Nothing Then
                                                            txt.BackColor = txt.OriginalColor
                                                            txt.timeValue = 0
                                                        Else
                                                            txt.BackColor = Color.LightGreen
                                                        End If
                                                        updateTotalTimeBooked()
                                                    End Sub


                controlTable.Controls.Add(lbl, 0, 0)
                controlTable.Controls.Add(custTextBox, 0, 1)
                ' Cells are added column by column within a row, matching the order in which time
                ' advances.
                TableLayoutPanel1.Controls.Add(controlTable, col, row)
                time = time + 15
            Next
        Next

    End Sub
    ''' <summary>
    ''' Fills ListView1 from MyItems.txt, grouping items by their Type field; the lines are
    ''' comma-separated, with commas inside a title or details field stored as "#/#".
    ''' </summary>
    Public Sub loadItems()
        'Load items
        If IO.File.Exists(workingDirectory & "MyItems.txt") Then
            ' Clearing first lets the Refresh menu item reload the list without duplicates.
            ListView1.Items.Clear()
            ListView1.Groups.Clear()

            If itemsLayout = "Compact" Then
                ListView1.View = View.SmallIcon
            ElseIf itemsLayout = "Detailed" Then
                ListView1.View = View.Details
            End If

            Dim fileLines() As String = ReadFileLines(workingDirectory & "MyItems.txt")
            For Each line As String In fileLines
                ' Skips the header line, and skips every line when the file holds only one line.
                If line <> "Type,Code,Title,Details" AndAlso fileLines.Count > 1 Then
                    ' Extract objectType, objectCode, and objectValue from the line
                    Dim objectType As String = line.Split(",")(0)
                    Dim objectCode As String = line.Split(",")(1)
                    Dim objectTitle As String = line.Split(",")(2).Replace("#/#", ",")
                    Dim objectDetails As String = line.Split(",")(3).Replace("#/#", ",")
                    Dim objectDuration As Integer = 0
                    ' The fifth field sets the item's minutes: "True" gives 0 and "False" gives
                    ' 15; any other value leaves 0.
                    If line.Split(",")(4) = "True" Then
                        objectDuration = 0
                    ElseIf line.Split(",")(4) = "False" Then
                        objectDuration = 15
                    End If

                    ' Check if group exists, create it if it doesn't
                    Dim group As ListViewGroup = ListView1.Groups.Cast(Of ListViewGroup)().FirstOrDefault(Function(g) g.Header = objectType)
                    If group Is Nothing Then
                        group = New ListViewGroup(objectType)
                        ListView1.Groups.Add(group)
                    End If

                    ' Create a new ListViewItem and add it to the group
                    Dim item As New ListViewItem()
                    item.Text = objectTitle
                    item.SubItems.Add(objectDetails)
                    item.SubItems.Add(objectCode)
                    ' The sub-item order puts the duration at SubItems(3), since index 0 is the
                    ' item text; ListView1_ItemDrag reads that index.
                    item.SubItems.Add(objectDuration)
                    ' The tag carries the item code, which becomes a slot's tag after a drop.
                    item.Tag = objectCode
                    item.ToolTipText = "Code: " & objectCode & vbCrLf & "Title: " & objectTitle & vbCrLf & "Details:" & objectDetails & vbCrLf & "Time Value:" & objectDuration
                    item.Group = group
                    ListView1.Items.Add(item)
                End If
            Next
        Else
            Dim answer As MsgBoxResult
            answer = MsgBox("You need to add some items before you can use TimeTracker Lite.  Click OK to enter items.", MsgBoxStyle.OkCancel)
            If answer = vbOK Then
                ' ManageItems opens modally; declining ends the program.
                ManageItems.ShowDialog()
            Else
                MsgBox("You need to add some items before you can use TimeTracker Lite.  TimeTracker Lite will now close.  Start the application again when you're ready to add items.", vbApplicationModal)
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns every line of the file, or an empty array if the file is missing or cannot be read,
    ''' after writing the error to the console; callers can loop over the result without a null
    ''' check.
    ''' </summary>
    Public Function ReadFileLines(ByVal filePath As String) As String()
        Try
            If (System.IO.File.Exists(filePath)) Then
                Return System.IO.File.ReadAllLines(filePath)
            Else
                Throw New FileNotFoundException("The specified file was not found.")
            End If
        Catch ex As Exception
            ' Handle exceptions if any
            Console.WriteLine("Error: " & ex.Message)
            Return New String() {}
        End Try
    End Function

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Starts a copy drag of a list item, carrying its title, code, tooltip and minutes in the
    ''' formats the slot DragDrop handler reads.
    ''' </summary>
    Private Sub ListView1_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles ListView1.ItemDrag
        ' Get the selected ListViewItem
        Dim listViewItem As ListViewItem = e.Item

        ' Create a DataObject and set the ListViewItem as data
        Dim dataObject As New DataObject()
        dataObject.SetData(DataFormats.Text, listViewItem.Text)
        dataObject.SetData("TagData", listViewItem.Tag)
        dataObject.SetData("ToolTipData", listViewItem.ToolTipText)
        dataObject.SetData("timeValue", listViewItem.SubItems(3).Text)
        ' Start the drag-and-drop operation
        DoDragDrop(dataObject, DragDropEffects.Copy)
    End Sub

    ''' <summary>
    ''' Rewrites MyTime.txt with the grid's slots for one date, in lines
    ''' "yyyyMMdd,label,code,text,minutes", and keeps the lines for every other date.
    ''' </summary>
    Private Sub SaveTextBoxData(Optional ByVal customDate As Date = Nothing)
        ' A Date left at Nothing holds its minimum value, which this compares equal to, so calling
        ' with no argument saves under the current date.
        If customDate = Nothing Then
            customDate = DateTime.Now
        End If
        Dim filename As String = workingDirectory & "MyTime.txt"
        Dim dateLine As String = customDate.ToString("yyyyMMdd")

        Dim updateData As New List(Of String)

        ' Check if the file already exists
        If File.Exists(filename) Then
            ' Read the existing lines in the file
            updateData = File.ReadAllLines(filename).ToList()
        End If

        For Each tableLayoutPanel As TableLayoutPanel In TableLayoutPanel1.Controls
            Dim lblField As String = ""
            Dim tagField As String = ""
            Dim txtField As String = ""
            Dim timeValue As Integer = 0
            For Each txt As Control In tableLayoutPanel.Controls
                If TypeOf txt Is Label Then
                    lblField = txt.Text
                ElseIf TypeOf txt Is CustomTextBox Then
                    Dim txtBox As CustomTextBox = CType(txt, CustomTextBox)
                    ' Commas in the slot text become "#/#" so that the saved line still splits
                    ' into five fields.
                    txtField = txtBox.Text.Trim.Replace(",", "#/#")
                    tagField = txtBox.Tag
                    timeValue = txtBox.timeValue
                End If
            Next
            ' Remove previous instances of lines with the same date and lblField
            updateData.RemoveAll(Function(line) line.StartsWith($"{dateLine},{lblField},"))

            If Not String.IsNullOrEmpty(txtField) Then
                ' Append the combined data to the list of lines to be written
                Dim updatedLine As String = $"{dateLine},{lblField},{tagField},{txtField},{timeValue}"
                updateData.Add(updatedLine)
            End If
        Next

        ' Write the modified data back to the file, overwriting the previous content
        File.WriteAllLines(filename, updateData)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Saves before hiding, so the hidden window's data is already on disk.
        SaveTextBoxData(DateTimePicker1.Value)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shows the window on the hour during working time, if CheckBox1 is ticked; the picker is set
    ''' to now first, so the grid shows today.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim now As Date = DateTime.Now
        ' Day names are formatted and lower-cased here to match the list read from settings.
        If workingDays.Contains(now.ToString("dddd").ToLower) AndAlso now.TimeOfDay >= workDayStart.TimeOfDay AndAlso now.TimeOfDay <= workDayEnd.TimeOfDay Then
            ' Matches only while the minute is 00, so the window appears once per hour at most
            ' from this check, for each timer tick within that minute.
            If now.ToString("mm") = "00" And CheckBox1.Checked Then
                DateTimePicker1.Value = now
                Me.Visible = True
                Me.Show()
            End If
        End If
    End Sub

    Private Sub ShowTimeTrackerWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowTimeTrackerWindowToolStripMenuItem.Click
        ' Setting the picker raises ValueChanged, which saves the old date's slots and loads
        ' today's before the window appears.
        DateTimePicker1.Value = DateTime.Now()
        Me.Show()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window only hides it. Other close requests, such as a Windows logoff or
        ' shutdown, go ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Clears every slot, then fills the slots that have a line for the date in MyTime.txt; with no
    ''' date it uses the current date.
    ''' </summary>
    Sub populateData(Optional ByVal customDate As Date = Nothing)
        ' Clear all TextBoxes in the TableLayoutPanel
        For Each tableLayoutPanel As TableLayoutPanel In TableLayoutPanel1.Controls
            For Each txt As Control In tableLayoutPanel.Controls
                If TypeOf txt Is CustomTextBox Then
                    ' Clearing Text fires TextChanged, which also resets the colour and sets
                    ' timeValue to 0.
                    txt.Text = ""
                    txt.Tag = Nothing
                    toolTip.SetToolTip(txt, "")
                End If
            Next
        Next

        If customDate = Nothing Then
            customDate = DateTime.Now
        End If
        If File.Exists(workingDirectory & "MyTime.txt") Then
            Dim dateLine As String = customDate.ToString("yyyyMMdd")
            Dim fileLines() As String = ReadFileLines(workingDirectory & "MyTime.txt")
            For Each line As String In fileLines
                ' The trailing comma keeps a date prefix from matching some longer first field.
                If line.StartsWith(dateLine + ",") Then
                    ' Extract lbl, code, and value from the line
                    Dim parts As String() = line.Split(",")
                    Dim lbl As String = parts(1)
                    Dim code As String = parts(2)
                    ' The fifth field is converted to Integer implicitly; a line with fewer fields
                    ' or a non-number there would throw.
                    Dim timeValue As Integer = parts(4)
                    '' Load data in the textboxes
                    For Each tableLayoutPanel As TableLayoutPanel In TableLayoutPanel1.Controls
                        Dim textBox As CustomTextBox = Nothing
                        For Each slotControl As Control In tableLayoutPanel.Controls
                            ' The slot is found by label text, so a line only loads into a grid
                            ' built with the same "HH:mm - HH:mm" labels.
                            If TypeOf slotControl Is Label AndAlso slotControl.Text = lbl Then
                                textBox = tableLayoutPanel.Controls.OfType(Of CustomTextBox)().FirstOrDefault()
                            End If
                        Next

                        If textBox IsNot Nothing Then
                            ' Set textBox data here
                            textBox.Text = getTitleFromCode(code)
                            textBox.Tag = code
                            ' Set after Text, so the total recounted by TextChanged lags; the call
                            ' after the loop brings it up to date.
                            textBox.timeValue = timeValue
                            toolTip.SetToolTip(textBox, $"Code: {code}{vbCrLf}Title: {textBox.Text}{vbCrLf}Details: {getDetailsFromCode(code)}{vbCrLf}Time Value: {timeValue}")
                        End If

                    Next
                End If
            Next
        End If
        updateTotalTimeBooked()

    End Sub

    ''' <summary>
    ''' Sums every slot's timeValue in minutes and shows it as HH:mm with decimal hours, so six
    ''' 15-minute slots give 90 minutes and "01:30 (1.50)".
    ''' </summary>
    Private Sub updateTotalTimeBooked()
        Dim totalTimeValue As Double = 0

        For Each tableLayoutPanel As TableLayoutPanel In TableLayoutPanel1.Controls
            Dim textBox As CustomTextBox = Nothing
            For Each slotControl As Control In tableLayoutPanel.Controls
                If TypeOf slotControl Is CustomTextBox Then
                    textBox = tableLayoutPanel.Controls.OfType(Of CustomTextBox)().FirstOrDefault()
                End If
            Next
            If textBox IsNot Nothing Then
                ' Set textBox data here
                totalTimeValue = totalTimeValue + textBox.timeValue
            End If
        Next

        ' Calculate hours from total time value in minutes
        Dim totalHours As Double = totalTimeValue / 60

        ' Assign value to label
        timeBooked.Text = ConvertMinutesToHHMM(CInt(totalTimeValue)) & " (" & totalHours.ToString("0.00") & ")"
    End Sub


    ''' <summary>
    ''' Integer division and Mod split the minutes: 135 gives 2 and 15, so "02:15"; hours of 100 or
    ''' more show in full.
    ''' </summary>
    Public Function ConvertMinutesToHHMM(totalMinutes As Integer) As String
        Dim hours As Integer = totalMinutes \ 60
        Dim minutes As Integer = totalMinutes Mod 60
        Return hours.ToString("00") & ":" & minutes.ToString("00")
    End Function
    ''' <summary>
    ''' Finds the first MyItems.txt line with the code between commas and returns its first field;
    ''' with no match it returns Nothing.
    ''' </summary>
    Public Function getTypeFromCode(code As String) As String
        Dim myType As String
        Dim fileLines() As String = ReadFileLines(workingDirectory & "MyItems.txt")
        For Each line As String In fileLines
            If InStr(line, "," & code & ",") Then
                myType = Split(line, ",")(0)
                Exit For
            End If
        Next
        Return myType
    End Function
    ''' <summary>
    ''' Same lookup as getTypeFromCode, returning the third field with "#/#" turned back into
    ''' commas.
    ''' </summary>
    Public Function getTitleFromCode(code As String) As String
        Dim myTitle As String
        Dim fileLines() As String = ReadFileLines(workingDirectory & "MyItems.txt")
        For Each line As String In fileLines
            If InStr(line, "," & code & ",") Then
                myTitle = Split(line, ",")(2).Replace("#/#", ",")
                Exit For
            End If
        Next
        Return myTitle
    End Function
    ''' <summary>
    ''' Same lookup again, returning the fourth field with "#/#" turned back into commas.
    ''' </summary>
    Public Function getDetailsFromCode(code As String) As String
        Dim myDetails As String
        Dim fileLines() As String = ReadFileLines(workingDirectory & "MyItems.txt")
        For Each line As String In fileLines
            If InStr(line, "," & code & ",") Then
                myDetails = Split(line, ",")(3).Replace("#/#", ",")
                Exit For
            End If
        Next
        Return myDetails
    End Function
    ''' <summary>
    ''' A text box that also stores the colour to restore when it is cleared and the minutes it adds
    ''' to the total.
    ''' </summary>
    Public Class CustomTextBox
        Inherits System.Windows.Forms.TextBox

        ''' <summary>
        ''' Hidden from designer serialization, so the designer never writes these values into form
        ''' code.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OriginalColor As Color = Color.Empty

        <System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property timeValue As Integer = 0
    End Class


    Private Sub WeekViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeekViewToolStripMenuItem.Click
        WeekView.Show()
    End Sub

    ''' <summary>
    ''' Order matters: the grid is saved under previousDate before the new date is loaded, and
    ''' previousDate is updated last, so the next change saves under the right date.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        SaveTextBoxData(previousDate)
        populateData(DateTimePicker1.Value)
        previousDate = DateTimePicker1.Value
    End Sub

    Private Sub ManageItemsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageItemsToolStripMenuItem.Click
        ManageItems.Show()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        loadItems()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Settings.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Only moves the picker; ValueChanged does the save and the reload.
        DateTimePicker1.Value = DateTimePicker1.Value.AddDays(-1)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DateTimePicker1.Value = DateTimePicker1.Value.AddDays(1)
    End Sub

    ''' <summary>
    ''' Plays the configured sound whenever the window becomes visible, such as when the hourly
    ''' timer shows it; SoundPlayer.Play plays asynchronously.
    ''' </summary>
    Private Sub Form1_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            If audioFile <> Nothing And IO.File.Exists(audioFile) Then
                Dim notificationSound As New SoundPlayer(audioFile)
                notificationSound.Play()
            End If
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Dim answer As MsgBoxResult
        answer = MsgBox("Are you sure you want to exit TimeTracker Lite?", MsgBoxStyle.YesNoCancel, "Exit TimeTracker Lite?")
        ' End stops the program at once, without the FormClosing handler, so only slot data
        ' already written by SaveTextBoxData remains.
        If answer = vbYes Then
            End
        End If
    End Sub

    ''' <summary>
    ''' Setting the picker to now raises ValueChanged, which saves the shown date and loads today.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        DateTimePicker1.Value = Now()
    End Sub

End Class
