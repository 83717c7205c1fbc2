''' <summary>
''' Test classes for the start form's two layouts, database creation, the Link Type form and the
''' first alert, each inheriting FormTest so that it runs in a fresh empty folder with no
''' YTLinks.db. Most tests begin with StartWithNewDb, which clicks through frmMakeDB and returns the
''' full frmStart. From there they press buttons, seed or read rows through Execute and Rows, and
''' catch alert messages with Alerts.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartShowsCreateDbWithoutTheFileAndTheFullLayoutWithIt()
        Dim small = Start()
        ' With no YTLinks.db in the working folder, only the create button shows, on a 265-wide
        ' form.
        Assert.True(small.btnCreateDB.Visible)
        Assert.False(small.cbType.Visible)
        Assert.Equal(265, small.Width)

        ' After the database is created, the full layout is 700 wide with the type list, the link
        ' buttons and the image.
        Dim full = StartWithNewDb()
        Assert.False(full.btnCreateDB.Visible)
        Assert.True(full.cbType.Visible)
        Assert.True(full.btnVLink.Visible)
        Assert.NotNull(full.pbYouTube.Image)
        Assert.Equal(700, full.Width)
    End Sub
End Class

Public Class MakeDbTests
    Inherits FormTest

    <Fact>
    Public Sub CreateMakesBothTablesAndCreateAgainKeepsTheirRows()
        StartWithNewDb()
        ' LIKE '%Table' keeps just the two tables out of sqlite_master, and ORDER BY fixes their
        ' order.
        Assert.Equal({"LinkTable", "TypeTable"}, Rows("SELECT name FROM sqlite_master WHERE name LIKE '%Table' ORDER BY name"))

        Execute("INSERT INTO TypeTable (tlType) VALUES ('Music')")
        ' Pressing create again on the existing file must leave Music in TypeTable.
        Global.BestLinks.My.MyProject.Forms.frmMakeDB.Show()
        Open(Of BestLinks.frmMakeDB)().btnCreate.PerformClick()
        Assert.Equal({"Music"}, Rows("SELECT tlType FROM TypeTable"))
    End Sub
End Class

Public Class LinkTypeTests
    Inherits FormTest

    Private Function OpenLinkType() As BestLinks.frmLinkType
        ' btnMLT on the full frmStart opens frmLinkType.
        StartWithNewDb().btnMLT.PerformClick()
        Return Open(Of BestLinks.frmLinkType)()
    End Function

    <Fact>
    Public Sub AddedTypesShowInTheStartList()
        Dim types = OpenLinkType()
        For Each t In {"Music", "News"}
            types.tbType.Text = t
            types.btnAdd.PerformClick()
        Next
        ' Both types are listed in the order they were added, on this form and on frmStart after
        ' Back.
        Assert.Equal({"Music", "News"}, types.lbType.Items.Cast(Of String)())
        types.btnBack.PerformClick()
        Assert.Equal({"Music", "News"}, Open(Of BestLinks.frmStart)().cbType.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AnEmptyTypeGetsAnAlertAndNoRow()
        Dim types = OpenLinkType()
        ' Two spaces trim to empty, so this gives alert 20 and no row.
        types.tbType.Text = "  "
        Assert.Equal({"Type the new Link Type"}, Alerts(Sub() types.btnAdd.PerformClick()))
        Assert.Empty(Rows("SELECT * FROM TypeTable"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheChosenType()
        Dim start = StartWithNewDb()
        Execute("INSERT INTO TypeTable (tlType) VALUES ('Music'), ('News')")
        start.btnMLT.PerformClick()
        Dim types = Open(Of BestLinks.frmLinkType)()
        ' SelectedItem is set by value, picking the Music entry.
        types.lbType.SelectedItem = "Music"
        types.btnDelete.PerformClick()
        Assert.Equal({"News"}, Rows("SELECT tlType FROM TypeTable"))
        Assert.Equal({"News"}, types.lbType.Items.Cast(Of String)())
    End Sub
End Class

Public Class AlertTests
    Inherits FormTest

    <Fact>
    Public Sub ViewWithNoTypePickedShowsAlertOne()
        Dim start = StartWithNewDb()
        ' Typing Music with no list item picked counts as no type chosen, so View gives alert 1
        ' and frmStart stays visible.
        start.cbType.Text = "Music"
        Assert.Equal({"Select a Site Type from the list"}, Alerts(Sub() start.btnVLink.PerformClick()))
        Assert.True(start.Visible)
    End Sub
End Class
