''' <summary>
''' Job 13: the item editor reads and writes MyItems.txt, and Form1 shows its items after Refresh.
''' </summary>
Public Class ManageItemsTests
    Inherits FormTest

    <Fact>
    Sub SavedItemsShowAfterRefreshWithTheirTimeValues()
        WriteSettings(allDays)
        WriteItems("Project,P1,Website#/# redesign,Front page,False", "Project,P2,Old,Gone,False")
        Dim form As Form1 = Start()
        form.ManageItemsToolStripMenuItem.PerformClick()
        Dim editor As TimeTrackerLite.ManageItems = Program.Forms.ManageItems
        Assert.Equal({"Project", "P1", "Website, redesign", "Front page", False}, editor.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))

        editor.DataGridView1.Rows.RemoveAt(1)
        editor.DataGridView1.Rows(0).Cells(3).Value = "Header, footer"
        editor.DataGridView1.Rows.Add("Note", "N1", "Reminder", "Just a note", True)
        editor.Button1.PerformClick()

        Assert.Equal({"Type,Code,Title,Details", "Project,P1,Website#/# redesign,Header#/# footer,False", "Note,N1,Reminder,Just a note,True"}, File.ReadAllLines(workingDirectory & "MyItems.txt"))
        Assert.False(editor.Visible)
        form.RefreshToolStripMenuItem.PerformClick()
        Assert.Equal({"Project", "Note"}, form.ListView1.Groups.Cast(Of ListViewGroup)().Select(Function(g) g.Header))
        Assert.Equal({"Website, redesign", "Header, footer", "P1", "15"}, form.ListView1.Groups(0).Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
        Assert.Equal("0", form.ListView1.Groups(1).Items(0).SubItems(3).Text)
    End Sub
End Class
