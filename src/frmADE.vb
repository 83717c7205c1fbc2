' Adds, updates or deletes one row of LinkTable in the SQLite file named by gv_dbName. On load it
' fills the type combo from TypeTable. If gvTxType is "Delete" or "Update", it also prefills the
' fields from the gv globals and swaps the Add button for the matching action button. Add and
' Update run the same chain of checks; each failure sets gvalertType, shows frmAlert modally and
' returns, so the save runs only when every check passes. Cancel and each completed action clear
' gvTxType, show frmStart and close this form.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Public Class frmADE
    Public connStr As String = "Data Source={0};Version=3;"
    Public conn As SQLiteConnection
    ''' <summary>
    ''' Holds the combo text as of the last SelectedIndexChanged event; the validators test this
    ''' value, not cbType.Text.
    ''' </summary>
    Public strType As String
    ''' <summary>
    ''' Set to today just before an insert or update and stored as the row's last-visit text.
    ''' </summary>
    Private dateToday As Date

    Private Sub frmADE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Runs before the prefill so the combo already holds its items when gvSLT is placed in it.
        Call FillComboBox()

        ' Both modes prefill the same three fields; only the button that is shown differs, and Add
        ' is hidden in both.
        If gvTxType = "Delete" Then

            tbSiteName.Text = gvSiteName
            tbUrl.Text = gvSiteURL
            cbType.Text = gvSLT
            btnDelete.Visible = True
            btnAdd.Visible = False
        End If

        If gvTxType = "Update" Then

            tbSiteName.Text = gvSiteName
            tbUrl.Text = gvSiteURL
            cbType.Text = gvSLT
            btnUpdate.Visible = True
            btnAdd.Visible = False

        End If
    End Sub

    Private Sub btnMin_Click(sender As Object, e As EventArgs) Handles btnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' This is the only assignment to strType, so the empty-type check on save depends on a
    ''' selection event having fired.
    ''' </summary>
    Private Sub cbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbType.SelectedIndexChanged
        strType = cbType.Text
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        ' The typed text must equal a loaded TypeTable entry exactly, case included; otherwise
        ' alert 15 is shown and the list is reopened for a choice.
        If cbType.Items.Contains(cbType.Text) Then
        Else
            gvalertType = "15"
            frmAlert.ShowDialog()
            cbType.Text = ""
            cbType.DroppedDown = True
            cbType.Focus()
            Exit Sub
        End If

        ' Only an empty box is rejected; a name made of spaces passes and is stored as an empty
        ' string after Trim.
        If tbSiteName.Text = "" Then
            gvalertType = "2"
            frmAlert.ShowDialog()
            tbSiteName.Focus()
            Exit Sub
        End If

        ' A String that is Nothing compares equal to "" in VB, so this also stops a save when no
        ' item was ever chosen.
        If strType = "" Then
            gvalertType = "1"
            frmAlert.ShowDialog()
            cbType.Text = ""
            cbType.DroppedDown = True
            cbType.Focus()
            Exit Sub
        End If

        If tbUrl.Text = "" Then
            gvalertType = "3"
            frmAlert.ShowDialog()
            tbUrl.Focus()
            Exit Sub
        End If

        Dim strValue As String = "(?:https://\b|\.exe\b|\.com\b|\.org\b)"

        Dim matches As MatchCollection

        matches = Regex.Matches(tbUrl.Text, strValue)

        If matches.Count < 1 Then
            gvalertType = "9"
            frmAlert.ShowDialog()
            tbUrl.Focus()
            Exit Sub
        End If

        Dim intchar As Integer = tbUrl.Text.Length

        If intchar < 19 Then
            gvalertType = "9"
            frmAlert.ShowDialog()
            tbUrl.Focus()
            Exit Sub

        End If

        Call InsertSiteData()

    End Sub

    ''' <summary>
    ''' Inserts the trimmed field values as a new row, with the date formatted M-d-yyyy so a
    ''' single-digit month or day has no leading zero. Only errors raised inside the Try are caught;
    ''' they show a message and exit before the navigation below, leaving this form open.
    ''' </summary>
    Private Sub InsertSiteData()

        dateToday = Date.Today

        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using cmd As SQLiteCommand = New SQLiteCommand()

                cmd.Connection = conn
                Try
                    cmd.CommandText = "INSERT INTO LinkTable (ytChannelName,ytLinkAddress,ytLastVisit,ytSiteType) VALUES (@ytChannelName,@ytLinkAddress,@ytLastVisit,@ytSiteType)"
                    cmd.Parameters.Add("@ytChannelName", DbType.String).Value = tbSiteName.Text.Trim()
                    cmd.Parameters.Add("@ytLinkAddress", DbType.String).Value = tbUrl.Text.Trim()
                    cmd.Parameters.Add("@ytLastVisit", DbType.String).Value = dateToday.ToString("M-d-yyyy")
                    cmd.Parameters.Add("@ytSiteType", DbType.String).Value = cbType.Text.Trim()
                    cmd.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Insert Failed")
                    Exit Sub
                End Try

            End Using
        End Using

        ' Clearing the action means the next load of this form takes neither the Delete nor the
        ' Update branch.
        gvTxType = ""
        frmStart.Show()
        Me.Close()

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Call DeleteSiteData()
    End Sub

    ''' <summary>
    ''' Removes the row whose LID equals gvID, which the caller must have set before opening the
    ''' form; the integer is joined directly into the SQL text.
    ''' </summary>
    Private Sub DeleteSiteData()

        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()

            Using cmd As SQLiteCommand = New SQLiteCommand()
                cmd.Connection = conn
                cmd.CommandText = "DELETE FROM LinkTable WHERE LID =" & gvID
                cmd.ExecuteNonQuery()
            End Using
        End Using

        gvTxType = ""
        frmStart.Show()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Applies the same checks as btnAdd_Click, in the same order and with the same alert codes,
    ''' then hands off to UpdateSiteData.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        If cbType.Items.Contains(cbType.Text) Then
        Else
            gvalertType = "15"
            frmAlert.ShowDialog()
            cbType.Text = ""
            cbType.DroppedDown = True
            cbType.Focus()
            Exit Sub
        End If

        If tbSiteName.Text = "" Then
            gvalertType = "2"
            frmAlert.ShowDialog()
            tbSiteName.Focus()
            Exit Sub
        End If

        If strType = "" Then
            gvalertType = "1"
            frmAlert.ShowDialog()
            cbType.Text = ""
            cbType.DroppedDown = True
            cbType.Focus()
            Exit Sub
        End If

        If tbUrl.Text = "" Then
            gvalertType = "3"
            frmAlert.ShowDialog()
            tbUrl.Focus()
            Exit Sub
        End If

        Dim strValue As String = "(?:https://\b|\.exe\b|\.com\b|\.org\b)"

        Dim matches As MatchCollection

        matches = Regex.Matches(tbUrl.Text, strValue)

        If matches.Count < 1 Then
            gvalertType = "9"
            frmAlert.ShowDialog()
            tbUrl.Focus()
            Exit Sub
        End If

        Dim intchar As Integer = tbUrl.Text.Length

        If intchar < 19 Then
            gvalertType = "9"
            frmAlert.ShowDialog()
            tbUrl.Focus()
            Exit Sub

        End If

        Call UpdateSiteData()

    End Sub

    ''' <summary>
    ''' Overwrites all four columns of the row whose LID equals gvID and refreshes its last-visit
    ''' text to today. Opening the connection after the command is built is fine, because nothing is
    ''' sent until ExecuteNonQuery.
    ''' </summary>
    Public Sub UpdateSiteData()

        dateToday = Date.Today

        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))

            Using cmd As SQLiteCommand = New SQLiteCommand("UPDATE LinkTable SET ytChannelName = @ytChannelName, ytLinkAddress = @ytLinkAddress ,ytLastVisit = @ytLastVisit,ytSiteType = @ytSiteType WHERE LID =" & gvID, conn)
                conn.Open()

                cmd.Parameters.Add("@ytChannelName", DbType.String).Value = tbSiteName.Text.Trim()
                cmd.Parameters.Add("@ytLinkAddress", DbType.String).Value = tbUrl.Text.Trim()
                cmd.Parameters.Add("@ytLastVisit", DbType.String).Value = dateToday.ToString("M-d-yyyy")
                cmd.Parameters.Add("@ytSiteType", DbType.String).Value = cbType.Text.Trim()
                cmd.Parameters.Add("@LID", DbType.String).Value = gvID
                cmd.ExecuteNonQuery()

            End Using
        End Using


        gvTxType = ""
        frmStart.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds each tlType value from TypeTable, trimmed, in read order; duplicate values become
    ''' duplicate items. The combo is not cleared first, because this runs once per load.
    ''' </summary>
    Private Sub FillComboBox()

        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using cmd As SQLiteCommand = New SQLiteCommand("", conn)


                cmd.CommandText = "SELECT * FROM TypeTable"
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    Do While reader.Read()
                        cbType.Items.Add(reader("tlType").ToString.Trim)

                    Loop
                End Using

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Leaves without saving, using the same reset and return to frmStart as a completed action.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        gvTxType = ""
        frmStart.Show()
        Me.Close()

    End Sub

End Class
