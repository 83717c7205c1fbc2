''' <summary>
''' Lists the stored links of one site type from the SQLite LinkTable in a four-column grid and acts
''' on a clicked row according to the global mode gvTxType. On load the grid is styled and then
''' filled by ViewSearches, which orders rows by last-visit date, and the two sort buttons alternate
''' the direction of the name or date ordering. In view mode a click records today's date in both
''' the database and the grid, then opens the URL in an external browser. In delete or update mode
''' the row's values are copied into globals for frmADE before this form closes. siteID and selRow
''' carry the clicked row from the click handler into UpdateSiteData.
''' </summary>
Public Class frmLinkView
    Dim webPAGE As String
    Dim siteID As Integer
    Dim selRow As Integer

    ''' <summary>
    ''' Each flag records which direction the next click of its button uses: while False, the name
    ''' button sorts ascending and the date button sorts descending.
    ''' </summary>
    Dim sortSN As Boolean = False
    Dim sortLV As Boolean = False

    Private Sub frmLinkView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' gvTxType sets both this hint and what a row click does in dgvLinks_CellClick; any other
        ' value leaves the hint text unchanged.
        If gvTxType = "Delete" Or gvTxType = "Update" Then
            lblInfo.ForeColor = Color.DarkViolet
            lblInfo.Text = "To Delete or Edit Site Info Click on Site Name or Site URL "
        ElseIf gvTxType = "View" Then
            lblInfo.Text = "Click on Site Name or Site URL to Open YouTube Site"
        End If
        ' Styling must run first because it creates the four columns that ViewSearches adds rows
        ' into.
        StyleDGV()
        ViewSearches()
    End Sub
    Private Sub btnSortSN_Click(sender As Object, e As EventArgs) Handles btnSortSN.Click
        If sortSN = False Then
            btnSortSN.Text = "Sort Descending"
            ' Column 1 is Site Name; after sorting, the selection moves to the first row's ID cell
            ' and the button label changes to describe the next click.
            dgvLinks.Sort(dgvLinks.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            dgvLinks.Rows(0).Cells(0).Selected = True
            sortSN = True
        ElseIf sortSN = True Then
            btnSortSN.Text = "Sort Ascending"
            dgvLinks.Sort(dgvLinks.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            dgvLinks.Rows(0).Cells(0).Selected = True
            sortSN = False
        End If

    End Sub
    Private Sub btnSortLV_Click(sender As Object, e As EventArgs) Handles btnSortLV.Click
        If sortLV = False Then
            btnSortLV.Text = "Sort Later"
            ' Column 3 holds Date values, so this orders by actual date rather than by the text of
            ' the date.
            dgvLinks.Sort(dgvLinks.Columns(3), System.ComponentModel.ListSortDirection.Descending)
            dgvLinks.Rows(0).Cells(0).Selected = True
            sortLV = True
        ElseIf sortLV = True Then
            btnSortLV.Text = "Sort Recent"
            dgvLinks.Sort(dgvLinks.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
            dgvLinks.Rows(0).Cells(0).Selected = True
            sortLV = False
        End If

    End Sub
    Private Sub StyleDGV()
        dgvLinks.DefaultCellStyle.Font = New Font("Times New Roman", 13, FontStyle.Bold)

        ' Setting ColumnCount creates four unbound columns, which are then sized, named and typed
        ' by index.
        dgvLinks.ColumnCount = 4
        dgvLinks.Columns(0).Width = 60
        dgvLinks.Columns(1).Width = 325
        dgvLinks.Columns(2).Width = 860
        dgvLinks.Columns(3).Width = 154

        dgvLinks.ColumnHeadersHeight = 10
        dgvLinks.ColumnHeadersDefaultCellStyle.Font =
            New Font("Sans Serif", 12, FontStyle.Bold)
        dgvLinks.ColumnHeadersDefaultCellStyle.ForeColor = Color.Blue
        dgvLinks.DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

        dgvLinks.Columns(0).Name = "LID"
        dgvLinks.Columns(1).Name = "Site Name"
        dgvLinks.Columns(2).Name = "Site URL"
        dgvLinks.Columns(3).Name = "Last Visit"
        ' Last Visit holds dates, so its sorts go by date; they are shown as the database keeps them.
        dgvLinks.Columns(3).CellTemplate.ValueType = GetType(Date)
        dgvLinks.Columns(3).DefaultCellStyle.Format = "M-d-yyyy"

        ' Header sorting is switched off so order changes only through the buttons and code; a
        ' header click instead reaches the RowIndex -1 branch of the click handler.
        dgvLinks.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvLinks.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvLinks.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        dgvLinks.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
    End Sub
    Public Sub UpdateSiteData()
        ' Today's date is stored as M-d-yyyy text in the database, while the grid cell receives
        ' the Date value itself.
        Dim newDate As Date = Date.Today
        Using conn = New SQLite.SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            Using cmd = New SQLite.SQLiteCommand("UPDATE LinkTable SET ytLastVisit = @ytLastVisit WHERE LID = @LID", conn)
                conn.Open()
                cmd.Parameters.Add("@ytLastVisit", DbType.String).Value = newDate.ToString("M-d-yyyy")
                ' siteID comes from the clicked row's LID cell, so only that one record is
                ' changed.
                cmd.Parameters.Add("@LID", DbType.Int32).Value = siteID
                cmd.ExecuteNonQuery()

                dgvLinks.Rows(selRow).Cells(3).Value = newDate
                ' Sorting ascending by date moves the just-visited row, now holding the latest
                ' date, toward the end among any rows visited today.
                dgvLinks.Sort(dgvLinks.Columns(3), System.ComponentModel.ListSortDirection.Ascending)

                Dim x As Integer
                ' The selection then moves one row below the clicked position, or stays on row 0
                ' when the first row was clicked; a click on row 5 leaves row 6 selected.
                If selRow = 0 Then
                    x = 0
                Else
                    x = 1
                End If

                dgvLinks.Rows(selRow + x).Cells(0).Selected = True
            End Using
        End Using
    End Sub
    Private Sub dgvLinks_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvLinks.CellClick
        ' selRow is stored before any check so UpdateSiteData knows which grid row to refresh.
        selRow = e.RowIndex
        ' RowIndex -1 means a column header was clicked, so alert type 4 is shown instead of
        ' acting on a row.
        If e.RowIndex = -1 Then
            gvalertType = "4"
            frmAlert.ShowDialog()
        Else
            Dim row As DataGridViewRow = dgvLinks.Rows(e.RowIndex)
            ' An empty URL cell raises alert type 5 and nothing is opened.
            If row.Cells(2).Value Is Nothing Then
                gvalertType = "5"
                frmAlert.ShowDialog()
            Else
                If gvTxType = "View" Then
                    webPAGE = row.Cells(2).Value.ToString
                    ' The database is updated before the browser process starts, so the visit is
                    ' recorded even if launching then throws.
                    siteID = row.Cells(0).Value
                    UpdateSiteData()
                    Process.Start("firefox.exe", webPAGE)
                ElseIf gvTxType = "Delete" Or gvTxType = "Update" Then
                    ' The row's ID, name and URL reach frmADE through globals because this form
                    ' closes right after showing it.
                    gvID = row.Cells(0).Value
                    gvSiteName = row.Cells(1).Value.ToString
                    gvSiteURL = row.Cells(2).Value.ToString

                    frmADE.Show()
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub ViewSearches()

        Using conn = New SQLite.SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            'define new instance of SQLite command tied to conn
            Using cmd = New SQLite.SQLiteCommand("", conn)
                ' Only links whose ytSiteType equals the global gvSLT are listed.
                cmd.CommandText = "SELECT * FROM LinkTable WHERE ytSiteType = @site"
                cmd.Parameters.Add("@site", DbType.String).Value = gvSLT

                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        Dim lid = CInt(rdr("LID"))
                        Dim sname = rdr("ytChannelName").ToString
                        Dim surl = rdr("ytLinkAddress").ToString
                        ' ytLastVisit is stored as text; CDate turns it into a Date so the grid
                        ' sorts it chronologically.
                        Dim svisit As Date = CDate(rdr("ytLastVisit"))
                        Dim stype As String = rdr("ytSiteType").ToString
                        dgvLinks.Rows.Add(lid, sname, surl, svisit)

                        ' The label is overwritten on every row; since each row matched gvSLT, it
                        ' ends showing that type.
                        lblLinkType.Text = stype
                    End While
                    ' Rows are ordered oldest visit first, then the first row is selected.
                    dgvLinks.Sort(dgvLinks.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
                    dgvLinks.Rows(0).Cells(0).Selected = True
                End Using

                ' DisplayedRowCount(False) counts only fully visible rows; fewer than 14 means the
                ' list fits on one page, so the paging button is hidden.
                Dim dRowCount As Integer = dgvLinks.DisplayedRowCount(False)
                If dRowCount < 14 Then
                    btnScroll.Visible = False
                End If
            End Using
        End Using

    End Sub

    Private Sub btnScroll_Click(sender As Object, e As EventArgs) Handles btnScroll.Click
        Dim dgvRowCount As Integer = dgvLinks.DisplayedRowCount(False)
        ' An empty current cell sends the view and the selection back to row 0.
        If dgvLinks.CurrentCell.Value Is Nothing Then
            dgvLinks.FirstDisplayedScrollingRowIndex = 0
            dgvLinks.Rows(0).Cells(0).Selected = True
        Else
            ' Paging happens only while rows remain below the visible block.
            If dgvLinks.FirstDisplayedScrollingRowIndex + dgvRowCount < dgvLinks.Rows.Count Then
                With dgvLinks
                    ' Each click advances 14 rows, then selects the last row of the new page; from
                    ' top row 0 the view moves to row 14 and row 27 is selected if it exists.
                    .FirstDisplayedScrollingRowIndex += 14
                    Dim x As Integer = .FirstDisplayedScrollingRowIndex + 13
                    If dgvLinks.Rows.Count > x Then
                        .Rows(x).Cells(0).Selected = True
                    End If
                End With

            End If
        End If
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Clearing gvTxType resets the mode before returning to frmStart.
        gvTxType = ""
        frmStart.Show()
        Me.Close()
    End Sub
End Class
