Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Params
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums

''' <summary>
''' The e-invoice operations, through SFatura as Form1 and its callers use it, against the SQL Server and
''' integrator stand-ins. The program's account is "belrezo" (VKN 1234567890); "karsi" (VKN
''' 9876543210) is the second registered user.
''' </summary>
Public Class FaturaTests
    Private Shared ReadOnly Cbc As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2"
    Private Shared ReadOnly Cac As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one: it prepares the
    ''' data and forms, then points each of the four download and archive folder settings at its own
    ''' new temporary folder. Files left by an earlier test therefore cannot satisfy a later test's
    ''' file-existence checks.
    ''' </summary>
    Public Sub New()
        Veri.IsletmeyiHazirla()
        Veri.FormlariBaslat()
        For Each alan In {"GGelenIndirilen", "GGelenArsiv", "GGidenIndirilen", "GGidenArsiv"}
            ' The path ends with a directory separator because the tests build file paths by plain
            ' concatenation, as folder & VKN & "_" & number & ".xml".
            Dim klasor = IO.Path.Combine(IO.Path.GetTempPath(), "belrezo-test", Guid.NewGuid().ToString("N"), alan) & IO.Path.DirectorySeparatorChar
            IO.Directory.CreateDirectory(klasor)
            ' The settings are set by reflection, by name, as shared fields. If a name is not a
            ' public field, GetField returns Nothing and SetValue then throws, so the constructor
            ' fails instead of leaving an old folder in place.
            GetType(ParamList.EFatura).GetField(alan).SetValue(Nothing, klasor)
        Next
    End Sub

    ''' <summary>An invoice with its lines (stock code, unit, quantity, price) and totals record.</summary>
    Private Shared Function FaturaEkle(refno As Integer, aliciVkn As String, doviz As String, ParamArray satirlar() As (Kod As String, Birim As String, Miktar As Integer, Fiyat As Decimal)) As String
        ' The refno is padded to nine digits after the fixed prefix, so refno 144 ends in
        ' "000000144". Each refno gives one distinct document number, which the listings filter
        ' on.
        Dim numara = "TST2026" & refno.ToString("000000000")
        ' This is the net total of all lines. For the lines used at 95 it is 4 × 1.25 + 1000 ×
        ' 1.25 = 1255, which is the TaxExclusiveAmount expected at 110.
        Dim toplam = satirlar.Sum(Function(s) s.Miktar * s.Fiyat)
        ' VAT is fixed at 20 percent on the whole net total, so 1255 gives 251 VAT and a grand
        ' total of 1506. That grand total is the PayableAmount and the amount in words checked at
        ' 109 and 111.
        Veri.Ekle("FATFIS", "FATFISREFNO", refno, "FATFISEVRAKNO1", numara, "FATFISTAR", New Date(2026, 12, 10), "FATFISSAAT", "10:30:00",
                  "FATFISCARUNVAN", "ALICI " & aliciVkn, "FATFISVERHESNO", aliciVkn, "FATFISIL", "Ankara", "FATFISULKE", "Türkiye", "FATFISDOVKOD", doviz,
                  "FATFISMALTOP", toplam, "FATFISKDVMATRAHI", toplam, "FATFISKDVORANI", 20, "FATFISKDVTUTARI", toplam * 0.2D, "FATFISGENTOPLAM", toplam * 1.2D)
        For i = 0 To satirlar.Length - 1
            ' The price column gets 30 times the currency price, so the two columns differ. With
            ' K1 at 1.25 the TL case at 94 expects 37.5 in the UBL PriceAmount, while the USD case
            ' expects 1.25. This shows which column is read for each currency.
            Veri.Ekle("FATHAR", "FATHARREFNO", refno, "FATHARSIRANO", i + 1, "FATHARSTKKOD", satirlar(i).Kod, "FATHARSTKCINS", "Mal " & satirlar(i).Kod,
                      "FATHARSTKBRM", satirlar(i).Birim, "FATHARMIKTAR", satirlar(i).Miktar, "FATHARFIYAT", satirlar(i).Fiyat * 30, "FATHARDOVFIYAT", satirlar(i).Fiyat,
                      "FATHARKDVYUZ", 20, "FATHARKDVTUTAR", satirlar(i).Miktar * satirlar(i).Fiyat * 0.2D)
        Next
        ' The totals row is keyed by the same refno as the header and lines.
        Veri.Ekle("FATFISTOPLAM", "FATFISREFNO", refno, "EPOSTA", "alici@ornek.example", "EGONDERIMSEKLI", "2")
        Return numara
    End Function

    Private Shared Function Gonder(fat As BelreZo.SFatura, refno As Integer) As BelreZo.SFaturaGartevia.InvoiceIdentitiesResponse
        ' FaturaModelDoldur takes a list of refnos. Only the first model is used, and it is passed
        ' straight to FaturaGonder.
        Return fat.FaturaGonder(fat.FaturaModelDoldur(New List(Of Integer) From {refno})(0))
    End Function

    ''' <summary>An SFatura logged in as the second account, as the program does with other credentials.</summary>
    Private Shared Function KarsiHesap() As BelreZo.SFatura
        ' The shared credentials are saved, swapped for the second account, and restored in
        ' Finally even if the constructor throws. The returned object keeps what it read while
        ' being built, and every later New SFatura uses the program account again.
        Dim kullanici = ParamList.EFatura.GEFaturaEntegratorKullanici, sifre = ParamList.EFatura.GEFaturaEntegratorSifre
        ParamList.EFatura.GEFaturaEntegratorKullanici = "karsi"
        ParamList.EFatura.GEFaturaEntegratorSifre = "karsi123"
        Try
            Return New BelreZo.SFatura
        Finally
            ParamList.EFatura.GEFaturaEntegratorKullanici = kullanici
            ParamList.EFatura.GEFaturaEntegratorSifre = sifre
        End Try
    End Function

    Private Shared Function GidenListe(fat As BelreZo.SFatura, numara As String, Optional arsiv As Boolean = False) As ModelFaturaGrup.FATFIS
        ' Both dates are Date.MinValue and the text filters are empty, so only the document number
        ' narrows the listing. Single throws on zero or several matches, so a test fails unless
        ' the invoice is listed exactly once.
        Return fat.GidenFaturaList(Date.MinValue, Date.MinValue, "", "", numara, 9999, arsiv).Single()
    End Function

    Private Shared Function GelenListe(fat As BelreZo.SFatura, numara As String, Optional arsiv As Boolean = False) As ModelFaturaGrup.FATFIS
        Return fat.GelenFaturaList(Date.MinValue, Date.MinValue, "", "", numara, 9999, arsiv).Single()
    End Function

    ''' <summary>Waits for the file that a listing's download thread writes.</summary>
    Private Shared Function DosyaBekle(yol As String) As Boolean
        ' It polls up to 100 times at 100 ms, about ten seconds. On timeout it returns False
        ' rather than throwing, so the caller's Assert.True reports the missing path.
        For i = 1 To 100
            If IO.File.Exists(yol) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub GonderFatButonununYolu144uGonderirBozukFaturayiMesajlaReddeder()
        ' Invoice 144 is complete. Invoice 2302 has no date, title or stock codes, and it has two
        ' lines with the same FATHARSIRANO 1. The test expects the second send to come back
        ' unsuccessful with a message, not to throw.
        FaturaEkle(144, "9876543210", "TL", ("A1", "ADET", 2, 10D), ("A2", "KG", 1, 5D))
        Veri.Ekle("FATFIS", "FATFISREFNO", 2302, "FATFISEVRAKNO1", "TST2026000002302", "FATFISVERHESNO", "9876543210", "FATFISGENTOPLAM", 10)
        Veri.Ekle("FATHAR", "FATHARREFNO", 2302, "FATHARSIRANO", 1, "FATHARSTKBRM", "ADET", "FATHARMIKTAR", 1)
        Veri.Ekle("FATHAR", "FATHARREFNO", 2302, "FATHARSIRANO", 1, "FATHARSTKBRM", "ADET", "FATHARMIKTAR", 1)
        Dim fat As New BelreZo.SFatura

        ' The valid invoice goes first on the same SFatura, so the failed send cannot be what
        ' broke the successful one.
        Dim gonderildi = Gonder(fat, 144)
        Dim bozuk = Gonder(fat, 2302)

        Assert.True(gonderildi.IsSucceded, gonderildi.Message)
        Assert.False(bozuk.IsSucceded)
        Assert.NotEmpty(bozuk.Message)
    End Sub

    <Fact>
    Public Sub FaturaGonderTaraflariKalemleriToplamlariVeYaziylaTutariTasir()
        Dim fat As New BelreZo.SFatura
        ' One SFatura sends both cases in turn. Fiyat is the expected unit price of the first line
        ' in each currency (see 33), and Kod is the currency code expected in currencyID and at
        ' the end of the note.
        For Each durum In {(Refno:=2311, Doviz:="TL", Kod:="TRY", Fiyat:=37.5D), (Refno:=2312, Doviz:="USD", Kod:="USD", Fiyat:=1.25D)}
            Dim numara = FaturaEkle(durum.Refno, "9876543210", durum.Doviz, ("K1", "ADET", 4, 1.25D), ("K2", "KG", 1000, 1.25D))

            Assert.True(Gonder(fat, durum.Refno).IsSucceded)
            ' The listed FATFISACIKLAMA1 is the identifier passed to the integrator's outbox call.
            ' The returned bytes are UTF-8 UBL XML, parsed so the sent document itself can be
            ' checked.
            Dim ubl = XDocument.Parse(Text.Encoding.UTF8.GetString(fat.kullanici.GetOutboxInvoiceData(GidenListe(fat, numara).FATFISACIKLAMA1).Value.Data)).Root

            Dim satici = ubl.Element(Cac + "AccountingSupplierParty").Descendants(Cbc + "ID").First()
            ' The supplier is the logged-in account's VKN with schemeID "VKN". FaturaEkle writes
            ' no seller data, so this comes from the account.
            Assert.Equal(("1234567890", "VKN"), (satici.Value, satici.@schemeID))
            Assert.Equal("9876543210", ubl.Element(Cac + "AccountingCustomerParty").Descendants(Cbc + "ID").First().Value)
            Assert.Equal("2", ubl.Element(Cbc + "LineCountNumeric").Value)
            Dim kalemler = ubl.Elements(Cac + "InvoiceLine").ToList()
            ' The program's units are mapped to UBL unit codes: "ADET" becomes C62 and "KG"
            ' becomes KGM.
            Assert.Equal({"C62", "KGM"}, kalemler.Select(Function(k) k.Element(Cbc + "InvoicedQuantity").@unitCode))
            Dim fiyat = kalemler(0).Element(Cac + "Price").Element(Cbc + "PriceAmount")
            Assert.Equal((durum.Fiyat, durum.Kod), (CDec(fiyat.Value), fiyat.@currencyID))
            ' The line amount is quantity times the expected price: 4 × 37.5 = 150 in TL and 4 ×
            ' 1.25 = 5 in USD.
            Assert.Equal(durum.Fiyat * 4, CDec(kalemler(0).Element(Cbc + "LineExtensionAmount").Value))
            Assert.Equal(1506D, CDec(ubl.Element(Cac + "LegalMonetaryTotal").Element(Cbc + "PayableAmount").Value))
            Assert.Equal(1255D, CDec(ubl.Element(Cac + "LegalMonetaryTotal").Element(Cbc + "TaxExclusiveAmount").Value))
            ' The first Note holds the SayiOkunusu wording of the 1506 total between '#' marks,
            ' followed by the currency code.
            Assert.Equal("Yalnız #Bin Beş Yüz Altı#" & durum.Kod, ubl.Elements(Cbc + "Note").First().Value)
        Next
    End Sub

    <Fact>
    Public Sub VergiNumarasiOlmayanAliciTcknIleTanimlanir()
        ' This invoice has no FATFISVERHESNO and only an eleven-digit FATFISTCKIMLIKNO.
        ' FaturaOlustur builds it without sending, so no lines or totals are needed.
        Veri.Ekle("FATFIS", "FATFISREFNO", 2313, "FATFISEVRAKNO1", "TST2026000002313", "FATFISTCKIMLIKNO", "12345678901", "FATFISGENTOPLAM", 10)
        Dim fat As New BelreZo.SFatura

        Dim bilgi = fat.FaturaOlustur(fat.FaturaModelDoldur(New List(Of Integer) From {2313})(0))

        Dim alici = bilgi.Invoice.AccountingCustomerParty.Party.PartyIdentification(0).ID
        ' The customer is then identified with the TCKN scheme, and the same number becomes the
        ' target customer's VKN/TCKN.
        Assert.Equal(("12345678901", "TCKN", "12345678901"), (alici.Value, alici.schemeID, bilgi.TargetCustomer.VknTckn))
    End Sub

    <Fact>
    Public Sub ListelerXmlDosyalariniYazarArsivListesiYazmaz()
        Dim fat As New BelreZo.SFatura
        Dim gidenNo = FaturaEkle(2321, "9876543210", "TL", ("L1", "ADET", 1, 50D))
        Gonder(fat, 2321)
        Dim gelenNo = FaturaEkle(2322, "1234567890", "TL", ("L2", "ADET", 1, 70D))
        ' Invoice 2322 is addressed to the program's VKN and sent from the second account, so the
        ' program sees it as incoming.
        Gonder(KarsiHesap(), 2322)

        Dim giden = GidenListe(fat, gidenNo)
        Dim gelen = GelenListe(fat, gelenNo)

        ' FATFISOZKOD3 reads "E-Fatura" because the recipient is a registered user.
        Assert.Equal(("9876543210", "E-Fatura"), (giden.FATFISVERHESNO, giden.FATFISOZKOD3))
        Assert.True(DosyaBekle(ParamList.EFatura.GGidenIndirilen & giden.FATFISVERHESNO & "_" & gidenNo & ".xml"))
        Assert.True(DosyaBekle(ParamList.EFatura.GGelenIndirilen & gelen.FATFISVERHESNO & "_" & gelenNo & ".xml"))
        Dim icerik = XDocument.Load(ParamList.EFatura.GGelenIndirilen & gelen.FATFISVERHESNO & "_" & gelenNo & ".xml")
        Assert.Equal(gelenNo, icerik.Root.Element(Cbc + "ID").Value)

        ' Archiving moves the downloaded file away (see 191). The archive listing at 144 must then
        ' still find the invoice.
        fat.FaturaArsivle(giden.FATFISACIKLAMA1, True, Yon.Giden, gidenNo, giden.FATFISVERHESNO)
        Assert.Equal(gidenNo, GidenListe(fat, gidenNo, arsiv:=True).FATFISEVRAKNO1)
        ' The pause gives any thread started by the archive listing time to write. If the file is
        ' still absent afterwards, the archive listing wrote nothing back into the download
        ' folder.
        Threading.Thread.Sleep(1500)
        Assert.False(IO.File.Exists(ParamList.EFatura.GGidenIndirilen & giden.FATFISVERHESNO & "_" & gidenNo & ".xml"))
    End Sub

    <Fact>
    Public Sub GelenFaturaOkunurOnaylanirReddedilirEArsivIptalEdilir()
        Dim fat As New BelreZo.SFatura, karsi = KarsiHesap()
        Dim onayNo = FaturaEkle(2331, "1234567890", "TL", ("H1", "ADET", 3, 7D), ("H2", "KGM", 2, 1D))
        Dim redNo = FaturaEkle(2332, "1234567890", "TL", ("H3", "ADET", 1, 1D))
        Dim arsivNo = FaturaEkle(2333, "5555555555", "TL", ("H4", "ADET", 1, 1D))
        Dim efaturaNo = FaturaEkle(2334, "9876543210", "TL", ("H5", "ADET", 1, 1D))
        ' Invoices 2331 and 2332 come in from the second account. 2333 goes to a VKN that GetKul
        ' does not know and is listed as E-Arşiv at 172. 2334 goes to a registered user, so it is
        ' an e-invoice.
        Gonder(karsi, 2331) : Gonder(karsi, 2332) : Gonder(fat, 2333) : Gonder(fat, 2334)
        Dim onayEttn = GelenListe(fat, onayNo).FATFISACIKLAMA1

        Dim hareket = fat.FaturaHareketList(onayEttn)
        Dim onay = fat.FaturaOnayla(onayEttn)
        Dim red = fat.FaturaReddet(GelenListe(fat, redNo).FATFISACIKLAMA1, "Fiyat hatalı")
        Dim iptal = fat.EArsivIptal(GidenListe(fat, arsivNo).FATFISACIKLAMA1)
        Dim efaturaIptal = fat.EArsivIptal(GidenListe(fat, efaturaNo).FATFISACIKLAMA1)

        Assert.Equal((onayNo, "1234567890"), (hareket.FATFISEVRAKNO1, hareket.FATFISVERHESNO))
        Assert.Equal({"ADET", "KG"}, hareket.FATHAREKET.Select(Function(h) h.FATHARSTKBRM))
        Assert.Equal({3, 2}, hareket.FATHAREKET.Select(Function(h) h.FATHARMIKTAR))
        Assert.True(onay.IsSucceded And red.IsSucceded And iptal.IsSucceded)
        Assert.Equal("Kabul Edildi", GelenListe(fat, onayNo).FATFISONAYNOT)
        ' Acceptance by the receiver shows up in the sender's outgoing listing as well as in the
        ' receiver's incoming one.
        Assert.Equal("Kabul Edildi", GidenListe(karsi, onayNo).FATFISONAYNOT)
        Assert.Equal("Reddedildi", GidenListe(karsi, redNo).FATFISONAYNOT)
        Assert.Equal(("E-Arşiv", "E-Arşiv İptal"), (GidenListe(fat, arsivNo).FATFISOZKOD3, GidenListe(fat, arsivNo).FATFISONAYNOT))
        ' EArsivIptal on an e-invoice, rather than an E-Arşiv document, must return an
        ' unsuccessful result.
        Assert.False(efaturaIptal.IsSucceded)
    End Sub

    <Fact>
    Public Sub FaturaArsivleDosyayiIkiYondeTasir()
        Dim fat As New BelreZo.SFatura
        Dim gidenNo = FaturaEkle(2341, "9876543210", "TL", ("R1", "ADET", 1, 1D))
        Gonder(fat, 2341)
        Dim gelenNo = FaturaEkle(2342, "1234567890", "TL", ("R2", "ADET", 1, 1D))
        Gonder(KarsiHesap(), 2342)
        ' Each direction picks its own listing and its own pair of folders, so the same archive
        ' calls are checked for outgoing and incoming files.
        For Each y In {Yon.Giden, Yon.Gelen}
            Dim fatura = If(y = Yon.Giden, GidenListe(fat, gidenNo), GelenListe(fat, gelenNo))
            Dim ad = fatura.FATFISVERHESNO & "_" & fatura.FATFISEVRAKNO1 & ".xml"
            Dim indirilen = If(y = Yon.Giden, ParamList.EFatura.GGidenIndirilen, ParamList.EFatura.GGelenIndirilen) & ad
            Dim arsiv = If(y = Yon.Giden, ParamList.EFatura.GGidenArsiv, ParamList.EFatura.GGelenArsiv) & ad
            ' The file must exist in the download folder before archiving, or the move at 190
            ' would have nothing to move.
            Assert.True(DosyaBekle(indirilen))

            ' With True, FaturaArsivle moves the vkn_number.xml file from the download folder into
            ' the archive folder. The invoice then appears in the archive listing with the same
            ' identifier.
            Assert.True(fat.FaturaArsivle(fatura.FATFISACIKLAMA1, True, y, fatura.FATFISEVRAKNO1, fatura.FATFISVERHESNO).IsSucceded)
            Assert.True(IO.File.Exists(arsiv) And Not IO.File.Exists(indirilen))
            Dim arsivde = If(y = Yon.Giden, GidenListe(fat, gidenNo, arsiv:=True), GelenListe(fat, gelenNo, arsiv:=True))
            Assert.Equal(fatura.FATFISACIKLAMA1, arsivde.FATFISACIKLAMA1)

            ' With False, the file moves back. This call's result is not asserted; only the file
            ' positions are checked.
            fat.FaturaArsivle(fatura.FATFISACIKLAMA1, False, y, fatura.FATFISEVRAKNO1, fatura.FATFISVERHESNO)
            Assert.True(IO.File.Exists(indirilen) And Not IO.File.Exists(arsiv))
        Next
    End Sub

    <Fact>
    Public Sub KullanicilarVeEtiketleriOkunur()
        Dim fat As New BelreZo.SFatura

        Dim liste = fat.GetKulList()
        Dim karsi = fat.GetKul("9876543210")

        Assert.Contains(liste, Function(k) k.KULVKN = "1234567890")
        Assert.Contains(liste, Function(k) k.KULVKN = "9876543210")
        Assert.NotEmpty(karsi)
        ' GetKul returns every label entry for a VKN, and each entry carries that VKN.
        Assert.All(karsi, Sub(k) Assert.Equal("9876543210", k.KULVKN))
        Assert.NotEmpty(karsi(0).KULALICIURN)
        ' One VKN can have several entries, and an entry may have an empty sender label.
        Assert.Equal({("urn:mail:defaultpk@ucuncu.com.tr", "urn:mail:defaultgb@ucuncu.com.tr"), ("urn:mail:faturapk@ucuncu.com.tr", "")},
                     fat.GetKul("4444444444").Select(Function(k) (k.KULALICIURN, k.KULGONDERICIURN)))
        ' Unknown and empty VKNs give an empty list, not Nothing.
        Assert.Empty(fat.GetKul("5555555555"))
        Assert.Empty(fat.GetKul(""))
    End Sub

    <Fact>
    Public Sub SayiOkunusuKurallari()
        Dim fat As New BelreZo.SFatura
        ' A thousand is read without a leading "Bir", but a million keeps it. In 11000 the "Bir"
        ' stays inside "On Bir Bin", and 2001001 shows both rules together.
        Assert.Equal("Sıfır", fat.SayiOkunusu(0))
        Assert.Equal("Bin İki Yüz Elli", fat.SayiOkunusu(1250))
        Assert.Equal("Bir Milyon", fat.SayiOkunusu(1000000))
        Assert.Equal("İki Milyon Bin Bir", fat.SayiOkunusu(2001001))
        Assert.Equal("On Bir Bin", fat.SayiOkunusu(11000))
    End Sub
End Class
