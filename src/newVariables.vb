''' <summary>
''' Pairs a display string with an integer id; because ToString returns the string, a ListBox shows
''' the name while the id stays on the selected item.
''' </summary>
Public Class MyList
    Public MyId As Integer
    Public MyStr As String
    Sub New(ByVal s As String, ByVal i As Integer)
        MyStr = s
        MyId = i
    End Sub

    Public Overrides Function ToString() As String
        Return MyStr
    End Function

End Class

Module Variables
    Public NihulHdSn As String

    Public Function App_Path() As String
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function
    Public DbProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
    ''' <summary>
    ''' Points to the database file in the application's base directory; forms join it after
    ''' DbProvider to build the connection string.
    ''' </summary>
    Public DbSource As String = "Data Source=" & Variables.App_Path() & "\ShorashimV2.mdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
    Public AdkenPratim As Byte
    Public ManId As Integer
    Public ManIdBdates As Integer
    Public EmailUser As String
End Module
