Imports System.IO
Imports System.Threading
Imports BelreZo
Imports BelreZo.SIrsaliyeGartevia
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Params.ParamList
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums

''' <summary>
''' The e-despatch operations of SIrsaliye against the integrator stand-in, on despatches the tests write
''' into the database stand-in. "belrezo" (1234567890) is the program's account, "karsi"
''' (9876543210) the other party. Each test gets fresh download folders, and a non-archive listing
''' counts as done only when every listed file is written there.
''' </summary>
Public Class IrsaliyeTests
    ' Makes the document numbers of one run differ from those of an earlier run on the same stand-in.
    Shared ReadOnly Damga As String = (Date.Now.Ticks \ TimeSpan.TicksPerSecond Mod 100000).ToString("00000")

    ''' <summary>
    ''' This runs before each test and gives both download settings fresh folders, so every file
    ''' checked was written during that test. The archive folder settings are left unchanged.
    ''' </summary>
    Sub New()
        Veri.FormlariBaslat()
        EIrsaliye.GGelenIndirilen = YeniKlasor()
        EIrsaliye.GGidenIndirilen = YeniKlasor()
    End Sub

    <Fact>
    Public Sub GonderIrsIrsaliye12yiGonderir()
        ' IrsaliyeYaz first deletes any earlier rows for refno 12, so the same refno can be
        ' written again on each run.
        Dim no = IrsaliyeYaz(12, "9876543210")
        Dim irs As New SIrsaliye

        Dim fisler = irs.IrsaliyeModelDoldur(New List(Of Integer) From {12})
        Dim yanit = irs.IrsaliyeGonder(fisler(0))

        Assert.True(yanit.IsSucceded)
        ' The listing by number must hold exactly this despatch, with the recipient VKN taken from
        ' its row.
        Assert.Equal("9876543210", Listele(irs, Yon.Giden, no).Single().IRSFISVERHESNO)
    End Sub

    <Fact>
    Public Sub GonderilenUblSurucuVeTasiyiciyiYalnizcaTamsaTasir()
        ' Despatch 4001 has full driver and carrier fields: the driver's name and TCKN, and the
        ' carrier's eleven-digit number, title and plate.
        Dim tam = IrsaliyeYaz(4001, "9876543210", "SURUCUADI", "Ahmet", "SURUCUSOYADI", "Yılmaz", "TCKIMLIKNO", "12345678901",
                              "TCKIMLIKNOTASIYICI", "11111111110", "TASUNVAN", "NAKLİYAT A.Ş.", "ARACPLAKA", "06ABC123")
        Dim eksik = IrsaliyeYaz(4002, "9876543210", "SURUCUADI", "Ahmet", "SURUCUSOYADI", "Yılmaz", "TCKIMLIKNOTASIYICI", "2222222222")
        Dim s As New SIrsaliye

        ' One IrsaliyeModelDoldur call fills both refnos, and each model is sent separately.
        For Each fis In s.IrsaliyeModelDoldur(New List(Of Integer) From {4001, 4002})
            Assert.True(s.IrsaliyeGonder(fis).IsSucceded)
        Next
        Dim belge = Ubl(s, tam), eksikBelge = Ubl(s, eksik)

        Assert.Equal(tam, Deger(belge, "ID"))
        ' The supplier is the logged-in account's VKN, VKN scheme and title, not data from the
        ' despatch row.
        Assert.Equal({"1234567890", "VKN", "BELREZO TEST A.Ş."}, Taraf(belge, "DespatchSupplierParty"))
        Assert.Equal({"9876543210", "VKN", "KARŞI TİCARET"}, Taraf(belge, "DeliveryCustomerParty"))
        ' The customer's street is ADRFATADRES1 "Gazi Mah. " joined with ADRFATADRES2 "1. Sok.".
        ' The trailing space in the first part gives the single space in "Gazi Mah. 1. Sok.".
        Assert.Equal("Gazi Mah. 1. Sok.", Deger(belge, "DeliveryCustomerParty", "Party", "PostalAddress", "StreetName"))
        Dim adres = Yol(belge, "Shipment", "Delivery", "DeliveryAddress")
        ' The delivery address comes from the IRSFIS address columns written by IrsaliyeYaz, in
        ' the order street, district, city, postal code, country.
        Assert.Equal({"Atatürk Bulvarı 5", "Çankaya", "Ankara", "06100", "Türkiye"},
                     {"StreetName", "CitySubdivisionName", "CityName", "PostalZone"}.Select(Function(a) Deger(adres, a)).Concat({Deger(adres, "Country", "Name")}))
        Dim surucu = Yol(belge, "Shipment", "ShipmentStage", "DriverPerson")
        Assert.Equal({"Ahmet", "Yılmaz", "12345678901"}, {"FirstName", "FamilyName", "NationalityID"}.Select(Function(a) Deger(surucu, a)))
        ' CarrierParty sits directly under Shipment/Delivery, with no Party wrapper, so Taraf is
        ' called with icinde False. The eleven-digit carrier number gets the TCKN scheme.
        Assert.Equal({"11111111110", "TCKN", "NAKLİYAT A.Ş."}, Taraf(Yol(belge, "Shipment", "Delivery"), "CarrierParty", False))
        Assert.Equal("06ABC123", Deger(belge, "Shipment", "TransportHandlingUnit", "TransportEquipment", "ID"))
        Dim kalemler = belge.Elements().Where(Function(e) e.Name.LocalName = "DespatchLine")
        Assert.Equal({"1", "2"}, kalemler.Select(Function(k) Deger(k, "ID")))
        Assert.Equal({"Pamuk iplik", "Düğme"}, kalemler.Select(Function(k) Deger(k, "Item", "Name")))
        Assert.Equal({"STK-1", "STK-2"}, kalemler.Select(Function(k) Deger(k, "Item", "SellersItemIdentification", "ID")))
        ' Val reads the quantity text with '.' as the decimal point whatever the culture, and CDec
        ' turns it into a Decimal for comparison.
        Assert.Equal({40D, 250D}, kalemler.Select(Function(k) CDec(Val(Deger(k, "DeliveredQuantity")))))
        ' The program's units are mapped to UBL unit codes: "KG" becomes KGM and "ADET" becomes
        ' C62.
        Assert.Equal({"KGM", "C62"}, kalemler.Select(Function(k) CStr(Yol(k, "DeliveredQuantity").Attribute("unitCode"))))
        Assert.Null(Yol(eksikBelge, "Shipment", "ShipmentStage"))
        Assert.Null(Yol(eksikBelge, "Shipment", "Delivery", "CarrierParty"))
        ' Only the driver and carrier parts are dropped for the incomplete despatch; the delivery
        ' address is still sent.
        Assert.Equal("Ankara", Deger(eksikBelge, "Shipment", "Delivery", "DeliveryAddress", "CityName"))
    End Sub

    <Fact>
    Public Sub IrsaliyeOlusturKalemleriMusteriKimliginiVeSevkSaatiniFistenAlir()
        ' The recipient VKN is empty, and the TCKN is written by a separate parameterized UPDATE
        ' because IrsaliyeYaz has no argument for that column.
        IrsaliyeYaz(4003, "")
        Using baglanti As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString),
              komut As New SqlCommand("UPDATE IRSFIS SET IRSFISTCKIMLIKNO = @Tckn WHERE IRSFISREFNO = @RefNo", baglanti)
            komut.Parameters.AddWithValue("@Tckn", "12345678901")
            komut.Parameters.AddWithValue("@RefNo", 4003)
            baglanti.Open()
            komut.ExecuteNonQuery()
        End Using
        Dim s As New SIrsaliye

        ' IrsaliyeOlustur builds the UBL model without sending it, so the model can be checked
        ' directly.
        Dim irsaliye = s.IrsaliyeOlustur(s.IrsaliyeModelDoldur(New List(Of Integer) From {4003})(0)).DespatchAdvice

        Assert.Equal({"1", "2"}, irsaliye.DespatchLine.Select(Function(k) k.ID.Value))
        ' Both the delivery and the buyer customer parties must carry the TCKN with scheme "TCKN".
        For Each parti In {irsaliye.DeliveryCustomerParty, irsaliye.BuyerCustomerParty}
            Assert.Equal(("12345678901", "TCKN"), (parti.Party.PartyIdentification(0).ID.Value, parti.Party.PartyIdentification(0).ID.schemeID))
        Next
        ' The despatch time comes from IRSFISSAAT "10:30:00".
        Assert.Equal(New TimeSpan(10, 30, 0), irsaliye.Shipment.Delivery.Despatch.ActualDespatchTime.Value.TimeOfDay)
    End Sub

    <Fact>
    Public Sub GidenVeGelenListeleriBelgeleriKlasorlereYazar()
        Dim s As New SIrsaliye
        Dim giden = IrsaliyeYaz(4011, "9876543210")
        Assert.True(s.IrsaliyeGonder(s.IrsaliyeModelDoldur(New List(Of Integer) From {4011})(0)).IsSucceded)
        ' Despatch 4012 is sent by the second account, so it appears in this account's incoming
        ' listing.
        Dim gelen = KarsidanGonder(4012)

        ' With an empty number, each listing returns every document, including other tests'
        ' documents. Listele waits until all of their files exist.
        Dim gidenler = Listele(s, Yon.Giden, "")
        Dim gelenler = Listele(s, Yon.Gelen, "")

        Assert.Equal("9876543210", gidenler.Single(Function(i) i.IRSFISEVRAKNO1 = giden).IRSFISVERHESNO)
        Assert.Equal("9876543210", gelenler.Single(Function(i) i.IRSFISEVRAKNO1 = gelen).IRSFISVERHESNO)
        ' Both files are named after the sender's VKN 9876543210. For the incoming file this holds
        ' because KarsidanGonder overwrites the supplier identification.
        Assert.Equal(giden, Deger(Bekle(EIrsaliye.GGidenIndirilen & "9876543210_" & giden & ".xml"), "ID"))
        Assert.Equal("1234567890", Deger(Bekle(EIrsaliye.GGelenIndirilen & "9876543210_" & gelen & ".xml"), "DeliveryCustomerParty", "Party", "PartyIdentification", "ID"))
    End Sub

    <Fact>
    Public Sub IrsaliyeArsivleGelenIrsaliyeyiArsiveAlirVeGeriCikarir()
        Dim s As New SIrsaliye
        Dim no = KarsidanGonder(4021), digerNo = KarsidanGonder(4022)
        ' This listing writes its files into the current folder. The folder is then replaced, so
        ' the empty check at 350 sees only files written after archiving.
        Dim id = Listele(s, Yon.Gelen, no).Single().IRSFISACIKLAMA1
        EIrsaliye.GGelenIndirilen = YeniKlasor()

        ' With True, IrsaliyeArsivle archives the despatch by its identifier. The archive listing
        ' at 344 must contain it.
        Assert.True(s.IrsaliyeArsivle(id, True).IsSucceded)
        Dim arsivde = s.GelenIrsaliyeList(Nothing, Nothing, 9999, True, "")
        ' The pause gives any download thread from the archive listing time to write before the
        ' folder is read.
        Thread.Sleep(1000)
        Dim arsivKlasoru = Directory.GetFiles(EIrsaliye.GGelenIndirilen)
        Dim disarida = Listele(s, Yon.Gelen, "")

        Assert.Contains(id, arsivde.Select(Function(i) i.IRSFISACIKLAMA1))
        Assert.Empty(arsivKlasoru)
        ' The incoming listing holds documents from other tests too, so it is narrowed to the two
        ' numbers. Only the unarchived one may remain.
        Assert.Equal({digerNo}, disarida.Select(Function(i) i.IRSFISEVRAKNO1).Where(Function(n) n = no Or n = digerNo))
        Assert.True(s.IrsaliyeArsivle(id, False).IsSucceded)
        ' With False, IrsaliyeArsivle brings the despatch back into the incoming listing under the
        ' same identifier.
        Assert.Equal(id, Listele(s, Yon.Gelen, no).Single().IRSFISACIKLAMA1)
    End Sub

    <Fact>
    Public Sub IrsaliyeHareketListGelenIrsaliyeninAdresiniVeKalemleriniOkur()
        Dim s As New SIrsaliye
        Dim no = KarsidanGonder(4031)

        Dim irs = s.IrsaliyeHareketList(Listele(s, Yon.Gelen, no).Single().IRSFISACIKLAMA1)

        ' IRSFISVERHESNO is the customer's VKN from the received document. That is the program's
        ' own account, because KarsidanGonder writes the despatch with 1234567890 as recipient.
        Assert.Equal({no, "1234567890", "Atatürk Bulvarı 5", "Çankaya", "Ankara", "06100", "Türkiye"},
                     {irs.IRSFISEVRAKNO1, irs.IRSFISVERHESNO, irs.IRSFISADRES1, irs.IRSFISILCE, irs.IRSFISIL, irs.IRSFISPOSTAKOD, irs.IRSFISULKE})
        Assert.Equal({"Pamuk iplik", "Düğme"}, irs.IRSHAREKET.Select(Function(h) h.IRSHARSTKCINS))
        Assert.Equal({"STK-1", "STK-2"}, irs.IRSHAREKET.Select(Function(h) h.IRSHARSTKKOD))
        ' Units are mapped back from UBL codes to the program's names, KG and ADET.
        Assert.Equal({"KG", "ADET"}, irs.IRSHAREKET.Select(Function(h) h.IRSHARSTKBRM))
        Assert.Equal({40, 250}, irs.IRSHAREKET.Select(Function(h) h.IRSHARMIKTAR))
        Assert.Equal("Kutulu", irs.IRSHAREKET(1).IRSHARACIKLAMA)
    End Sub

    <Fact>
    Public Sub IrsaliyeCevaplaninMiktarlariGonderenTarafindaOkunur()
        Dim s As New SIrsaliye
        Dim no = KarsidanGonder(4032)
        Dim id = Listele(s, Yon.Gelen, no).Single().IRSFISACIKLAMA1
        Dim satirlar As New List(Of ReceiptAdviceLineInfo) From {
            New ReceiptAdviceLineInfo With {.LineId = "1", .ReceivedQuantity = 40},
            New ReceiptAdviceLineInfo With {.LineId = "2", .ReceivedQuantity = 200, .RejectedQuantity = 30, .RejectReason = "Kırık", .ShortQuantity = 20}}

        ' The receiver answers. The result is then read on the sender's side, through the sender's
        ' own outgoing listing.
        Assert.True(s.IrsaliyeCevapla(id, Date.Today, "Ali Veli", "Mehmet Şoför", "Eksik teslim", satirlar).IsSucceded)
        Dim gonderen = Karsi()
        Dim giden = Listele(gonderen, Yon.Giden, no).Single()
        Dim cevap = gonderen.IrsaliyeCevapSorgula(giden.IRSFISACIKLAMA1).IRSHAREKET

        Assert.Equal({"KG", "ADET"}, cevap.Select(Function(h) h.IRSHARSTKBRM))
        Assert.Equal({40, 250}, cevap.Select(Function(h) h.IRSHARMIKTAR))
        Assert.Equal({40D, 200D}, cevap.Select(Function(h) h.IRSHARTESALINANMIK))
        Assert.Equal({0D, 30D}, cevap.Select(Function(h) h.IRSHARREDMIK))
        Assert.Equal({0D, 20D}, cevap.Select(Function(h) h.IRSHAREKSIKMIK))
        Assert.Equal("Kırık", cevap(1).IRSHARREDSEBEP)
        ' Receiving less than was delivered gives the partial-approval status, stored as its
        ' integer in text form.
        Assert.Equal(CInt(DespatchStatus.PartialApproved).ToString, giden.IRSFISONAYKOD)
    End Sub

    <Fact>
    Public Sub GetKulListKayitliKullanicilariEtiketleriyleVerir()
        ' The second account's registered title, labels and KULFLAG come from the user list, where
        ' its VKN appears exactly once.
        Dim kul = New SIrsaliye().GetKulList().Single(Function(k) k.KULVKN = "9876543210")

        Assert.Equal(("KARSI TICARET LTD. STI.", "urn:mail:defaultpk@karsi.com.tr", "urn:mail:defaultgb@karsi.com.tr", True),
                     (kul.KULUNVAN, kul.KULALICIURN, kul.KULGONDERICIURN, kul.KULFLAG))
    End Sub

    <Fact>
    Public Sub GetKulBilinenVknIcinEtiketleriBilinmeyenIcinBosListeVerir()
        Dim s As New SIrsaliye

        Dim kul = s.GetKul("1234567890").Single()

        Assert.Equal(("1234567890", "BELREZO TEKSTIL SANAYI VE TICARET A.S.", "urn:mail:defaultpk@belrezo.com.tr", "urn:mail:defaultgb@belrezo.com.tr"),
                     (kul.KULVKN, kul.KULUNVAN, kul.KULALICIURN, kul.KULGONDERICIURN))
        ' One VKN can have several label entries, and a sender label may be empty.
        Assert.Equal({("urn:mail:defaultpk@ucuncu.com.tr", "urn:mail:defaultgb@ucuncu.com.tr"), ("urn:mail:faturapk@ucuncu.com.tr", "")},
                     s.GetKul("4444444444").Select(Function(k) (k.KULALICIURN, k.KULGONDERICIURN)))
        ' An unregistered VKN gives an empty list, not Nothing.
        Assert.Empty(s.GetKul("1111111111"))
    End Sub

    ''' <summary>Writes despatch refno (two lines and its totals row, with the named totals columns) and returns its number.</summary>
    Private Shared Function IrsaliyeYaz(refno As Integer, aliciVkn As String, ParamArray toplam() As Object) As String
        ' The prefix depends on the recipient: documents addressed to the program's VKN get "KRI",
        ' all others "BLI". Then come the year, the run stamp and the refno padded to four digits,
        ' so refno 12 ends in "0012".
        Dim no = If(aliciVkn = "1234567890", "KRI", "BLI") & Date.Today.Year & Damga & refno.ToString("0000")
        Using baglanti As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            ' Each entry becomes a delete by refno. For example, "IRSFIS.IRSFISREFNO" turns into
            ' "DELETE FROM IRSFIS WHERE IRSFISREFNO = @RefNo". Rows from a previous run with the
            ' same refno therefore cannot add duplicate lines.
            For Each sutun In {"IRSFIS.IRSFISREFNO", "IRSHAR.IRSHARREFNO", "IRSFISTOPLAM.IRSFISREFNO"}
                Using komut As New SqlCommand("DELETE FROM " & sutun.Replace(".", " WHERE ") & " = @RefNo", baglanti)
                    komut.Parameters.AddWithValue("@RefNo", refno)
                    komut.ExecuteNonQuery()
                End Using
            Next
        End Using
        ' The business setup runs after the deletes and before the new rows are inserted.
        Veri.IsletmeyiHazirla()
        Veri.Ekle("IRSFIS", "IRSFISREFNO", refno, "IRSFISTAR", Date.Today, "IRSFISSAAT", "10:30:00", "IRSFISEVRAKNO1", no, "IRSFISCARUNVAN", "KARŞI TİCARET", "IRSFISVERHESNO", aliciVkn,
                  "IRSFISULKE", "Türkiye", "IRSFISIL", "Ankara", "IRSFISILCE", "Çankaya", "IRSFISADRES1", "Atatürk Bulvarı 5", "IRSFISPOSTAKOD", "06100")
        Veri.Ekle("IRSHAR", "IRSHARREFNO", refno, "IRSHARSIRANO", 1, "IRSHARSTKKOD", "STK-1", "IRSHARSTKCINS", "Pamuk iplik", "IRSHARSTKBRM", "KG", "IRSHARMIKTAR", 40)
        Veri.Ekle("IRSHAR", "IRSHARREFNO", refno, "IRSHARSIRANO", 2, "IRSHARSTKKOD", "STK-2", "IRSHARSTKCINS", "Düğme", "IRSHARSTKBRM", "ADET", "IRSHARMIKTAR", 250, "IRSHARACIKLAMA", "Kutulu")
        ' The fixed totals columns come first, then the caller's pairs. toplam must alternate
        ' column name and value, like the other Veri.Ekle arguments.
        Veri.Ekle("IRSFISTOPLAM", New Object() {"IRSFISREFNO", refno, "ADRFATIL", "İzmir", "ADRFATADRES1", "Gazi Mah. ", "ADRFATADRES2", "1. Sok."}.Concat(toplam).ToArray())
        Return no
    End Function

    ''' <summary>The "karsi" account sends despatch refno to belrezo as its own supplier; returns its number.</summary>
    Private Shared Function KarsidanGonder(refno As Integer) As String
        Dim no = IrsaliyeYaz(refno, "1234567890")
        Dim gonderen = Karsi()
        ' The model is filled and built under the second account. Its supplier and seller parties
        ' are then overwritten with that account's VKN and registered title. The document is sent
        ' through the integrator client directly, not through IrsaliyeGonder.
        Dim bilgi = gonderen.IrsaliyeOlustur(gonderen.IrsaliyeModelDoldur(New List(Of Integer) From {refno})(0))
        For Each t In {bilgi.DespatchAdvice.DespatchSupplierParty, bilgi.DespatchAdvice.SellerSupplierParty}
            t.Party.PartyIdentification(0).ID.Value = "9876543210"
            t.Party.PartyName.Name.Value = "KARSI TICARET LTD. STI."
        Next
        Assert.True(gonderen.kullanici.SendDespatch({bilgi}).IsSucceded)
        Return no
    End Function

    Private Shared Function Karsi() As SIrsaliye
        ' The shared credentials are swapped only while SIrsaliye is built and restored in
        ' Finally, even on failure. Every other New SIrsaliye keeps using the program account.
        Dim ad = EIrsaliye.GEntegratorKullaniciAdi, sifre = EIrsaliye.GEntegratorSifre
        Try
            EIrsaliye.GEntegratorKullaniciAdi = "karsi"
            EIrsaliye.GEntegratorSifre = "karsi123"
            Return New SIrsaliye
        Finally
            EIrsaliye.GEntegratorKullaniciAdi = ad
            EIrsaliye.GEntegratorSifre = sifre
        End Try
    End Function

    ''' <summary>A non-archive listing (no = "" for all), after its background thread has written every listed file.</summary>
    Private Shared Function Listele(s As SIrsaliye, yonu As Yon, no As String) As List(Of ModelIrsaliyeGrup.IRSFIS)
        ' Both dates are Nothing, so the number is the only filter. With no = "" the wait covers
        ' every listed document, and Bekle throws if any file is never written.
        Dim liste = If(yonu = Yon.Gelen, s.GelenIrsaliyeList(Nothing, Nothing, 9999, False, no), s.GidenIrsaliyeList(Nothing, Nothing, 9999, False, no))
        Dim klasor = If(yonu = Yon.Gelen, EIrsaliye.GGelenIndirilen, EIrsaliye.GGidenIndirilen)
        For Each i In liste
            Bekle(klasor & i.IRSFISVERHESNO & "_" & i.IRSFISEVRAKNO1 & ".xml")
        Next
        Return liste
    End Function

    ''' <summary>The stored UBL of an outgoing despatch, as GidenIrsaliyeList writes it.</summary>
    Private Shared Function Ubl(s As SIrsaliye, no As String) As XElement
        Dim i = Listele(s, Yon.Giden, no).Single()
        ' The file name uses the VKN from the listing, so it matches the name the listing thread
        ' writes.
        Return Bekle(EIrsaliye.GGidenIndirilen & i.IRSFISVERHESNO & "_" & no & ".xml")
    End Function

    Private Shared Function Bekle(dosya As String) As XElement
        ' It tries up to 150 times at 100 ms, about fifteen seconds. A load error is ignored while
        ' retries remain, because the file can exist before it is fully written. The When filter
        ' lets the error on the last try propagate.
        For deneme = 1 To 150
            Try
                If File.Exists(dosya) Then Return XDocument.Load(dosya).Root
            Catch ex As Exception When deneme < 150
            End Try
            Thread.Sleep(100)
        Next
        ' This is reached only if the file never appeared, and it fails the test with the path.
        Throw New Sdk.XunitException("not written: " & dosya)
    End Function

    Private Shared Function YeniKlasor() As String
        ' The trailing separator lets callers append file names by concatenation.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "irs_" & Guid.NewGuid.ToString("N"))).FullName & Path.DirectorySeparatorChar
    End Function

    ''' <summary>The element reached from e through children of these local names, or Nothing.</summary>
    Private Shared Function Yol(e As XElement, ParamArray adlar() As String) As XElement
        ' Each step matches by local name only, so UBL namespaces need not be given, and the first
        ' matching child is taken. A missing step at any depth returns Nothing instead of
        ' throwing.
        For Each ad In adlar
            If e Is Nothing Then Return Nothing
            e = e.Elements().FirstOrDefault(Function(c) c.Name.LocalName = ad)
        Next
        Return e
    End Function

    Private Shared Function Deger(e As XElement, ParamArray adlar() As String) As String
        Dim x = Yol(e, adlar)
        ' Nothing for a missing element lets Assert.Equal report the mismatch instead of a null
        ' reference exception.
        Return If(x Is Nothing, Nothing, x.Value)
    End Function

    ''' <summary>Identifier, its scheme and name of a party (under Party unless icinde is False).</summary>
    Private Shared Function Taraf(e As XElement, ad As String, Optional icinde As Boolean = True) As String()
        Dim p = If(icinde, Yol(e, ad, "Party"), Yol(e, ad))
        ' The party and its identification must exist, or id.Value throws. A missing schemeID
        ' attribute gives Nothing through CStr.
        Dim id = Yol(p, "PartyIdentification", "ID")
        Return {id.Value, CStr(id.Attribute("schemeID")), Deger(p, "PartyName", "Name")}
    End Function
End Class
