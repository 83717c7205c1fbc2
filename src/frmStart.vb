' Start screen that adapts to whether the database file named by gv_dbName exists: without it,
' only the create button shows in a small window; with it, the window grows, the type list is
' filled from TypeTable and the link buttons appear. Picking a type copies its text into gvSLT,
' which the view, delete and update buttons require before setting gvTxType, opening frmLinkView
' and closing this form.
Imports System.Data.SQLite

Public Class frmStart

    Public connStr As String = "Data Source={0};Version=3;"
    Public conn As SQLite.SQLiteConnection

    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If My.Computer.FileSystem.FileExists(gv_dbName) Then
            Me.btnCreateDB.Visible = False
            Me.btnVLink.Visible = True
            Me.cbType.Visible = True
            Me.lblSiteType.Visible = True
            ' Runs only in this branch because it queries TypeTable in the existing file.
            Call FillComboBox()
            Me.Width = 700
            Me.Height = 350
            ' Clears any earlier selection so the link buttons need a fresh pick from the list.
            gvSLT = ""
            Me.pbYouTube.Image = My.Resources.ytbt
            Me.Refresh()
        Else
            Me.Width = 265
            Me.Height = 190
            Me.Refresh()
            Me.btnCreateDB.Visible = True
            Me.btnVLink.Visible = False
        End If

    End Sub

    Private Sub FillComboBox()
        ' The nested Using blocks close the reader, command and connection even if the query
        ' throws; items are appended without clearing, so this is meant to run once per load.
        Using conn As New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using myCmd As New SQLiteCommand("", conn)
                myCmd.CommandText = "SELECT * FROM TypeTable"
                Using myDataReader As SQLiteDataReader = myCmd.ExecuteReader()
                    While myDataReader.Read()
                        cbType.Items.Add(myDataReader("tlType").ToString)
                    End While
                End Using
            End Using

        End Using
    End Sub

    Private Sub btnCreateDB_Click(sender As Object, e As EventArgs) Handles btnCreateDB.Click
        frmMakeDB.Show()
        Me.Close()
    End Sub

    Private Sub btnALink_Click(sender As Object, e As EventArgs) Handles btnALink.Click
        frmADE.Show()
        Me.Close()
    End Sub

    Private Sub cbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbType.SelectedIndexChanged

        ' gvSLT holds the displayed tlType text, not an index.
        gvSLT = cbType.Text

    End Sub


    Private Sub btnVLink_Click(sender As Object, e As EventArgs) Handles btnVLink.Click

        ' An empty gvSLT means no type was chosen: the modal alert is shown, then the list is
        ' dropped open and this form stays up.
        If gvSLT = "" Then
            gvalertType = "1"
            frmAlert.ShowDialog()
            cbType.Text = ""
            cbType.DroppedDown = True
            cbType.Focus()
        Else
            ' The three link buttons differ only in this mode string.
            gvTxType = "View"
            frmLinkView.Show()
            Me.Close()
        End If
    End Sub

    Private Sub btnDLink_Click(sender As Object, e As EventArgs) Handles btnDLink.Click
        If gvSLT = "" Then
            gvalertType = "1"
            frmAlert.ShowDialog()
            cbType.Text = ""
            cbType.DroppedDown = True
            cbType.Focus()
        Else
            gvTxType = "Delete"
            frmLinkView.Show()
            Me.Close()
        End If

    End Sub

    Private Sub btnELink_Click(sender As Object, e As EventArgs) Handles btnELink.Click
        If gvSLT = "" Then
            gvalertType = "1"
            frmAlert.ShowDialog()
            cbType.Text = ""
            cbType.DroppedDown = True
            cbType.Focus()
        Else
            gvTxType = "Update"
            frmLinkView.Show()
            Me.Close()
        End If

    End Sub

    Private Sub btnMLT_Click(sender As Object, e As EventArgs) Handles btnMLT.Click
        frmLinkType.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Escape reaches this handler from any focused control only because KeyPreview is True on the
    ''' form.
    ''' </summary>
    Public Sub frmStart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Asc yields 27 for Escape, matching the Keys.Escape value.
        If Asc(e.KeyChar) = Keys.Escape Then Application.Exit()
    End Sub

End Class
