Namespace Obredex.Params
    ''' <summary>
    ''' The e-document parameters from the program's App.config. Folder values are written there
    ''' with a closing separator, since callers append file names to them directly.
    ''' </summary>
    Public Class ParamList
        ''' <summary>
        ''' Each shared field is read from AppSettings once, when the class is first used. A missing
        ''' key leaves the field Nothing, and edits to App.config are not seen until the program
        ''' restarts.
        ''' </summary>
        Public Class EFatura
            ''' <summary>
            ''' These fields are Public Shared and not ReadOnly, so any code can replace a value for
            ''' the rest of the run.
            ''' </summary>
            Public Shared GEFaturaEntegratorAdres As String = ConfigurationManager.AppSettings("EFatura.GEFaturaEntegratorAdres")
            Public Shared GEFaturaEntegratorKullanici As String = ConfigurationManager.AppSettings("EFatura.GEFaturaEntegratorKullanici")
            Public Shared GEFaturaEntegratorSifre As String = ConfigurationManager.AppSettings("EFatura.GEFaturaEntegratorSifre")
            Public Shared GKontorAdres As String = ConfigurationManager.AppSettings("EFatura.GKontorAdres")
            ''' <summary>
            ''' Callers append file names straight onto these folder values, so each must end with a
            ''' separator in App.config.
            ''' </summary>
            Public Shared GGelenIndirilen As String = ConfigurationManager.AppSettings("EFatura.GGelenIndirilen")
            Public Shared GGelenArsiv As String = ConfigurationManager.AppSettings("EFatura.GGelenArsiv")
            Public Shared GGidenIndirilen As String = ConfigurationManager.AppSettings("EFatura.GGidenIndirilen")
            Public Shared GGidenArsiv As String = ConfigurationManager.AppSettings("EFatura.GGidenArsiv")
        End Class

        ''' <summary>
        ''' Follows the same pattern as EFatura, under the "EIrsaliye." key prefix. The two classes
        ''' share no keys, so each setting must be set separately.
        ''' </summary>
        Public Class EIrsaliye
            Public Shared GEntegratorAdres As String = ConfigurationManager.AppSettings("EIrsaliye.GEntegratorAdres")
            Public Shared GEntegratorKullaniciAdi As String = ConfigurationManager.AppSettings("EIrsaliye.GEntegratorKullaniciAdi")
            Public Shared GEntegratorSifre As String = ConfigurationManager.AppSettings("EIrsaliye.GEntegratorSifre")
            Public Shared GGelenIndirilen As String = ConfigurationManager.AppSettings("EIrsaliye.GGelenIndirilen")
            Public Shared GGidenIndirilen As String = ConfigurationManager.AppSettings("EIrsaliye.GGidenIndirilen")
        End Class

    End Class
End Namespace
