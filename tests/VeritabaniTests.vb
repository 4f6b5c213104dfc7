Imports ObredexCommon.Obredex.Data.Eta.Manage

''' <summary>
''' The program's reads from the ERP database, against the SQL Server stand-in.
''' </summary>
Public Class VeritabaniTests
    ''' <summary>
    ''' Each test inserts rows under its own reference numbers, keeping its reads apart from other
    ''' tests' rows.
    ''' </summary>
    <Fact>
    Public Sub FaturaModelDoldurBasliklariVeKalemleriSiraylaOkur()
        Veri.Ekle("FATFIS", "FATFISREFNO", 2001, "FATFISTAR", New Date(2026, 12, 3), "FATFISSAAT", "14:05:00", "FATFISDOVKOD", "TL",
                  "FATFISCARUNVAN", "KARŞI TİCARET", "FATFISGENTOPLAM", 1234.5D, "FATFISVERHESNO", "9876543210")
        Veri.Ekle("FATHAR", "FATHARREFNO", 2001, "FATHARSIRANO", 1, "FATHARSTKBRM", "ADET", "FATHARMIKTAR", 3, "FATHARFIYAT", 12.5D, "FATHARDOVTUTAR", 37.5D)
        ' Veri.Ekle fills the columns not given with 0, "" or a fixed date, never NULL.
        Veri.Ekle("FATHAR", "FATHARREFNO", 2001, "FATHARSIRANO", 2, "FATHARSTKBRM", "KG", "FATHARMIKTAR", 2, "FATHARDOVKOD", "TL")
        Veri.Ekle("FATFIS", "FATFISREFNO", 2002, "FATFISSAAT", "", "FATFISDOVKOD", "")

        ' Reference 2999 has no header row, so the request also covers a missing reference.
        Dim faturalar = New BelreZo.SFatura().FaturaModelDoldur(New List(Of Integer) From {2002, 2001, 2999})

        ' Results keep the requested order, and a missing reference still yields a model, with
        ' FATFISREFNO left at 0.
        Assert.Equal({2002, 2001, 0}, faturalar.Select(Function(f) f.FATFISREFNO))
        Dim fatura = faturalar(1)
        Assert.Equal(New Date(2026, 12, 3), fatura.FATFISTAR)
        ' The stored "14:05:00" comes back without seconds.
        Assert.Equal("14:05", fatura.FATFISSAAT)
        Assert.Equal("TRY", fatura.FATFISDOVKOD)
        ' Money totals come back as strings formatted "n2" in the current culture, while
        ' FATHARFIYAT stays a Decimal.
        Assert.Equal(1234.5D.ToString("n2"), fatura.FATFISGENTOPLAM)
        ' Line units go through the same conversion: ADET to C62, KG to KGM.
        Assert.Equal({"C62", "KGM"}, fatura.FATHAREKET.Select(Function(h) h.FATHARSTKBRM))
        Assert.Equal(12.5D, fatura.FATHAREKET(0).FATHARFIYAT)
        Assert.Equal(37.5D.ToString("n2"), fatura.FATHAREKET(0).FATHARDOVTUTAR)
        Assert.Equal("TRY", fatura.FATHAREKET(1).FATHARDOVKOD)
        ' An empty time stays empty, but an empty currency still becomes TRY.
        Assert.Equal("", faturalar(0).FATFISSAAT)
        Assert.Equal("TRY", faturalar(0).FATFISDOVKOD)
        ' A header with no lines gets an empty list, while the missing reference gets Nothing.
        Assert.Empty(faturalar(0).FATHAREKET)
        Assert.Null(faturalar(2).FATHAREKET)
    End Sub

    <Fact>
    Public Sub IrsaliyeModelDoldurBasliklariVeKalemleriSiraylaOkur()
        Veri.Ekle("IRSFIS", "IRSFISREFNO", 3001, "IRSFISTAR", New Date(2026, 12, 4), "IRSFISSAAT", "09:15:00", "IRSFISDOVKOD", "TL",
                  "IRSFISGENTOPLAM", 2500D, "IRSFISEVRAKNO1", "IRS2026000003001")
        Veri.Ekle("IRSHAR", "IRSHARREFNO", 3001, "IRSHARSIRANO", 1, "IRSHARSTKBRM", "ADET", "IRSHARMIKTAR", 5, "IRSHARDOVTUTAR", 99.999D)
        Veri.Ekle("IRSHAR", "IRSHARREFNO", 3001, "IRSHARSIRANO", 2, "IRSHARSTKBRM", "KG", "IRSHARMIKTAR", 7)

        ' 3999 is listed first, so the missing reference heads the result.
        Dim irsaliyeler = New BelreZo.SIrsaliye().IrsaliyeModelDoldur(New List(Of Integer) From {3999, 3001})

        Assert.Equal({0, 3001}, irsaliyeler.Select(Function(i) i.IRSFISREFNO))
        Dim irsaliye = irsaliyeler(1)
        Assert.Equal("09:15", irsaliye.IRSFISSAAT)
        Assert.Equal("TRY", irsaliye.IRSFISDOVKOD)
        Assert.Equal(2500D.ToString("n2"), irsaliye.IRSFISGENTOPLAM)
        Assert.Equal({"C62", "KGM"}, irsaliye.IRSHAREKET.Select(Function(h) h.IRSHARSTKBRM))
        Assert.Equal({5, 7}, irsaliye.IRSHAREKET.Select(Function(h) h.IRSHARMIKTAR))
        ' 99.999 rounds to 100.00 under "n2".
        Assert.Equal(100D.ToString("n2"), irsaliye.IRSHAREKET(0).IRSHARDOVTUTAR)
    End Sub

    <Fact>
    Public Sub IsletmeVeToplamKayitlariVeritabanindanOkunur()
        ' Inserts the business row only on the first call in a run, so repeated calls add no
        ' duplicates.
        Veri.IsletmeyiHazirla()
        Veri.Ekle("FATFISTOPLAM", "FATFISREFNO", 2101, "EPOSTA", "a@b.example", "ADRFATTELEFON", "0312", "EGONDERIMSEKLI", "2")
        Veri.Ekle("IRSFISTOPLAM", "IRSFISREFNO", 3101, "SURUCUADI", "Ahmet", "TASUNVAN", "NAKLİYAT A.Ş.", "ARACPLAKA", "06ABC123", "ADRFATIL", "Ankara")
        Dim komut = ObredexCommon.Islemler.Command

        Dim isletme = New ManageEIslemler(komut, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod).SelectIsletmeBilgileri()
        Dim fatToplam = New ManageFatura(komut, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod).SelectFatFisToplam(2101)
        ' ManageIrsaliye needs KulSevNo as well as the arguments the other two managers take.
        Dim irsToplam = New ManageIrsaliye(komut, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod, ObredexCommon.Islemler.KulSevNo).SelectIrsFisToplam(3101)

        Assert.Equal(("BELREZO TEST A.Ş.", "1234567890", "İstanbul"), (isletme.Unvan, isletme.VergiDairesiHesapNo, isletme.Sehir))
        Assert.Equal(("a@b.example", "0312", "2"), (fatToplam.Eposta, fatToplam.AdrFatTelefon, fatToplam.EGonderimSekli))
        Assert.Equal(("Ahmet", "NAKLİYAT A.Ş.", "06ABC123", "Ankara"), (irsToplam.SurucuAdi, irsToplam.TasUnvan, irsToplam.AracPlaka, irsToplam.AdrFatIl))
        ' For a reference with no row, SelectFatFisToplam still returns an object, whose Eposta is
        ' Nothing.
        Assert.Null(New ManageFatura(komut, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod).SelectFatFisToplam(2199).Eposta)
    End Sub

    <Fact>
    Public Sub CIntIleOkunanSutundakiNullFaturaModelDoldurdaHataVerir()
        ' Passing Nothing stores DBNull in FATHARSIRANO, unlike the 0 that Veri.Ekle would fill in
        ' for an unnamed column.
        Veri.Ekle("FATHAR", "FATHARREFNO", 2201, "FATHARSIRANO", Nothing)

        Assert.ThrowsAny(Of InvalidCastException)(Function() New BelreZo.SFatura().FaturaModelDoldur(New List(Of Integer) From {2201}))
    End Sub
End Class
