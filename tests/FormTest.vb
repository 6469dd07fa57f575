Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets its own data folder and starts Form1 as the program does: its default
''' instance, shown. It is then driven through its controls, the real pointer (xdotool) and the
''' handlers the program registers.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly dataFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly workingDirectory As String = dataFolder & "/TimeTracker Lite/"
    Protected ReadOnly today As String = Now.ToString("yyyyMMdd")
    Protected Const allDays As String = "monday,tuesday,wednesday,thursday,friday,saturday,sunday"

    Sub New()
        Directory.CreateDirectory(workingDirectory)
        Environment.SetEnvironmentVariable("appdata", dataFolder)
    End Sub

    Protected Sub WriteSettings(workingDays As String, Optional workDayStart As String = "09:00", Optional workDayEnd As String = "17:00", Optional itemsLayout As String = "Detailed")
        File.WriteAllLines(workingDirectory & "Settings.txt", {"Working Days: " & workingDays, "Work Day Start: " & workDayStart, "Work Day End: " & workDayEnd, "Audio File: ", "Items Layout: " & itemsLayout, "Label Font Size: 7", "Time Slot Font Size: 8"})
    End Sub

    Protected Sub WriteItems(ParamArray items As String())
        File.WriteAllLines(workingDirectory & "MyItems.txt", {"Type,Code,Title,Details"}.Concat(items))
    End Sub

    Protected Sub WriteTime(ParamArray bookings As String())
        File.WriteAllLines(workingDirectory & "MyTime.txt", bookings)
    End Sub

    Protected Function TimeLines() As String()
        Return File.ReadAllLines(workingDirectory & "MyTime.txt")
    End Function

    Protected Function Start() As Form1
        Dim form As Form1 = Program.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Protected Function Slot(form As Form1, label As String) As Form1.CustomTextBox
        Return form.TableLayoutPanel1.Controls.Cast(Of Control)().First(Function(panel) panel.Controls(0).Text = label).Controls.OfType(Of Form1.CustomTextBox)().First()
    End Function

    ''' <summary>
    ''' Presses the left button at one control point, drags to the middle of the target and
    ''' releases it there, pumping messages while xdotool moves the pointer.
    ''' </summary>
    Protected Sub Drag(source As Control, sourcePoint As Point, target As Control)
        Dim start As Point = source.PointToScreen(sourcePoint)
        Dim finish As Point = target.PointToScreen(New Point(target.Width \ 2, target.Height \ 2))
        Dim pointer As Process = Process.Start("xdotool", $"mousemove {start.X} {start.Y} mousedown 1 sleep 0.3 mousemove {start.X + 15} {start.Y + 15} sleep 0.3 mousemove {finish.X - 5} {finish.Y} sleep 0.3 mousemove {finish.X} {finish.Y} sleep 0.5 mouseup 1")
        Do Until pointer.HasExited
            Application.DoEvents()
        Loop
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the action once the dialog is up; a modal dialog's message loop runs the timer.
    ''' </summary>
    Protected Sub WhenShown(dialog As Form, action As Action)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   If dialog.Visible Then
                                       timer.Stop()
                                       action()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Raises an event of a control or component through its protected On... method.
    ''' </summary>
    Protected Sub Raise(target As Object, method As String, args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Forms.Form1 = Nothing
        Program.Forms.Settings = Nothing
        Program.Forms.ManageItems = Nothing
        Program.Forms.WeekView = Nothing
        Directory.Delete(dataFolder, True)
    End Sub
End Class
