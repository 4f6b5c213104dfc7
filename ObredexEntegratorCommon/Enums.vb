Namespace Obredex.Ent.Common.Enums
    ''' <summary>
    ''' The direction of an e-document: incoming (Gelen) or outgoing (Giden).
    ''' </summary>
    Public Enum Yon
        Gelen = 0
        Giden = 1
    End Enum

    ''' <summary>
    ''' An e-invoice status as shown to the user.
    ''' </summary>
    Public Enum FaturaDurumGartevia
        <ComponentModel.Description("Hazırlanmadı")> Hazirlanmadi
        <ComponentModel.Description("Gönderilmedi")> Gonderilmedi
        <ComponentModel.Description("Taslak")> Taslak
        <ComponentModel.Description("İptal")> Iptal
        <ComponentModel.Description("İade")> Iade
        <ComponentModel.Description("Kuyrukta")> Kuyrukta
        <ComponentModel.Description("İşleniyor")> Isleniyor
        <ComponentModel.Description("GİB'e Gönderildi")> GIBeGonderildi
        <ComponentModel.Description("Kabul Edildi")> KabulEdildi
        <ComponentModel.Description("Kabul Beklemede")> KabulBeklemede
        <ComponentModel.Description("Reddedildi")> Reddedildi
        <ComponentModel.Description("E-Arşiv İptal")> EArsivIptal
        <ComponentModel.Description("Hata")> Hata
    End Enum

    ''' <summary>
    ''' An e-despatch status as shown to the user.
    ''' </summary>
    Public Enum IrsaliyeDurumGartevia
        <ComponentModel.Description("Taslak")> Taslak
        <ComponentModel.Description("İptal Edildi")> IptalEdildi
        <ComponentModel.Description("Kuyrukta")> Kuyrukta
        <ComponentModel.Description("İşleniyor")> Isleniyor
        <ComponentModel.Description("GİB Tarafından Teslim Alındı")> GıbıTarafindanTeslimAlindi
        <ComponentModel.Description("Kabul")> Kabul
        <ComponentModel.Description("Arşivlendi / Kısmi Kabul")> ArsivlendiKismiKabul
        <ComponentModel.Description("Süreç Bekleniyor")> SurecBekleniyor
        <ComponentModel.Description("Hatalı")> Hatali
    End Enum
End Namespace

Namespace Obredex.Ent.Data.Model.Kullanici
    ''' <summary>
    ''' A registered e-document user with one sender and one receiver alias.
    ''' </summary>
    Public Class KullaniciGartevia
        Public KULFLAG As Boolean
        Public KULVKN As String
        Public KULUNVAN As String
        Public KULTIPI As String
        Public KULALICIURN As String
        Public KULGONDERICIURN As String
        Public KULILKKAYITTAR As Date
        Public KULSISTEMKAYITTAR As Date
    End Class
End Namespace
