''' <summary>
''' The program's working settings, read once from its App.config: the database command and the
''' company, master database and user codes.
''' </summary>
Public Module Islemler
    Public Command As New SqlCommand With {.Connection = New SqlConnection(ConfigurationManager.ConnectionStrings("Obredex").ConnectionString)}
    Public MasterName As String = ConfigurationManager.AppSettings("MasterName")
    Public SirketName As String = ConfigurationManager.AppSettings("SirketName")
    Public KulKod As String = ConfigurationManager.AppSettings("KulKod")
    Public KulSevNo As Integer = CInt(ConfigurationManager.AppSettings("KulSevNo"))
End Module
