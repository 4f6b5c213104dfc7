''' <summary>
''' The prepaid credit left, as SFatura.KontorGetir (Form1's SimpleButton9) asks the prepaid-credit
''' stand-in for it, on a ledger this test writes.
''' </summary>
Public Class KontorTests
    <Fact>
    Public Sub KontorGetirYuklenendenKullanilaniDusenKalaniVerir()
        ' Only the first account's records should count; the expected sum leaves out the second
        ' account's 999.
        Dim defter As New XElement("kontor",
            New XElement("hesap", New XAttribute("UserName", "YOUR_USERNAME"), New XAttribute("Password", "YOUR_PASSWORD"), New XAttribute("CoId", "2342"),
                Kayit("2026-11-01", "yuklenen", 1000), Kayit("2026-11-01", "kullanilan", 40),
                Kayit("2026-11-02", "kullanilan", 15), Kayit("2026-11-05", "yuklenen", 250), Kayit("2026-11-05", "kullanilan", 5)),
            New XElement("hesap", New XAttribute("UserName", "BASKA"), New XAttribute("Password", "x"), New XAttribute("CoId", "1"),
                Kayit("2026-11-01", "yuklenen", 999)))
        ' The ledger is saved to the path in KONTOR_DEFTERI before KontorGetir runs.
        defter.Save(Environment.GetEnvironmentVariable("KONTOR_DEFTERI"))

        ' Loaded minus used: 1000 - 40 - 15 + 250 - 5 = 1190.
        Assert.Equal(1000 - 40 - 15 + 250 - 5, New BelreZo.SFatura().KontorGetir())
    End Sub

    Private Shared Function Kayit(tarih As String, tur As String, miktar As Integer) As XElement
        ' The tur argument becomes the attribute name, so a record's kind is which attribute it
        ' carries.
        Return New XElement("kayit", New XAttribute("tarih", tarih), New XAttribute("vkn", "1234567890"), New XAttribute("ortak", "P01"), New XAttribute(tur, miktar))
    End Function
End Class
