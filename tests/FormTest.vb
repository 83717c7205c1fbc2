''' <summary>
''' Runs each test in a new empty working folder, where the program keeps YTLinks.db, and drives
''' the forms as a user would: the forms open one another through My.Forms.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Private ReadOnly oldFolder As String = Environment.CurrentDirectory

    Protected Sub New()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Environment.CurrentDirectory = oldFolder
    End Sub

    ''' <summary>
    ''' Shows frmStart, the program's first form.
    ''' </summary>
    Protected Function Start() As BestLinks.frmStart
        Global.BestLinks.My.MyProject.Forms.frmStart.Show()
        Return Open(Of BestLinks.frmStart)()
    End Function

    ''' <summary>
    ''' Create DB, then CREATE, and back on frmStart.
    ''' </summary>
    Protected Function StartWithNewDb() As BestLinks.frmStart
        Start().btnCreateDB.PerformClick()
        Open(Of BestLinks.frmMakeDB)().btnCreate.PerformClick()
        Return Open(Of BestLinks.frmStart)()
    End Function

    Protected Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Runs act and gives the message of each frmAlert it showed, pressing OK on each.
    ''' </summary>
    Protected Function Alerts(act As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    For Each a In Application.OpenForms.OfType(Of BestLinks.frmAlert)().Where(Function(f) f.Visible).ToList()
                        seen.Add(a.lblMessage.Text)
                        a.btnOK.PerformClick()
                    Next
                End Sub
            t.Start()
            act()
        End Using
        Return seen
    End Function

    ''' <summary>
    ''' Runs sql with its ? placeholders set to values, in order.
    ''' </summary>
    Protected Sub Execute(sql As String, ParamArray values As Object())
        Using conn As New SQLiteConnection("Data Source=YTLinks.db;Version=3;")
            conn.Open()
            Using cmd As New SQLiteCommand(sql, conn)
                For Each v In values
                    cmd.Parameters.Add(New SQLiteParameter With {.Value = v})
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The rows of sql, each as its values joined by "|".
    ''' </summary>
    Protected Function Rows(sql As String) As List(Of String)
        Dim result As New List(Of String)
        Using conn As New SQLiteConnection("Data Source=YTLinks.db;Version=3;")
            conn.Open()
            Using cmd As New SQLiteCommand(sql, conn)
                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        result.Add(String.Join("|", Enumerable.Range(0, rdr.FieldCount).Select(Function(i) rdr(i).ToString)))
                    End While
                End Using
            End Using
        End Using
        Return result
    End Function
End Class
