Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums

Public Class KodDonusumTests
    ''' <summary>
    ''' Built from the program's shared command, master name and user code; xUnit makes a fresh
    ''' instance for each test.
    ''' </summary>
    Private ReadOnly Isl As New ManageEIslemler(ObredexCommon.Islemler.Command, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)

    <Fact>
    Public Sub ErpKodlariEBelgeKodunaVeGeriDoner()
        ' The BirimTip argument sets the direction: TNU and Eta give e-document codes, while KodNo
        ' and Obredex give ERP codes back; lowercase "adet" shows that unit lookup ignores case.
        Assert.Equal("TRY", Isl.DovizDonusum("TL", BirimTip.TNU))
        Assert.Equal("C62", Isl.BirimDonusum("adet", BirimTip.Eta))
        Assert.Equal("KGM", Isl.BirimDonusum("KG", BirimTip.TNU))
        Assert.Equal("ADET", Isl.BirimDonusum("C62", BirimTip.KodNo))
        Assert.Equal("TL", Isl.DovizDonusum("TRY", BirimTip.Obredex))
    End Sub

    <Fact>
    Public Sub IkiKezDonusumAyniKoduVerirBilinmeyenKodAynenKalir()
        ' An e-document code fed back with the same BirimTip stays as it is, so a second
        ' conversion changes nothing.
        Assert.Equal("C62", Isl.BirimDonusum(Isl.BirimDonusum("ADET", BirimTip.TNU), BirimTip.TNU))
        Assert.Equal("TRY", Isl.DovizDonusum(Isl.DovizDonusum("TL", BirimTip.TNU), BirimTip.TNU))
        Assert.Equal("ADET", Isl.BirimDonusum(Isl.BirimDonusum("C62", BirimTip.KodNo), BirimTip.KodNo))
        ' A code with no mapping comes back unchanged.
        Assert.Equal("XYZ", Isl.BirimDonusum("XYZ", BirimTip.Eta))
    End Sub

    <Fact>
    Public Sub EnumAciklamasiVeTarihMetni()
        Dim con As New ObredexCommon.Obredex.Convert()
        Assert.Equal("Kabul Edildi", con.EnumToDescriptionStr(FaturaDurumGartevia.KabulEdildi))
        Assert.Equal("Hatalı", con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Hatali))
        ' DBNull and Nothing both give an empty string.
        Assert.Equal("", con.DateToSting(DBNull.Value))
        Assert.Equal("", con.DateToSting(Nothing))
        Assert.NotEqual("", con.DateToSting(New Date(2026, 1, 2, 14, 5, 0)))
    End Sub
End Class
