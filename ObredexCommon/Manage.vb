Namespace Obredex.Data.Eta.Manage
    ''' <summary>
    ''' Reads the invoice totals record (FATFISTOPLAM) that goes with an invoice header.
    ''' </summary>
    Public Class ManageFatura
        ''' <summary>
        ''' IlkSatir reads only this command's connection string and opens a connection of its own,
        ''' so this command's connection is never opened or used for queries here.
        ''' </summary>
        Private ReadOnly Komut As SqlCommand

        ''' <summary>
        ''' Command must carry a Connection with its connection string set, because IlkSatir reads
        ''' Komut.Connection.ConnectionString on every query.
        ''' </summary>
        Public Sub New(Command As SqlCommand, MasterName As String, KulKod As String)
            Komut = Command
        End Sub

        ''' <summary>
        ''' Each field is its column's ToString, so a DBNull column becomes an empty string, while a
        ''' missing row leaves the field Nothing.
        ''' </summary>
        Public Class FatFisTopResult
            Public Eposta As String
            Public AdrFatTelefon As String
            Public EGonderimSekli As String
        End Class

        ''' <summary>
        ''' Never returns Nothing. When no totals row exists, every field is Nothing, so callers can
        ''' tell "no record" (Nothing) apart from "empty column" ("").
        ''' </summary>
        Public Function SelectFatFisToplam(refno As Integer) As FatFisTopResult
            Dim sonuc As New FatFisTopResult
            ' refno is passed as the @RefNo parameter rather than written into the SQL text.
            ' WITH(NOLOCK) reads without waiting on other writers' locks. If several rows match,
            ' only the first one the server returns is used.
            Dim satir As DataRow = IlkSatir(Komut, "SELECT * FROM FATFISTOPLAM WITH(NOLOCK) WHERE FATFISREFNO=@RefNo", refno)
            If satir IsNot Nothing Then
                sonuc.Eposta = satir("EPOSTA").ToString
                sonuc.AdrFatTelefon = satir("ADRFATTELEFON").ToString
                sonuc.EGonderimSekli = satir("EGONDERIMSEKLI").ToString
            End If
            Return sonuc
        End Function
    End Class

    ''' <summary>
    ''' Reads the despatch totals record (IRSFISTOPLAM): driver, carrier, plate and invoice address.
    ''' </summary>
    Public Class ManageIrsaliye
        Private ReadOnly Komut As SqlCommand

        ''' <summary>
        ''' Command has the same precondition as in ManageFatura: its Connection must hold a
        ''' connection string.
        ''' </summary>
        Public Sub New(Command As SqlCommand, MasterName As String, KulKod As String, KulSevNo As Integer)
            Komut = Command
        End Sub

        ''' <summary>
        ''' Fields are filled the same way as FatFisTopResult: "" for a DBNull column, Nothing when
        ''' no row matched.
        ''' </summary>
        Public Class IrsFisTopResult
            Public SurucuAdi As String
            Public SurucuSoyadi As String
            Public TCKimlikNo As String
            Public TcKimlikNoTasiyici As String
            Public TasUnvan As String
            Public AracPlaka As String
            Public AdrFatUlke As String
            Public AdrFatIl As String
            Public AdrFatIlce As String
            Public AdrFatAdres1 As String
            Public AdrFatAdres2 As String
            Public AdrFatAdres3 As String
        End Class

        ''' <summary>
        ''' Follows the same path as SelectFatFisToplam, keyed on IRSFISREFNO instead, and never
        ''' returns Nothing.
        ''' </summary>
        Public Function SelectIrsFisToplam(refno As Integer) As IrsFisTopResult
            Dim sonuc As New IrsFisTopResult
            Dim satir As DataRow = IlkSatir(Komut, "SELECT * FROM IRSFISTOPLAM WITH(NOLOCK) WHERE IRSFISREFNO=@RefNo", refno)
            If satir IsNot Nothing Then
                sonuc.SurucuAdi = satir("SURUCUADI").ToString
                sonuc.SurucuSoyadi = satir("SURUCUSOYADI").ToString
                sonuc.TCKimlikNo = satir("TCKIMLIKNO").ToString
                sonuc.TcKimlikNoTasiyici = satir("TCKIMLIKNOTASIYICI").ToString
                sonuc.TasUnvan = satir("TASUNVAN").ToString
                sonuc.AracPlaka = satir("ARACPLAKA").ToString
                sonuc.AdrFatUlke = satir("ADRFATULKE").ToString
                sonuc.AdrFatIl = satir("ADRFATIL").ToString
                sonuc.AdrFatIlce = satir("ADRFATILCE").ToString
                sonuc.AdrFatAdres1 = satir("ADRFATADRES1").ToString
                sonuc.AdrFatAdres2 = satir("ADRFATADRES2").ToString
                sonuc.AdrFatAdres3 = satir("ADRFATADRES3").ToString
            End If
            Return sonuc
        End Function
    End Class

    ''' <summary>
    ''' The business's own record, as SelectIsletmeBilgileri reads it.
    ''' </summary>
    Public Class IResultIsl
        ''' <summary>
        ''' Each field is filled from the column of the same name by ToString, so a DBNull column
        ''' becomes "".
        ''' </summary>
        Public Unvan As String
        Public KimlikTuru As String
        Public VergiDairesiAdi As String
        Public VergiDairesiHesapNo As String
        Public TcNo As String
        Public Ulke As String
        Public Sehir As String
        Public MahalleSemtIlce As String
        Public BulvarCaddeSokak As String
        Public BinaNo As String
        Public KapiNo As String
    End Class

    ''' <summary>
    ''' The business's own record and the conversions between the ERP's currency and unit codes and
    ''' the e-document codes.
    ''' </summary>
    Public Class ManageEIslemler
        ''' <summary>
        ''' Only its connection string is read, by IlkSatir in SelectIsletmeBilgileri; the
        ''' conversions never touch the database.
        ''' </summary>
        Private ReadOnly Komut As SqlCommand

        ' ERP code, e-document code.
        Private Shared ReadOnly Dovizler As String(,) = {{"TL", "TRY"}, {"YTL", "TRY"}, {"USD", "USD"}, {"EURO", "EUR"}, {"STG", "GBP"}}
        ''' <summary>
        ''' Has the same layout as Dovizler: column 0 holds the ERP code and column 1 the e-document
        ''' code. Rows are scanned top down and the first match wins.
        ''' </summary>
        Private Shared ReadOnly Birimler As String(,) = {{"ADET", "C62"}, {"KG", "KGM"}, {"GR", "GRM"}, {"TON", "TNE"}, {"LT", "LTR"},
                                                         {"MT", "MTR"}, {"M2", "MTK"}, {"M3", "MTQ"}, {"PAKET", "PA"}, {"KUTU", "BX"},
                                                         {"SAAT", "HUR"}, {"GUN", "DAY"}, {"AY", "MON"}}

        ''' <summary>
        ''' Command must have a Connection with a connection string set before
        ''' SelectIsletmeBilgileri is called.
        ''' </summary>
        Public Sub New(Command As SqlCommand, MasterName As String, KulKod As String)
            Komut = Command
        End Sub

        ''' <summary>
        ''' The query has no WHERE, so the first row the server returns is used. Passing Nothing as
        ''' RefNo makes IlkSatir add no parameter.
        ''' </summary>
        Public Function SelectIsletmeBilgileri() As IResultIsl
            Dim sonuc As New IResultIsl
            Dim satir As DataRow = IlkSatir(Komut, "SELECT * FROM ISLETMEBILGILERI WITH(NOLOCK)", Nothing)
            If satir IsNot Nothing Then
                sonuc.Unvan = satir("UNVAN").ToString
                sonuc.KimlikTuru = satir("KIMLIKTURU").ToString
                sonuc.VergiDairesiAdi = satir("VERGIDAIRESIADI").ToString
                sonuc.VergiDairesiHesapNo = satir("VERGIDAIRESIHESAPNO").ToString
                sonuc.TcNo = satir("TCNO").ToString
                sonuc.Ulke = satir("ULKE").ToString
                sonuc.Sehir = satir("SEHIR").ToString
                sonuc.MahalleSemtIlce = satir("MAHALLESEMTILCE").ToString
                sonuc.BulvarCaddeSokak = satir("BULVARCADDESOKAK").ToString
                sonuc.BinaNo = satir("BINANO").ToString
                sonuc.KapiNo = satir("KAPINO").ToString
            End If
            Return sonuc
        End Function

        ''' <summary>
        ''' Because the scan stops at the first row, converting "TRY" back with KodNo gives "TL",
        ''' never "YTL". "euro" with Eta gives "EUR".
        ''' </summary>
        Public Function DovizDonusum(Kod As String, Tip As Enums.Eta.BirimTip) As String
            Return Donustur(Dovizler, Kod, Tip)
        End Function

        ''' <summary>
        ''' For example, " kg " with TNU is trimmed and matched ignoring case to KG, giving "KGM".
        ''' "C62" with Obredex gives "ADET".
        ''' </summary>
        Public Function BirimDonusum(Kod As String, Tip As Enums.Eta.BirimTip) As String
            Return Donustur(Birimler, Kod, Tip)
        End Function

        ''' <summary>
        ''' TNU and Eta turn an ERP code into the e-document code, KodNo and Obredex turn an
        ''' e-document code back. A code already on the target side, or not in the table, stays.
        ''' </summary>
        Private Shared Function Donustur(Tablo As String(,), Kod As String, Tip As Enums.Eta.BirimTip) As String
            ' aranan is the column to match: 0 for TNU and Eta, 1 for KodNo and Obredex. The
            ' result is read from the other column, 1 - aranan.
            Dim aranan As Integer = If(Tip = Enums.Eta.BirimTip.TNU Or Tip = Enums.Eta.BirimTip.Eta, 0, 1)
            For i = 0 To Tablo.GetLength(0) - 1
                ' Trim turns Nothing into "", which matches no row, so a Nothing Kod comes back as
                ' Nothing.
                If String.Equals(Tablo(i, aranan), Trim(Kod), StringComparison.OrdinalIgnoreCase) Then Return Tablo(i, 1 - aranan)
            Next
            ' An unmatched code is returned exactly as passed, keeping its spaces and case, so
            ' "XYZ " stays "XYZ ".
            Return Kod
        End Function
    End Class

    Module Okuma
        ''' <summary>
        ''' Runs a query on its own connection, built from the command's connection string, and
        ''' gives its first row, or Nothing when it has none.
        ''' </summary>
        Function IlkSatir(Komut As SqlCommand, Sorgu As String, RefNo As Object) As DataRow
            ' A fresh connection is created and disposed on every call, so results never depend on
            ' the open or closed state of the shared command's connection.
            Using baglanti As New SqlConnection(Komut.Connection.ConnectionString), sorguKomut As New SqlCommand(Sorgu, baglanti)
                ' A query that names @RefNo but is called with Nothing fails at the server,
                ' because the variable is never declared.
                If RefNo IsNot Nothing Then sorguKomut.Parameters.AddWithValue("@RefNo", RefNo)
                Dim tablo As New DataTable
                Using da As New SqlDataAdapter(sorguKomut)
                    ' Fill opens the closed connection itself and closes it again when done, so no
                    ' explicit Open is needed.
                    da.Fill(tablo)
                End Using
                ' The returned row stays attached to tablo, which is not disposed, so its values
                ' stay readable after the connection is closed.
                Return If(tablo.Rows.Count > 0, tablo.Rows(0), Nothing)
            End Using
        End Function
    End Module
End Namespace
