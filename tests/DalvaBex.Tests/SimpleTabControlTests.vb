Imports Boot.UI

Public Class SimpleTabControlTests
    ' Built as MainForm.Designer.vb builds sTab: Fade, SelectedIndex set before the pages are added.
    <Fact>
    Public Sub SelectedIndexShowsPageAndRaisesItsActivatedTab()
        Dim sTab As New SimpleTabControl
        Dim stDay As New SimpleTabPage With {.Name = "stDay", .Text = "Day", .ImageIndex = 0}
        Dim stWeek As New SimpleTabPage With {.Name = "stWeek", .Text = "Week", .ImageIndex = 1}
        Dim stMonth As New SimpleTabPage With {.Name = "stMonth", .Text = "Month", .ImageIndex = 2}
        ' The handler is attached to stMonth only, so the list records nothing while index 0 is
        ' selected during setup; the later assertion expects exactly one entry, the month page
        ' itself, raised by the switch to index 2.
        Dim activated As New List(Of Object)
        AddHandler stMonth.ActivatedTab, Sub(sender As Object, e As EventArgs) activated.Add(sender)

        ' SelectedIndex is set to 0 inside BeginInit/EndInit while there are still no pages, and
        ' CreateControl comes after EndInit; the first assertion checks that this early index
        ' still resolves to stDay once the three pages are added.
        CType(sTab, System.ComponentModel.ISupportInitialize).BeginInit()
        sTab.AnimationMode = AnimationMode.Fade
        sTab.SelectedIndex = 0
        sTab.Size = New System.Drawing.Size(600, 300)
        sTab.Tabs.AddRange(New SimpleTabPage() {stDay, stWeek, stMonth})
        CType(sTab, System.ComponentModel.ISupportInitialize).EndInit()
        sTab.CreateControl()

        Assert.Same(stDay, sTab.SelectedItem)
        sTab.SelectedIndex = 2

        Assert.Same(stMonth, sTab.SelectedItem)
        Assert.Equal(2, stMonth.Index)
        Assert.True(stMonth.Visible)
        Assert.False(stDay.Visible)
        Assert.Equal(New Object() {stMonth}, activated.ToArray())
        ' A taller tab row moves the pages' panel down: 5 upper space + 30 + 1.
        sTab.TabHeight = 30
        Assert.Equal(36, stMonth.Parent.Top)
        ' Clearing SelectedItem with Nothing is expected to leave no page selected and to hide the
        ' page that was shown.
        sTab.SelectedItem = Nothing
        Assert.Null(sTab.SelectedItem)
        Assert.False(stMonth.Visible)
        sTab.Dispose()
    End Sub
End Class
