' Accounts and the documents the integrator stand-in holds while it runs.
Imports System.Text
Imports System.Xml.Linq

''' <summary>One account of the integrator, read from the accounts file. Accounts are also the registered e-invoice and e-despatch users.</summary>
Public Class Hesap
    Public KullaniciAdi As String
    Public Sifre As String
    Public VknTckn As String
    Public Unvan As String
    Public GondericiEtiket As String
    Public AliciEtiket As String
    Public IlkKayitTarihi As Date
    Public SistemKayitTarihi As Date
    Public Tip As String
    Public FaturaSeri As String
    Public IrsaliyeSeri As String
    Public FaturaSayac As Integer
    Public IrsaliyeSayac As Integer

    Public Shared Function Yukle(dosya As String) As List(Of Hesap)
        Dim liste As New List(Of Hesap)
        For Each e In XDocument.Load(dosya).Root.Elements("Hesap")
            liste.Add(New Hesap With {
                .KullaniciAdi = CStr(e.Attribute("KullaniciAdi")),
                .Sifre = CStr(e.Attribute("Sifre")),
                .VknTckn = CStr(e.Attribute("VknTckn")),
                .Unvan = CStr(e.Attribute("Unvan")),
                .GondericiEtiket = CStr(e.Attribute("GondericiEtiket")),
                .AliciEtiket = CStr(e.Attribute("AliciEtiket")),
                .IlkKayitTarihi = CDate(e.Attribute("IlkKayitTarihi")),
                .SistemKayitTarihi = CDate(e.Attribute("SistemKayitTarihi")),
                .Tip = CStr(e.Attribute("Tip")),
                .FaturaSeri = CStr(e.Attribute("FaturaSeri")),
                .IrsaliyeSeri = CStr(e.Attribute("IrsaliyeSeri"))})
        Next
        Return liste
    End Function

    ''' <summary>Next document number of this account for the year: series, year and a 9-digit counter (ABC2026000000001).</summary>
    Public Function YeniNumara(seri As String, ByRef sayac As Integer, yil As Integer) As String
        sayac += 1
        Return seri & yil.ToString("0000") & sayac.ToString("000000000")
    End Function
End Class

''' <summary>A document as the integrator keeps it: its UBL XML, both parties, its status and each side's archive flag.</summary>
Public Class Belge
    Public BelgeId As String
    Public Numara As String
    Public Ettn As String
    Public LocalDocumentId As String
    Public Gonderen As Hesap
    Public SaticiVkn As String
    Public SaticiUnvan As String
    Public AliciVkn As String
    Public AliciUnvan As String
    Public Alici As Hesap
    Public EArsiv As Boolean
    Public Durum As Integer
    Public Mesaj As String
    Public OlusturmaTarihi As Date
    Public DuzenlemeTarihi As Date
    Public SevkTarihi As Date?
    Public GidenArsiv As Boolean
    Public GelenArsiv As Boolean
    Public GelenYeni As Boolean = True
    Public Xml As String
    ' Invoice figures for the lists.
    Public Odenecek As Decimal
    Public VergiToplam As Decimal
    Public VergiHaric As Decimal
    Public ParaBirimi As String
    Public Tur As String
    Public IptalTarihi As Date?
    ' Receipt advice of a despatch, kept per line id.
    Public Cevaplar As New Dictionary(Of String, Object)
    Public CevapTarihi As Date?

    Public ReadOnly Property XmlBaytlari As Byte()
        Get
            Return New UTF8Encoding(False).GetBytes(Xml)
        End Get
    End Property

    ''' <summary>Whether an id that a caller gives names this document: its document id or its ETTN.</summary>
    Public Function Eslesir(id As String) As Boolean
        Return id IsNot Nothing AndAlso (BelgeId = id.Trim() OrElse String.Equals(Ettn, id.Trim(), StringComparison.OrdinalIgnoreCase))
    End Function
End Class

Public Class Durum
    Public ReadOnly Hesaplar As List(Of Hesap)
    Public ReadOnly Faturalar As New List(Of Belge)
    Public ReadOnly Irsaliyeler As New List(Of Belge)

    Sub New(hesaplar As List(Of Hesap))
        Me.Hesaplar = hesaplar
    End Sub

    ''' <summary>The account named by a Basic Authorization header, or Nothing when the header is missing or the user name or password is wrong.</summary>
    Public Function Dogrula(baslik As String) As Hesap
        If String.IsNullOrEmpty(baslik) OrElse Not baslik.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Dim cozulen As String
        Try
            cozulen = Encoding.UTF8.GetString(Convert.FromBase64String(baslik.Substring(6).Trim()))
        Catch
            Return Nothing
        End Try
        Dim ayrac = cozulen.IndexOf(":"c)
        If ayrac < 0 Then Return Nothing
        Dim ad = cozulen.Substring(0, ayrac)
        Dim sifre = cozulen.Substring(ayrac + 1)
        Return Hesaplar.FirstOrDefault(Function(h) h.KullaniciAdi = ad AndAlso h.Sifre = sifre)
    End Function

    Public Function HesapBul(vkn As String) As Hesap
        If String.IsNullOrEmpty(vkn) Then Return Nothing
        Return Hesaplar.FirstOrDefault(Function(h) h.VknTckn = vkn.Trim())
    End Function

    ''' <summary>One page of a list, pages counted from 1 (0 is taken as 1), a size of 0 meaning all.</summary>
    Public Shared Function Sayfa(Of T)(liste As List(Of T), no As Integer, boyut As Integer) As List(Of T)
        If boyut <= 0 Then Return liste
        Dim s = Math.Max(no, 1)
        Return liste.Skip((s - 1) * boyut).Take(boyut).ToList()
    End Function

    Public Shared Function TarihUyar(tarih As Date, bas As Date?, bit As Date?) As Boolean
        If bas.HasValue AndAlso tarih.Date < bas.Value.Date Then Return False
        If bit.HasValue AndAlso tarih.Date > bit.Value.Date Then Return False
        Return True
    End Function
End Class
