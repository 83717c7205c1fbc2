' Creates the SQLite database file named by gv_dbName, along with its LinkTable and TypeTable,
' when the user clicks Create, then returns to frmStart. Each step opens its own connection. A
' failure is written to tbMessage instead of being raised, so later steps still run.
Imports System.Data.SQLite

Public Class frmMakeDB
    Public connStr As String = "Data Source={0};Version=3;"
    Public conn As SQLiteConnection

    Private Sub frmMakeDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim msgStr As String = vbNewLine & "Click CREATE to make the Database" & vbNewLine & "and make the Database Tables"
        tbMessage.Text = msgStr
        ' The template is filled here, so makeLinkTable and makeTypeTable must run after Load,
        ' which the Create button ensures.
        connStr = String.Format(connStr, gv_dbName)
    End Sub

    Private Sub btnCreate_Click(sender As Object, e As EventArgs) Handles btnCreate.Click
        ' Order matters: the database file is created first, then each table is added to it.
        Call makeDB()
        Call makeLinkTable()
        Call makeTypeTable()

        frmStart.Show()
        Me.Close()
    End Sub
    Public Sub makeDB()
        ' Opening a connection to a missing file makes SQLite create an empty database there;
        ' closing it at once leaves just the file.
        If Not My.Computer.FileSystem.FileExists(gv_dbName) Then
            Try
                conn = New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
                conn.Open()
                conn.Close()
            Catch ex As Exception
                tbMessage.Text = "DB and Tables NOT Created"
            End Try
        End If
    End Sub
    Public Sub makeLinkTable()
        Dim sqlTbl_links As String = String.Empty

        ' IF NOT EXISTS makes a repeat run leave an existing table and its rows untouched.
        sqlTbl_links = "CREATE TABLE IF NOT EXISTS LinkTable(
                        LID INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,
                        ytChannelName TEXT,
                        ytLinkAddress TEXT,
                        ytLastVisit TEXT,
                        ytSiteType TEXT)"

        Dim chkTable As String = "LinkTable"
        If Not My.Computer.FileSystem.FileExists(chkTable) Then
            Try
                ' Using disposes the connection even when the command fails, and the failure shows
                ' only as a message.
                Using conn As New SQLiteConnection(connStr)
                    conn.Open()
                    Using cmd As New SQLiteCommand(sqlTbl_links, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                tbMessage.Text = "Link Table FAILED"
            End Try
        End If
    End Sub
    Public Sub makeTypeTable()

        Dim sqlTbl_type As String = String.Empty

        ' TypeTable pairs an auto-numbered key with one text column of type names.
        sqlTbl_type = "CREATE TABLE IF NOT EXISTS TypeTable(
                        TID INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,
                        tlType TEXT)"

        Dim chkTable As String = "TypeTable"
        If Not My.Computer.FileSystem.FileExists(chkTable) Then
            Try
                Using conn As New SQLiteConnection(connStr)
                    conn.Open()
                    Using cmd As New SQLiteCommand(sqlTbl_type, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                tbMessage.Text = "Type Table FAILED"
            End Try
        End If
    End Sub
End Class
