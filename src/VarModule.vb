''' <summary>
''' Global values shared between forms: database file, requested action, selected row fields, alert
''' code.
''' </summary>
Module VarModule
    Public gv_dbName As String = "YTLinks.db"
    Public gvTxType As String
    Public gvID As Integer
    Public gvSiteName As String
    Public gvSiteURL As String
    Public gvSLT As String
    Public gvalertType As String
End Module
