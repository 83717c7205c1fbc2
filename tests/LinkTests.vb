Imports System.Reflection

''' <summary>
''' Drives adding, viewing, sorting, editing and deleting links through the forms, then checks the
''' rows in LinkTable.
''' </summary>
Public Class LinkTests
    Inherits FormTest

    ''' <summary>
    ''' A new database with the type Music and these links of it, each "name|url|last visit", then
    ''' frmStart with Music picked from its list.
    ''' </summary>
    Private Function StartWithLinks(ParamArray links As String()) As BestLinks.frmStart
        ' Closing this frmStart makes Start below show a new default instance that loads after
        ' Music is inserted, so Music is in its list.
        StartWithNewDb().Close()
        Execute("INSERT INTO TypeTable (tlType) VALUES ('Music')")
        For Each link In links
            Execute("INSERT INTO LinkTable (ytChannelName, ytLinkAddress, ytLastVisit, ytSiteType) VALUES (?, ?, ?, 'Music')", link.Split("|"c))
        Next
        Dim form = Start()
        form.cbType.SelectedIndex = 0
        Return form
    End Function

    Private Function OpenView(button As Button) As BestLinks.frmLinkView
        button.PerformClick()
        Return Open(Of BestLinks.frmLinkView)()
    End Function

    ''' <summary>
    ''' What a mouse click on that cell of the link grid raises; row -1 is the column header.
    ''' </summary>
    Private Sub ClickCell(view As BestLinks.frmLinkView, column As Integer, row As Integer)
        ' The private handler is invoked through reflection with the grid as sender, because the
        ' test cannot make a real mouse click.
        GetType(BestLinks.frmLinkView).GetMethod("dgvLinks_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, {view.dgvLinks, New DataGridViewCellEventArgs(column, row)})
    End Sub

    Private Function GridColumn(view As BestLinks.frmLinkView, column As Integer) As String()
        ' The empty new-row placeholder is skipped, and FormattedValue gives each cell's text as
        ' it is shown.
        Return view.dgvLinks.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(column).FormattedValue.ToString).ToArray()
    End Function

    ''' <summary>
    ''' Dates are written without leading zeros, e.g. 1-5-2026, matching the stored ytLastVisit
    ''' values.
    ''' </summary>
    Private ReadOnly today As String = Date.Today.ToString("M-d-yyyy")

    <Fact>
    Public Sub AddSavesTheLinkWithTodaysDate()
        StartWithLinks().btnALink.PerformClick()
        Dim ade = Open(Of BestLinks.frmADE)()
        ade.cbType.SelectedIndex = 0
        ade.tbSiteName.Text = "Radio"
        ade.tbUrl.Text = "https://example.org/radio"
        ade.btnAdd.PerformClick()
        Assert.Equal({"Radio|https://example.org/radio|" & today & "|Music"}, Rows("SELECT ytChannelName, ytLinkAddress, ytLastVisit, ytSiteType FROM LinkTable"))
        Assert.True(Open(Of BestLinks.frmStart)().cbType.Visible)
    End Sub

    <Fact>
    Public Sub AddChecksTypeNameUrlAndLengthInTurn()
        StartWithLinks().btnALink.PerformClick()
        Dim ade = Open(Of BestLinks.frmADE)()
        ade.cbType.Text = "Sports"
        ' Each click is expected to give exactly one alert, so the checks run in turn: the typed
        ' "Sports" is not in the list, then the name is empty, then the URL.
        Assert.Equal({"The Site Type is not one in the list"}, Alerts(Sub() ade.btnAdd.PerformClick()))
        ade.cbType.SelectedIndex = 0
        Assert.Equal({"Enter the Site Name"}, Alerts(Sub() ade.btnAdd.PerformClick()))
        ade.tbSiteName.Text = "Radio"
        Assert.Equal({"Enter the Site URL"}, Alerts(Sub() ade.btnAdd.PerformClick()))
        ade.tbUrl.Text = "https://a.org/"
        Assert.Equal({"The URL is not a valid address"}, Alerts(Sub() ade.btnAdd.PerformClick()))
        Assert.Empty(Rows("SELECT * FROM LinkTable"))
    End Sub

    <Fact>
    Public Sub ClickingALinkRecordsTheVisitAndOpensItInTheBrowser()
        Dim view = OpenView(StartWithLinks("Radio|https://example.org/radio|1-5-2026").btnVLink)
        ClickCell(view, 1, 0)
        Assert.Equal({today}, Rows("SELECT ytLastVisit FROM LinkTable"))
        Assert.Equal({today}, GridColumn(view, 3))
        ' The browser stub writes to this file apart from the click, so the test polls up to 100
        ' times 50 ms (5 seconds) until the file holds a full line.
        Dim opened As String = "firefox-stub.txt"
        For i = 1 To 100
            If File.Exists(opened) AndAlso File.ReadAllText(opened).Contains(vbLf) Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Assert.Equal({"https://example.org/radio"}, File.ReadAllLines(opened))
    End Sub

    <Fact>
    Public Sub LinksListAndSortByLastVisitInDateOrder()
        Dim view = OpenView(StartWithLinks("Sept|https://example.org/sept|9-1-2026",
                                           "Dec15|https://example.org/dec15|12-15-2026",
                                           "Dec2|https://example.org/dec2|12-2-2026").btnVLink)
        ' The links were inserted as Sept, Dec15, Dec2, and a text sort would give 12-15, 12-2,
        ' 9-1, so this order shows real date ordering.
        Assert.Equal({"Sept", "Dec2", "Dec15"}, GridColumn(view, 1))
        Assert.Equal({"9-1-2026", "12-2-2026", "12-15-2026"}, GridColumn(view, 3))
        view.btnSortLV.PerformClick()
        ' The first press puts the newest first, and the second restores oldest first.
        Assert.Equal({"Dec15", "Dec2", "Sept"}, GridColumn(view, 1))
        view.btnSortLV.PerformClick()
        Assert.Equal({"Sept", "Dec2", "Dec15"}, GridColumn(view, 1))
    End Sub

    <Fact>
    Public Sub EditWritesTheNewValuesToThatLinkOnly()
        Dim view = OpenView(StartWithLinks("Radio|https://example.org/radio|1-5-2026", "Talk|https://example.org/talk|2-5-2026").btnELink)
        ' Row 1 is Talk, the second link inserted.
        ClickCell(view, 1, 1)
        Dim ade = Open(Of BestLinks.frmADE)()
        Assert.Equal("Talk", ade.tbSiteName.Text)
        ade.tbSiteName.Text = "Talk Two"
        ade.tbUrl.Text = "https://example.org/talk2"
        ade.btnUpdate.PerformClick()
        ' Only Talk changes, and its last visit also becomes today, while Radio keeps 1-5-2026.
        Assert.Equal({"Radio|https://example.org/radio|1-5-2026", "Talk Two|https://example.org/talk2|" & today},
                     Rows("SELECT ytChannelName, ytLinkAddress, ytLastVisit FROM LinkTable ORDER BY LID"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesThatLinkOnly()
        Dim view = OpenView(StartWithLinks("Radio|https://example.org/radio|1-5-2026", "Talk|https://example.org/talk|2-5-2026").btnDLink)
        ' Column 2 is the URL cell, which picks the Radio row just as a name cell would.
        ClickCell(view, 2, 0)
        Open(Of BestLinks.frmADE)().btnDelete.PerformClick()
        Assert.Equal({"Talk"}, Rows("SELECT ytChannelName FROM LinkTable"))
    End Sub

    <Fact>
    Public Sub ClicksOffALinkGetAlertsAndBackWritesNothing()
        Dim view = OpenView(StartWithLinks("Radio|https://example.org/radio|1-5-2026").btnVLink)
        ' Row -1 gives alert 4, and row 1, past the only link, gives alert 5.
        Assert.Equal({"Click on a Site Name or Site URL, not on the column header"}, Alerts(Sub() ClickCell(view, 1, -1)))
        Assert.Equal({"This row holds no link"}, Alerts(Sub() ClickCell(view, 1, 1)))
        view.btnBack.PerformClick()
        ' Neither alert case recorded a visit or opened the browser stub.
        Assert.Equal({"1-5-2026"}, Rows("SELECT ytLastVisit FROM LinkTable"))
        Assert.False(File.Exists("firefox-stub.txt"))
    End Sub
End Class
