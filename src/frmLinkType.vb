Imports System.Data.SQLite
''' <summary>
''' Lists, adds and deletes the tlType rows of TypeTable, the Site Types that frmStart and frmADE
''' offer.
''' </summary>
Public Class frmLinkType

    Private Sub frmLinkType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call FillListBox()
    End Sub

    Private Sub FillListBox()
        ' Clearing first makes each refill show only what TypeTable now holds, instead of adding
        ' the rows again under the ones already listed.
        lbType.Items.Clear()
        ' Each call opens its own connection to the file named in gv_dbName, and the Using blocks
        ' close the reader, command and connection even if a query throws.
        Using conn As New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using myCmd As New SQLiteCommand("SELECT tlType FROM TypeTable", conn)
                Using myDataReader As SQLiteDataReader = myCmd.ExecuteReader()
                    While myDataReader.Read()
                        ' With no ORDER BY, items come in the order SQLite returns; the tests see
                        ' Music then News when they were added in that order.
                        lbType.Items.Add(myDataReader("tlType").ToString)
                    End While
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs sql with @tlType set to tlType, then lists the types again.
    ''' </summary>
    Private Sub ChangeTypeTable(sql As String, tlType As String)
        Using conn As New SQLiteConnection(String.Format("Data Source = '{0}';Version=3;", gv_dbName))
            conn.Open()
            Using cmd As New SQLiteCommand(sql, conn)
                ' The type is bound as a parameter, so a name containing quotes is stored as text
                ' and not read as SQL.
                cmd.Parameters.Add("@tlType", DbType.String).Value = tlType
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' Refilling after the insert or delete keeps the list in step with the table.
        Call FillListBox()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Trim makes a spaces-only entry count as empty, so "  " gets alert 20 and returns before
        ' any SQL runs.
        If tbType.Text.Trim() = "" Then
            gvalertType = "20"
            frmAlert.ShowDialog()
            tbType.Focus()
            Exit Sub
        End If
        Call ChangeTypeTable("INSERT INTO TypeTable (tlType) VALUES (@tlType)", tbType.Text.Trim())
        tbType.Text = ""
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' With nothing selected, Delete does nothing.
        If lbType.SelectedItem IsNot Nothing Then
            Call ChangeTypeTable("DELETE FROM TypeTable WHERE tlType = @tlType", lbType.SelectedItem.ToString)
        End If
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Once frmLinkType is closed, frmStart's type list holds the types added here, as
        ' AddedTypesShowInTheStartList checks.
        frmStart.Show()
        Me.Close()
    End Sub

End Class
