' Connects the accounting database to an e-invoice integration web service: it reads invoice
' headers and lines from SQL tables into FATFIS and FATHAR models, turns one model into a
' structured invoice and sends it, lists incoming and outgoing invoices, answers or archives them,
' and reads prepaid credit balances. FaturaModelDoldur loads models, FaturaOlustur builds the
' header and calls FaturaKalemleriniOlustur for the lines and SayiOkunusu for the amount-in-words
' note, and FaturaGonder submits the result. Apart from KontorGetir, each service call goes
' through the kullanici client, which Login sets up with the configured endpoint and credentials
' and which the constructor calls first. The two list methods start DosyalariOlustur on a separate
' thread to save each listed invoice's XML under a name that FaturaArsivle later moves between the
' downloaded and archive folders.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.ServiceModel
Imports System.Windows.Forms

Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.Eta.Manage


''' <summary>
''' Each instance holds one service client and one SQL connection. Its methods read and replace that
''' shared state without locking, and the background download thread started by the list methods
''' uses the same client while the caller goes on using the instance.
''' </summary>
Public Class SFatura

    ''' <summary>
    ''' Used by every service method except KontorGetir. The field initializer creates a bare client
    ''' before the constructor runs, and Login replaces it with one that has the configured address
    ''' and credentials. If Login throws in the constructor, this bare client stays in place.
    ''' </summary>
    Public kullanici As New SFaturaGartevia.IntegrationClient
    Public Kontorkullanici As New SFaturaGartevia.IntegrationClient

    Public listFatFisToplam As New ManageFatura.FatFisTopResult

    ''' <summary>
    ''' Built once per instance from the shared command's connection string. Only FaturaModelDoldur
    ''' uses it; it opens the connection at the start of each call and closes it in its Finally
    ''' block.
    ''' </summary>
    Private Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Turns the integrator's status values into display text through EnumToDescriptionStr in the
    ''' two list methods.
    ''' </summary>
    Private con As New ObredexCommon.Obredex.Convert()

    Public Sub New()
        Try
            ' Any failure while building the client is swallowed here, so construction always
            ' succeeds. A later service call then runs on the unconfigured client from the field
            ' initializer and fails there instead.
            Login()

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Builds a client for the configured endpoint with the integrator user name and password from the
    ''' parameters, and stores it in kullanici. No service call is made here.
    ''' </summary>
    Public Function Login() As SFaturaGartevia.IntegrationClient

        Try

            Dim yapi As New SFaturaGartevia.IntegrationClient
            yapi.Endpoint.Address = New EndpointAddress(ObredexCommon.Obredex.Params.ParamList.EFatura.GEFaturaEntegratorAdres)
            yapi.ClientCredentials.UserName.UserName = ObredexCommon.Obredex.Params.ParamList.EFatura.GEFaturaEntegratorKullanici
            yapi.ClientCredentials.UserName.Password = ObredexCommon.Obredex.Params.ParamList.EFatura.GEFaturaEntegratorSifre

            kullanici = yapi

            Return yapi
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Sends exactly one invoice per call: the model is converted by FaturaOlustur, wrapped in a
    ''' one-element array because SendInvoice takes an array, and sent with the client that Login
    ''' configured. The service response comes back unchanged, and any conversion or service error
    ''' is rethrown to the caller.
    ''' </summary>
    Public Function FaturaGonder(FatFis As ModelFaturaGrup.FATFIS) As SFaturaGartevia.InvoiceIdentitiesResponse
        Try
            Dim fatura As SFaturaGartevia.InvoiceInfo
            fatura = FaturaOlustur(FatFis)

            Dim faturalar(0) As SFaturaGartevia.InvoiceInfo
            faturalar(0) = fatura

            Dim yolla As SFaturaGartevia.InvoiceIdentitiesResponse = kullanici.SendInvoice(faturalar)


            Return yolla
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Fills the invoice header from three sources: the business's own details (Mis) for the
    ''' supplier party, the document totals row (tut) for the buyer's e-mail, phone and delivery
    ''' type, and the FATFIS model for everything else. It then adds the lines, taxes, totals and
    ''' notes, and wraps the result with the delivery type and scenario. It writes back to the
    ''' model, because the currency code on Fatfis is replaced in place before any part that reads
    ''' it.
    ''' </summary>
    Public Function FaturaOlustur(ByVal Fatfis As ModelFaturaGrup.FATFIS) As SFaturaGartevia.InvoiceInfo


        Try
            Dim MFat As New ManageFatura(ObredexCommon.Islemler.Command, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)
            Dim tut As ManageFatura.FatFisTopResult = New ManageFatura.FatFisTopResult
            Dim MEIsl As New ManageEIslemler(ObredexCommon.Islemler.Command, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)
            Dim Mis As New IResultIsl
            Dim MIsl As New ManageEIslemler(ObredexCommon.Islemler.Command, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)

            ' The buyer's tax number, or its national ID number when it has none.
            Dim faturaVergiNo As String = If(Fatfis.FATFISVERHESNO <> "", Fatfis.FATFISVERHESNO, Fatfis.FATFISTCKIMLIKNO)

            ' SelectIsletmeBilgileri supplies the seller's title, address and identity numbers
            ' used for the supplier party below. SelectFatFisToplam, keyed by the document
            ' reference number, supplies contact fields and EGonderimSekli, which picks the
            ' delivery type further down.
            Mis = MEIsl.SelectIsletmeBilgileri
            tut = MFat.SelectFatFisToplam(Fatfis.FATFISREFNO)

            Dim fatura1 As New SFaturaGartevia.InvoiceType

            ' An empty currency code becomes TRY, and any other code goes through DovizDonusum.
            ' The line builder called later relies on this, since it chooses between the local and
            ' foreign price by checking this same field against TRY.
            If Fatfis.FATFISDOVKOD = "" Then
                Fatfis.FATFISDOVKOD = "TRY"
            Else
                Fatfis.FATFISDOVKOD = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)
            End If


            ' The profile is always set to TICARIFATURA here, and the customer branch below tests
            ' this value.
            fatura1.ProfileID = New SFaturaGartevia.ProfileIDType With {.Value = "TICARIFATURA"}

            fatura1.CopyIndicator = New SFaturaGartevia.CopyIndicatorType With {.Value = False}

            ' A fresh GUID is generated on each call, so building the same document twice gives
            ' two invoices with different UUIDs, even though both share the same ID from
            ' FATFISEVRAKNO1.
            fatura1.UUID = New SFaturaGartevia.UUIDType With {.Value = Guid.NewGuid().ToString()}
            fatura1.IssueDate = New SFaturaGartevia.IssueDateType With {.Value = Fatfis.FATFISTAR}
            ' FaturaModelDoldur stores the time as HH:mm text, or as an empty string when the
            ' column is empty. In that case no IssueTime element is set at all.
            If Fatfis.FATFISSAAT.ToString <> "" Then
                fatura1.IssueTime = New SFaturaGartevia.IssueTimeType With {.Value = Fatfis.FATFISSAAT}
            End If
            fatura1.InvoiceTypeCode = New SFaturaGartevia.InvoiceTypeCodeType With {.Value = "SATIS"}
            ' The document and pricing currency are both taken from the same converted code, so
            ' the invoice cannot show a pricing currency that differs from the document currency.
            fatura1.DocumentCurrencyCode = New SFaturaGartevia.DocumentCurrencyCodeType With {.Value = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}
            fatura1.PricingCurrencyCode = New SFaturaGartevia.PricingCurrencyCodeType With {.Value = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}

            Dim adres1 As SFaturaGartevia.AddressType = Nothing
            Dim sirket1 As SFaturaGartevia.PartyTaxSchemeType = Nothing

            ' The supplier's postal address comes from the business details. The country
            ' identification code is fixed to TR no matter what Mis.Ulke holds.
            adres1 =
            New SFaturaGartevia.AddressType With
                    {
                    .Country = New SFaturaGartevia.CountryType With {.Name = New SFaturaGartevia.NameType1 With {.Value = Mis.Ulke}, .IdentificationCode = New SFaturaGartevia.IdentificationCodeType With {.Value = "TR"}},
                    .CityName = New SFaturaGartevia.CityNameType With {.Value = Mis.Sehir},
                    .CitySubdivisionName = New SFaturaGartevia.CitySubdivisionNameType With {.Value = Mis.MahalleSemtIlce},
                    .StreetName = New SFaturaGartevia.StreetNameType With {.Value = Mis.BulvarCaddeSokak},
                    .BuildingNumber = New SFaturaGartevia.BuildingNumberType With {.Value = Mis.BinaNo}
                    }

            sirket1 =
            New SFaturaGartevia.PartyTaxSchemeType With {
                .TaxScheme = New SFaturaGartevia.TaxSchemeType With {
                    .Name = New SFaturaGartevia.NameType1 With {.Value = Mis.VergiDairesiAdi}}}

            ' The supplier is identified like the buyer: when the tax account number is present it
            ' is sent with scheme VKN, and when it is empty the national ID number is sent with
            ' scheme TCKN.
            fatura1.AccountingSupplierParty = New SFaturaGartevia.SupplierPartyType With {
                .Party = New SFaturaGartevia.PartyType With {
                    .PartyName = New SFaturaGartevia.PartyNameType With {
                        .Name = New SFaturaGartevia.NameType1 With {.Value = Mis.Unvan}},
                        .PartyIdentification = New SFaturaGartevia.PartyIdentificationType() {
                            New SFaturaGartevia.PartyIdentificationType With {
                                .ID = New SFaturaGartevia.IDType With {.Value = If(Mis.VergiDairesiHesapNo <> "", Mis.VergiDairesiHesapNo, Mis.TcNo), .schemeID = If(Mis.VergiDairesiHesapNo <> "", "VKN", "TCKN")}}},
                                .PostalAddress = adres1,
                                .PartyTaxScheme = sirket1}}


            ' For the IHRACAT and YOLCUBERABERFATURA profiles, the customer party is filled with
            ' fixed name, identifier, address and tax office values. For any other profile it is
            ' built from the buyer fields of the document.
            If fatura1.ProfileID.Value = "IHRACAT" Or fatura1.ProfileID.Value = "YOLCUBERABERFATURA" Then

                fatura1.AccountingCustomerParty = New SFaturaGartevia.CustomerPartyType With {
                    .Party = New SFaturaGartevia.PartyType With {
                        .PartyName = New SFaturaGartevia.PartyNameType With {
                            .Name = New SFaturaGartevia.NameType1 With {.Value = "GÜMRÜK VE TİCARET BAKANLIĞI BİLGİ İŞLEM DAİRESİ BAŞKANLIĞI"}},
                            .PartyIdentification = New SFaturaGartevia.PartyIdentificationType() {
                                New SFaturaGartevia.PartyIdentificationType With {
                                    .ID = New SFaturaGartevia.IDType With {.Value = "1460415308", .schemeID = "VKN"}}},
                            .PostalAddress = New SFaturaGartevia.AddressType With {
                                .CityName = New SFaturaGartevia.CityNameType With {.Value = "Ankara"},
                                .StreetName = New SFaturaGartevia.StreetNameType With {.Value = ">Üniversiteler Mahallesi Dumlupınar Bulvar"},
                                .Country = New SFaturaGartevia.CountryType With {.Name = New SFaturaGartevia.NameType1 With {.Value = "Türkiye"}},
                                .BuildingNumber = New SFaturaGartevia.BuildingNumberType With {.Value = "151"},
                                .CitySubdivisionName = New SFaturaGartevia.CitySubdivisionNameType With {.Value = "Çankaya"}},
                                .PartyTaxScheme = New SFaturaGartevia.PartyTaxSchemeType With {
                                    .TaxScheme = New SFaturaGartevia.TaxSchemeType With {
                                        .Name = New SFaturaGartevia.NameType1 With {.Value = "Ulus"}}}}}
            Else

                ' The buyer is identified the same way as the supplier: faturaVergiNo carries the
                ' tax number with scheme VKN when FATFISVERHESNO is set, and the national ID with
                ' scheme TCKN otherwise. The building number, fax and website are sent as empty
                ' strings, while the e-mail and phone come from the totals row rather than from
                ' the document.
                fatura1.AccountingCustomerParty = New SFaturaGartevia.CustomerPartyType With {
                    .Party = New SFaturaGartevia.PartyType With {
                        .PartyName = New SFaturaGartevia.PartyNameType With {
                            .Name = New SFaturaGartevia.NameType1 With {.Value = Fatfis.FATFISCARUNVAN}},
                        .PartyIdentification = New SFaturaGartevia.PartyIdentificationType() {
                            New SFaturaGartevia.PartyIdentificationType With {
                                .ID = New SFaturaGartevia.IDType With {.Value = faturaVergiNo, .schemeID = If(Fatfis.FATFISVERHESNO <> "", "VKN", "TCKN")}}},
                        .PostalAddress = New SFaturaGartevia.AddressType With {
                            .CityName = New SFaturaGartevia.CityNameType With {.Value = Fatfis.FATFISIL.ToString},
                            .StreetName = New SFaturaGartevia.StreetNameType With {.Value = Fatfis.FATFISADRES1.ToString},
                            .Country = New SFaturaGartevia.CountryType With {.Name = New SFaturaGartevia.NameType1 With {.Value = Fatfis.FATFISULKE.ToString}},
                            .BuildingNumber = New SFaturaGartevia.BuildingNumberType With {.Value = ""},
                            .CitySubdivisionName = New SFaturaGartevia.CitySubdivisionNameType With {.Value = Fatfis.FATFISILCE.ToString}},
                            .Contact = New SFaturaGartevia.ContactType With {
                                .Telefax = New SFaturaGartevia.TelefaxType With {.Value = ""},
                                .ElectronicMail = New SFaturaGartevia.ElectronicMailType With {.Value = tut.Eposta},
                                .Telephone = New SFaturaGartevia.TelephoneType With {.Value = tut.AdrFatTelefon}},
                            .WebsiteURI = New SFaturaGartevia.WebsiteURIType With {.Value = ""},
                            .PartyTaxScheme = New SFaturaGartevia.PartyTaxSchemeType With {
                            .TaxScheme = New SFaturaGartevia.TaxSchemeType With {
                            .Name = New SFaturaGartevia.NameType1 With {.Value = Fatfis.FATFISVERDAIRE}}}}}
            End If

            fatura1.ID = New SFaturaGartevia.IDType With {.Value = Fatfis.FATFISEVRAKNO1}
            ' The line count is the number of FATHAR rows. FaturaKalemleriniOlustur sizes its
            ' array from the same count, so both values agree only when the line sequence numbers
            ' fill that range exactly.
            fatura1.LineCountNumeric = New SFaturaGartevia.LineCountNumericType With {.Value = Fatfis.FATHAREKET.Count}
            fatura1.InvoiceLine = FaturaKalemleriniOlustur(Fatfis)

            ' Tax is reported as a single subtotal using the header VAT rate and the header VAT
            ' amount. The same amount is set both on the subtotal and on the total, and the fixed
            ' tax type code is paired with the name KDV. Lines with different rates are not split
            ' into separate subtotals here.
            fatura1.TaxTotal = New SFaturaGartevia.TaxTotalType() {New SFaturaGartevia.TaxTotalType() With {
                    .TaxSubtotal = New SFaturaGartevia.TaxSubtotalType() {New SFaturaGartevia.TaxSubtotalType() With {
                     .Percent = New SFaturaGartevia.PercentType1 With {.Value = Fatfis.FATFISKDVORANI},
                     .TaxCategory = New SFaturaGartevia.TaxCategoryType With {
                     .TaxScheme = New SFaturaGartevia.TaxSchemeType With {
                     .TaxTypeCode = New SFaturaGartevia.TaxTypeCodeType With {.Value = "0015"},
                     .Name = New SFaturaGartevia.NameType1 With {.Value = "KDV"}}},
                     .TaxAmount = New SFaturaGartevia.TaxAmountType With {.Value = Fatfis.FATFISKDVTUTARI, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}}},
                     .TaxAmount = New SFaturaGartevia.TaxAmountType With {.Value = Fatfis.FATFISKDVTUTARI, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}}}

            ' The header totals map one-to-one to stored fields: line extension from FATFISMALTOP,
            ' taxable base from FATFISKDVMATRAHI, allowances from FATFISKALINDYTOP, and both the
            ' tax-inclusive and payable amounts from FATFISGENTOPLAM. Nothing is recomputed from
            ' the lines, so these must already agree with the line amounts in the database.
            fatura1.LegalMonetaryTotal = New SFaturaGartevia.MonetaryTotalType With {.LineExtensionAmount = New SFaturaGartevia.LineExtensionAmountType With {.Value = Fatfis.FATFISMALTOP, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}, .TaxExclusiveAmount = New SFaturaGartevia.TaxExclusiveAmountType With {.Value = Fatfis.FATFISKDVMATRAHI, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}, .AllowanceTotalAmount = New SFaturaGartevia.AllowanceTotalAmountType With {.Value = Fatfis.FATFISKALINDYTOP, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}, .TaxInclusiveAmount = New SFaturaGartevia.TaxInclusiveAmountType With {.Value = Fatfis.FATFISGENTOPLAM, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}, .PayableAmount = New SFaturaGartevia.PayableAmountType With {.Value = Fatfis.FATFISGENTOPLAM, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}}

            ' The first note spells out the grand total in Turkish words between # marks, followed
            ' by the currency code. For example, a total of 1250 gives "Yalnız #Bin İki Yüz Elli#"
            ' and then the code. SayiOkunusu takes a Long, so the fraction of the total is dropped
            ' and not spelled out.
            fatura1.Note = New SFaturaGartevia.NoteType() {
                New SFaturaGartevia.NoteType With {.Value = "Yalnız #" + SayiOkunusu(Fix(CDec(Fatfis.FATFISGENTOPLAM))) + "#" + MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)},
                New SFaturaGartevia.NoteType With {.Value = Fatfis.FATFISACIKLAMA2},
                New SFaturaGartevia.NoteType With {.Value = Fatfis.FATFISACIKLAMA3}}


            ' EGonderimSekli "1" maps to paper delivery and "2" to electronic. Any other value,
            ' including empty, leaves eGonderim at the enum's zero value.
            Dim eGonderim As SFaturaGartevia.InvoiceDeliveryType

            If tut.EGonderimSekli = "1" Then
                eGonderim = SFaturaGartevia.InvoiceDeliveryType.Paper
            ElseIf tut.EGonderimSekli = "2" Then
                eGonderim = SFaturaGartevia.InvoiceDeliveryType.Electronic
            End If

            Dim senaryo As SFaturaGartevia.InvoiceScenarioChoosen
            ' FATFISEFATFLAG 1 selects e-invoice, 2 selects e-archive, and anything else lets the
            ' service choose (Automated). FaturaModelDoldur sets this flag to 0, so models loaded
            ' there go out as Automated unless the caller changes the flag first.
            If Fatfis.FATFISEFATFLAG = 1 Then
                senaryo = SFaturaGartevia.InvoiceScenarioChoosen.eInvoice
            ElseIf Fatfis.FATFISEFATFLAG = 2 Then
                senaryo = SFaturaGartevia.InvoiceScenarioChoosen.eArchive
            Else
                senaryo = SFaturaGartevia.InvoiceScenarioChoosen.Automated
            End If

            Dim arsivBil As New SFaturaGartevia.EArchiveInvoiceInformation With {.DeliveryType = eGonderim}
            ' LocalDocumentId and the invoice ID both take FATFISEVRAKNO1, and the target customer
            ' uses the same tax or national ID number placed in the customer party.
            Return New SFaturaGartevia.InvoiceInfo With {
                .EArchiveInvoiceInfo = arsivBil,
                .LocalDocumentId = Fatfis.FATFISEVRAKNO1,
                .Invoice = fatura1,
                .TargetCustomer = New SFaturaGartevia.CustomerInfo With {.VknTckn = faturaVergiNo},
                .Scenario = senaryo}


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds one invoice line per FATHAR row. Each line is placed by its sequence number rather
    ''' than by loop order, so rows can arrive in any order. Sequence numbers are expected to be
    ''' exactly 1 to Count. A number above Count throws IndexOutOfRangeException, which is rethrown,
    ''' and a gap leaves a Nothing slot in the returned array.
    ''' </summary>
    Private Function FaturaKalemleriniOlustur(ByVal Fatfis As ModelFaturaGrup.FATFIS) As SFaturaGartevia.InvoiceLineType()
        Try
            Dim MIsl As New ManageEIslemler(ObredexCommon.Islemler.Command, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)
            ' The upper bound is Count minus 1, so an invoice with no lines gets an empty array
            ' instead of an error.
            Dim items(Fatfis.FATHAREKET.Count - 1) As SFaturaGartevia.InvoiceLineType

            For Each item As ModelFaturaGrup.FATHAR In Fatfis.FATHAREKET

                Dim lineitem As New SFaturaGartevia.InvoiceLineType

                ' The three extra description fields are sent as brand, model and manufacturer
                ' item ID, and the stock code as the seller's item ID. FATHARACIKLAMA is used both
                ' as the item description and, below, as the line note.
                lineitem.Item = New SFaturaGartevia.ItemType With {
                        .Name = New SFaturaGartevia.NameType1 With {.Value = item.FATHARSTKCINS},
                        .Description = New SFaturaGartevia.DescriptionType With {.Value = item.FATHARACIKLAMA},
                        .BrandName = New SFaturaGartevia.BrandNameType With {.Value = item.FATHARACIKLAMA1},
                        .ModelName = New SFaturaGartevia.ModelNameType With {.Value = item.FATHARACIKLAMA2},
                        .ManufacturersItemIdentification = New SFaturaGartevia.ItemIdentificationType With {.ID = New SFaturaGartevia.IDType With {.Value = item.FATHARACIKLAMA3}},
                        .SellersItemIdentification = New SFaturaGartevia.ItemIdentificationType With {.ID = New SFaturaGartevia.IDType With {.Value = item.FATHARSTKKOD}}}

                lineitem.Price = New SFaturaGartevia.PriceType With {
                        .PriceAmount = New SFaturaGartevia.PriceAmountType With {
                        .Value = If(Fatfis.FATFISDOVKOD <> "" And Fatfis.FATFISDOVKOD <> "TRY", item.FATHARDOVFIYAT, item.FATHARFIYAT),
                        .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}}
                ' The unit code was already converted by BirimDonusum with the TNU type in
                ' FaturaModelDoldur, so it is passed through as is.
                lineitem.InvoicedQuantity = New SFaturaGartevia.InvoicedQuantityType With {.unitCode = item.FATHARSTKBRM, .Value = item.FATHARMIKTAR}
                ' The line amount is the chosen unit price times the quantity, before any
                ' discount. For example, a price of 12.50 and a quantity of 4 gives 50.00, even
                ' when a discount is set. The discount is sent on its own in AllowanceCharge
                ' below.
                lineitem.LineExtensionAmount = New SFaturaGartevia.LineExtensionAmountType With {.Value = If(Fatfis.FATFISDOVKOD <> "" And Fatfis.FATFISDOVKOD <> "TRY", item.FATHARDOVFIYAT, item.FATHARFIYAT) * item.FATHARMIKTAR, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}
                lineitem.Note = New SFaturaGartevia.NoteType() {New SFaturaGartevia.NoteType With {.Value = item.FATHARACIKLAMA}}

                ' A ChargeIndicator of False marks this entry as an allowance (a discount) rather
                ' than a charge. Only the first discount rate and amount are sent, and the rate is
                ' turned from a percentage into a factor: FATHARISKYUZ1 of 15 becomes 0.15.
                lineitem.AllowanceCharge = {New SFaturaGartevia.AllowanceChargeType() With {
                 .ChargeIndicator = New SFaturaGartevia.ChargeIndicatorType With {.Value = False},
                 .MultiplierFactorNumeric = New SFaturaGartevia.MultiplierFactorNumericType With {.Value = item.FATHARISKYUZ1 / 100},
                 .Amount = New SFaturaGartevia.AmountType2 With {.Value = item.FATHARISKYTUT1, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}}}

                ' Each line carries its own VAT percentage and VAT amount, with the same amount
                ' repeated at subtotal and total level, and an empty exemption reason.
                lineitem.TaxTotal = New SFaturaGartevia.TaxTotalType With {
                    .TaxSubtotal = {New SFaturaGartevia.TaxSubtotalType() With {
                    .Percent = New SFaturaGartevia.PercentType1 With {.Value = item.FATHARKDVYUZ.ToString},
                    .TaxCategory = New SFaturaGartevia.TaxCategoryType With {
                     .TaxScheme = New SFaturaGartevia.TaxSchemeType With {
                      .TaxTypeCode = New SFaturaGartevia.TaxTypeCodeType With {.Value = "0015"},
                      .Name = New SFaturaGartevia.NameType1 With {.Value = "KDV"}},
                     .TaxExemptionReason = New SFaturaGartevia.TaxExemptionReasonType With {.Value = ""}},
                    .TaxAmount = New SFaturaGartevia.TaxAmountType With {.Value = item.FATHARKDVTUTAR, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}}},
               .TaxAmount = New SFaturaGartevia.TaxAmountType With {.Value = item.FATHARKDVTUTAR, .currencyID = MIsl.DovizDonusum(Fatfis.FATFISDOVKOD, Enums.Eta.BirimTip.TNU)}}
                ' IDs start at zero: a row with sequence number 1 gets ID 0 and goes into slot 0.
                lineitem.ID = New SFaturaGartevia.IDType With {.Value = item.FATHARSIRANO - 1}
                items(item.FATHARSIRANO - 1) = lineitem
            Next

            Return items
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Spells out a non-negative whole number in Turkish by splitting it into groups of three
    ''' digits from the right. For each non-zero group it writes hundreds, tens and units, adds the
    ''' scale word for that group's position, and prepends the result. For example, 1250 splits into
    ''' 250, which gives "İki Yüz Elli", then 1, which gives "Bin", so the result is "Bin İki Yüz
    ''' Elli". Zero returns "Sıfır", and a negative number skips the loop and returns an empty
    ''' string.
    ''' </summary>
    Function SayiOkunusu(ByVal sayi As Long) As String
        Try
            If sayi = 0 Then
                Return "Sıfır"
            End If

            Dim birler As String() = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
            Dim onlar As String() = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
            Dim yüzler As String() = {"", "Yüz", "İki Yüz", "Üç Yüz", "Dört Yüz", "Beş Yüz", "Altı Yüz", "Yedi Yüz", "Sekiz Yüz", "Dokuz Yüz"}
            ' The scale words cover group positions 0 to 3, meaning up to billions. A number of
            ' 10^12 or more reaches position 4, where the lookup throws IndexOutOfRangeException.
            Dim binler As String() = {"", "Bin", "Milyon", "Milyar"}

            Dim sonuc As String = ""
            Dim grup As Integer = 0

            While sayi > 0
                Dim basamaklar As Integer = sayi Mod 1000
                sayi = sayi \ 1000

                ' An all-zero group adds nothing, not even its scale word. For example, 1000250
                ' gives "Bir Milyon İki Yüz Elli" with no thousands part.
                If basamaklar > 0 Then
                    Dim grupSonuc As String = ""

                    Dim birlerBasamagi As Integer = basamaklar Mod 10
                    basamaklar = basamaklar \ 10
                    Dim onlarBasamagi As Integer = basamaklar Mod 10
                    basamaklar = basamaklar \ 10
                    Dim yüzlerBasamagi As Integer = basamaklar

                    If yüzlerBasamagi > 0 Then
                        grupSonuc &= yüzler(yüzlerBasamagi) & " "
                    End If

                    If onlarBasamagi > 0 Then
                        grupSonuc &= onlar(onlarBasamagi) & " "
                    End If

                    If birlerBasamagi > 0 Then
                        grupSonuc &= birler(birlerBasamagi) & " "
                    End If

                    If grup > 0 Then
                        ' Turkish says "Bin" rather than "Bir Bin" for exactly one thousand, so a
                        ' lone "Bir" is dropped only in the thousands group. "Bir Milyon" and "Bir
                        ' Milyar" keep it, and so does a group such as 21 thousand, whose text is
                        ' "Yirmi Bir" and not just "Bir".
                        If grup = 1 AndAlso grupSonuc.Trim() = "Bir" Then
                            grupSonuc = ""
                        End If
                        grupSonuc &= binler(grup) & " "
                    End If

                    sonuc = grupSonuc & sonuc
                End If

                ' The group index goes up even for all-zero groups, so each following group still
                ' gets the scale word for its real position.
                grup += 1
            End While

            Return sonuc.Trim()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads one FATFIS model for each reference number, in the order given: first its FATHAR rows,
    ''' then its FATFIS header. A model is added even when no header row is found, and in that case
    ''' its fields keep their defaults and its line list is never attached. When several header rows
    ''' share a reference number, the last one wins. The connection is closed in Finally whether the
    ''' load succeeds or fails.
    ''' </summary>
    Public Function FaturaModelDoldur(refno As List(Of Integer)) As List(Of ModelFaturaGrup.FATFIS)
        Try
            ' Calling Open on a SqlConnection that is already open throws, so a connection left
            ' open by an earlier call is closed first.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim cmdFaturaBilgi As New SqlCommand
            cmdFaturaBilgi.Connection = Baglan

            Dim fatmed As New List(Of ModelFaturaGrup.FATFIS)

            'Fatfis select
            Dim da As SqlDataAdapter = New SqlDataAdapter(cmdFaturaBilgi)
            Dim dt As DataTable = New DataTable()

            Dim MEIsl As New ManageEIslemler(ObredexCommon.Islemler.Command, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)

            For i = 0 To refno.Count - 1

                Dim fatmodel As New ModelFaturaGrup.FATFIS
                Dim hareket As New List(Of ModelFaturaGrup.FATHAR)

                cmdFaturaBilgi.CommandText = "SELECT * FROM FATHAR WITH(NOLOCK) WHERE FATHARREFNO=@RefNo"
                ' The parameters are cleared and @RefNo is added again for each reference number.
                ' The FATFIS query below has no parameter setup of its own and reuses this same
                ' @RefNo value.
                cmdFaturaBilgi.Parameters.Clear()
                cmdFaturaBilgi.Parameters.AddWithValue("@RefNo", refno(i))
                ' Clear removes rows but keeps columns. After the first Fill, the table therefore
                ' holds the columns of both queries, and Fill adds any columns it does not yet
                ' have. Row lookups are by column name, so the extra columns do no harm.
                dt.Clear()
                da.Fill(dt)
                For j = 0 To dt.Rows.Count - 1

                    Dim hareketitem As New ModelFaturaGrup.FATHAR
                    hareketitem.FATHARACIKLAMA = dt.Rows(j)("FATHARACIKLAMA").ToString
                    ' Each value goes through ToString before conversion. A NULL column gives an
                    ' empty string, and CDate and CInt cannot convert an empty string, so a NULL
                    ' in any of these columns throws and aborts the whole list. FATHARFIYTIP is
                    ' the only line column here given an explicit empty-to-zero default.
                    hareketitem.FATHARTAR = CDate(dt.Rows(j)("FATHARTAR").ToString)
                    hareketitem.FATHARREFNO = CInt(dt.Rows(j)("FATHARREFNO").ToString)
                    hareketitem.FATHARTIPI = CInt(dt.Rows(j)("FATHARTIPI").ToString)
                    hareketitem.FATHARGCFLAG = CInt(dt.Rows(j)("FATHARGCFLAG").ToString)
                    ' Fixed values are set here instead of being read from the row: KAYONC 1,
                    ' IPTALFLAG 0, and later MUHYANIND and MUHYANMAS 0.
                    hareketitem.FATHARKAYONC = 1
                    hareketitem.FATHARIPTALFLAG = 0
                    hareketitem.FATHARKAYNAK = CInt(dt.Rows(j)("FATHARKAYNAK").ToString)
                    hareketitem.FATHARIADE = CInt(dt.Rows(j)("FATHARIADE").ToString)
                    hareketitem.FATHARCARKOD = dt.Rows(j)("FATHARCARKOD").ToString
                    hareketitem.FATHARSIRANO = CInt(dt.Rows(j)("FATHARSIRANO").ToString)
                    hareketitem.FATHARKODTIP = CInt(dt.Rows(j)("FATHARKODTIP").ToString)
                    hareketitem.FATHARSTKKOD = dt.Rows(j)("FATHARSTKKOD").ToString
                    hareketitem.FATHARSTKCINS = dt.Rows(j)("FATHARSTKCINS").ToString
                    ' Units are converted with the TNU type when loading for sending.
                    ' FaturaHareketList converts incoming unit codes with the KodNo type instead.
                    hareketitem.FATHARSTKBRM = MEIsl.BirimDonusum(dt.Rows(j)("FATHARSTKBRM").ToString, Enums.Eta.BirimTip.TNU)
                    hareketitem.FATHARDEPOKOD = dt.Rows(j)("FATHARDEPOKOD").ToString
                    hareketitem.FATHARBARKOD = dt.Rows(j)("FATHARBARKOD").ToString
                    hareketitem.FATHAROZDESKOD = dt.Rows(j)("FATHAROZDESKOD").ToString
                    hareketitem.FATHARBENZERKOD = dt.Rows(j)("FATHARBENZERKOD").ToString
                    hareketitem.FATHARFIYTIP = CInt(If(dt.Rows(j)("FATHARFIYTIP").ToString <> "", dt.Rows(j)("FATHARFIYTIP").ToString, 0))
                    hareketitem.FATHARFIYAT = CDec(dt.Rows(j)("FATHARFIYAT").ToString)
                    hareketitem.FATHARTUTAR = CDec(dt.Rows(j)("FATHARTUTAR").ToString)
                    hareketitem.FATHARDOVKOD = MEIsl.DovizDonusum(dt.Rows(j)("FATHARDOVKOD").ToString, Enums.Eta.BirimTip.TNU)
                    hareketitem.FATHARDOVTUR = dt.Rows(j)("FATHARDOVTUR").ToString
                    ' Decimal columns go through two-decimal "n2" text, so they are rounded to two
                    ' places. For example, 12.3456 becomes 12.35. The text uses the current
                    ' culture's separators, and any conversion back to a number depends on that
                    ' same culture.
                    hareketitem.FATHARDOVTUTAR = CDec(dt.Rows(j)("FATHARDOVTUTAR")).ToString("n2")
                    hareketitem.FATHAROZKOD = dt.Rows(j)("FATHAROZKOD").ToString
                    hareketitem.FATHARVADETAR = CDate(dt.Rows(j)("FATHARVADETAR").ToString)
                    hareketitem.FATHARACIKLAMA1 = dt.Rows(j)("FATHARACIKLAMA1").ToString
                    hareketitem.FATHARACIKLAMA2 = dt.Rows(j)("FATHARACIKLAMA2").ToString
                    hareketitem.FATHARACIKLAMA3 = dt.Rows(j)("FATHARACIKLAMA3").ToString
                    hareketitem.FATHARPARTINO = dt.Rows(j)("FATHARPARTINO").ToString
                    hareketitem.FATHARMASMER = dt.Rows(j)("FATHARMASMER").ToString
                    hareketitem.FATHARDIGERIND = CDec(dt.Rows(j)("FATHARDIGERIND")).ToString("n2")
                    hareketitem.FATHARDISKOD = dt.Rows(j)("FATHARDISKOD").ToString
                    hareketitem.FATHARDISTIP = CInt(dt.Rows(j)("FATHARDISTIP").ToString)
                    hareketitem.FATHARDOVFIYAT = CDec(dt.Rows(j)("FATHARDOVFIYAT")).ToString("n2")
                    hareketitem.FATHARDOVKUR = CDec(dt.Rows(j)("FATHARDOVKUR")).ToString("n2")
                    hareketitem.FATHAREBTAGR = CDec(dt.Rows(j)("FATHAREBTAGR")).ToString("n2")
                    hareketitem.FATHAREBTBOY = CDec(dt.Rows(j)("FATHAREBTBOY")).ToString("n2")
                    hareketitem.FATHAREBTEN = CDec(dt.Rows(j)("FATHAREBTEN")).ToString("n2")
                    hareketitem.FATHAREBTHCM = CDec(dt.Rows(j)("FATHAREBTHCM")).ToString("n2")
                    hareketitem.FATHAREBTYUK = CDec(dt.Rows(j)("FATHAREBTYUK")).ToString("n2")
                    hareketitem.FATHAREFATFLAG = CInt(dt.Rows(j)("FATHAREFATFLAG").ToString)
                    hareketitem.FATHARISKGTUT1 = CDec(dt.Rows(j)("FATHARISKGTUT1")).ToString("n2")
                    hareketitem.FATHARISKGTUT2 = CDec(dt.Rows(j)("FATHARISKGTUT2")).ToString("n2")
                    hareketitem.FATHARISKGTUT3 = CDec(dt.Rows(j)("FATHARISKGTUT3")).ToString("n2")
                    hareketitem.FATHARISKGTUT4 = CDec(dt.Rows(j)("FATHARISKGTUT4")).ToString("n2")
                    hareketitem.FATHARISKGTUT5 = CDec(dt.Rows(j)("FATHARISKGTUT5")).ToString("n2")
                    hareketitem.FATHARISKYTUT1 = CDec(dt.Rows(j)("FATHARISKYTUT1")).ToString("n2")
                    hareketitem.FATHARISKYTUT2 = CDec(dt.Rows(j)("FATHARISKYTUT2")).ToString("n2")
                    hareketitem.FATHARISKYTUT4 = CDec(dt.Rows(j)("FATHARISKYTUT4")).ToString("n2")
                    hareketitem.FATHARISKYTUT3 = CDec(dt.Rows(j)("FATHARISKYTUT3")).ToString("n2")
                    hareketitem.FATHARISKYTUT5 = CDec(dt.Rows(j)("FATHARISKYTUT5")).ToString("n2")
                    hareketitem.FATHARISKYUZ1 = CDec(dt.Rows(j)("FATHARISKYUZ1")).ToString("n2")
                    hareketitem.FATHARISKYUZ2 = CDec(dt.Rows(j)("FATHARISKYUZ2")).ToString("n2")
                    hareketitem.FATHARISKYUZ3 = CDec(dt.Rows(j)("FATHARISKYUZ3")).ToString("n2")
                    hareketitem.FATHARISKYUZ4 = CDec(dt.Rows(j)("FATHARISKYUZ4")).ToString("n2")
                    hareketitem.FATHARISKYUZ5 = CDec(dt.Rows(j)("FATHARISKYUZ5")).ToString("n2")
                    hareketitem.FATHARKDVMATRAH = CDec(dt.Rows(j)("FATHARKDVMATRAH")).ToString("n2")
                    hareketitem.FATHARKDVTUTAR = CDec(dt.Rows(j)("FATHARKDVTUTAR")).ToString("n2")
                    hareketitem.FATHARMALIYET = CDec(dt.Rows(j)("FATHARMALIYET")).ToString("n2")
                    hareketitem.FATHARKDVYUZ = CDec(dt.Rows(j)("FATHARKDVYUZ")).ToString("n2")
                    ' CInt rounds to a whole number using banker's rounding, so a fractional
                    ' quantity such as 2.5 becomes 2 and 3.6 becomes 4.
                    hareketitem.FATHARMIKTAR = CInt(dt.Rows(j)("FATHARMIKTAR").ToString)
                    hareketitem.FATHARMIKTAR2 = CInt(dt.Rows(j)("FATHARMIKTAR2").ToString)
                    hareketitem.FATHARMIKTAR3 = CInt(dt.Rows(j)("FATHARMIKTAR3").ToString)
                    hareketitem.FATHARMIKTAR4 = CInt(dt.Rows(j)("FATHARMIKTAR4").ToString)
                    hareketitem.FATHARMIKTAR5 = CInt(dt.Rows(j)("FATHARMIKTAR5").ToString)
                    hareketitem.FATHARMUHKOD = dt.Rows(j)("FATHARMUHKOD").ToString
                    hareketitem.FATHARMUHYANIND = 0
                    hareketitem.FATHARMUHYANMAS = 0
                    hareketitem.FATHARNETFIYAT = CDec(dt.Rows(j)("FATHARNETFIYAT")).ToString("n2")
                    hareketitem.FATHARNETTUTAR = CDec(dt.Rows(j)("FATHARNETTUTAR")).ToString("n2")
                    hareketitem.FATHARODEMEKOD = dt.Rows(j)("FATHARODEMEKOD").ToString
                    hareketitem.FATHAROTVFIYAT = CDec(dt.Rows(j)("FATHAROTVFIYAT")).ToString("n2")
                    hareketitem.FATHAROTVMATRAH = CDec(dt.Rows(j)("FATHAROTVMATRAH")).ToString("n2")
                    hareketitem.FATHAROTVORAN = CDec(dt.Rows(j)("FATHAROTVORAN")).ToString("n2")
                    hareketitem.FATHAROTVTUTAR = CDec(dt.Rows(j)("FATHAROTVTUTAR")).ToString("n2")
                    hareketitem.FATHAROTVVERKOD = dt.Rows(j)("FATHAROTVVERKOD").ToString
                    hareketitem.FATHARRB1 = CInt(dt.Rows(j)("FATHARRB1").ToString)
                    hareketitem.FATHARRB2 = CInt(dt.Rows(j)("FATHARRB2").ToString)
                    hareketitem.FATHARRB3 = CInt(dt.Rows(j)("FATHARRB3").ToString)
                    hareketitem.FATHARRB4 = CInt(dt.Rows(j)("FATHARRB4").ToString)
                    hareketitem.FATHARRB5 = CInt(dt.Rows(j)("FATHARRB5").ToString)
                    hareketitem.FATHARSATKOD = dt.Rows(j)("FATHARSATKOD").ToString
                    hareketitem.FATHARSERINO1 = dt.Rows(j)("FATHARSERINO1").ToString
                    hareketitem.FATHARSERINO2 = dt.Rows(j)("FATHARSERINO2").ToString
                    hareketitem.FATHARTOPLAMIND = CDec(dt.Rows(j)("FATHARTOPLAMIND")).ToString("n2")
                    hareketitem.FATHARTOPLAMMAS = CDec(dt.Rows(j)("FATHARTOPLAMMAS")).ToString("n2")
                    hareketitem.FATHARTOPLAMTUT = CDec(dt.Rows(j)("FATHARTOPLAMTUT")).ToString("n2")
                    hareketitem.FATHARTOPOTV = CDec(dt.Rows(j)("FATHARTOPOTV")).ToString("n2")

                    hareket.Add(hareketitem)
                Next

                'Fis detay
                cmdFaturaBilgi.CommandText = "SELECT * FROM FATFIS WITH(NOLOCK) WHERE FATFISREFNO=@RefNo"
                ' The header query uses the same @RefNo parameter still attached from the line
                ' query above.
                dt.Clear()
                da.Fill(dt)
                For j = 0 To dt.Rows.Count - 1

                    fatmodel.FATFISREFNO = CInt(dt.Rows(j)("FATFISREFNO").ToString)
                    fatmodel.FATFISTAR = CDate(dt.Rows(j)("FATFISTAR").ToString)
                    fatmodel.FATFISACIKLAMA1 = dt.Rows(j)("FATFISACIKLAMA1").ToString
                    fatmodel.FATFISACIKLAMA2 = dt.Rows(j)("FATFISACIKLAMA2").ToString
                    fatmodel.FATFISACIKLAMA3 = dt.Rows(j)("FATFISACIKLAMA3").ToString
                    fatmodel.FATFISADRES1 = dt.Rows(j)("FATFISADRES1").ToString
                    fatmodel.FATFISADRES2 = dt.Rows(j)("FATFISADRES2").ToString
                    fatmodel.FATFISADRES3 = dt.Rows(j)("FATFISADRES3").ToString
                    fatmodel.FATFISADRESNO = CInt(dt.Rows(j)("FATFISADRESNO").ToString)
                    fatmodel.FATFISANADEPO = dt.Rows(j)("FATFISANADEPO").ToString
                    fatmodel.FATFISCARKOD = dt.Rows(j)("FATFISCARKOD").ToString
                    fatmodel.FATFISCARUNVAN = dt.Rows(j)("FATFISCARUNVAN").ToString
                    fatmodel.FATFISEVRAKNO1 = dt.Rows(j)("FATFISEVRAKNO1").ToString
                    fatmodel.FATFISEVRAKNO2 = dt.Rows(j)("FATFISEVRAKNO2").ToString
                    fatmodel.FATFISEVRAKNO3 = dt.Rows(j)("FATFISEVRAKNO3").ToString
                    fatmodel.FATFISIL = dt.Rows(j)("FATFISIL").ToString
                    fatmodel.FATFISILCE = dt.Rows(j)("FATFISILCE").ToString
                    fatmodel.FATFISHAZKOD = dt.Rows(j)("FATFISHAZKOD").ToString
                    fatmodel.FATFISKONTKOD = dt.Rows(j)("FATFISKONTKOD").ToString
                    fatmodel.FATFISHAZNOT = dt.Rows(j)("FATFISHAZNOT").ToString
                    fatmodel.FATFISKONTNOT = dt.Rows(j)("FATFISKONTNOT").ToString
                    fatmodel.FATFISIRSNO = dt.Rows(j)("FATFISIRSNO").ToString
                    fatmodel.FATFISMASMER = dt.Rows(j)("FATFISMASMER").ToString
                    fatmodel.FATFISISYKOD = dt.Rows(j)("FATFISISYKOD").ToString
                    fatmodel.FATFISONAYKOD = dt.Rows(j)("FATFISONAYKOD").ToString
                    fatmodel.FATFISOZKOD1 = dt.Rows(j)("FATFISOZKOD1").ToString
                    fatmodel.FATFISOZKOD2 = dt.Rows(j)("FATFISOZKOD2").ToString
                    fatmodel.FATFISOZKOD3 = dt.Rows(j)("FATFISOZKOD3").ToString
                    fatmodel.FATFISPARTIKOD = dt.Rows(j)("FATFISPARTIKOD").ToString
                    fatmodel.FATFISONAYNOT = dt.Rows(j)("FATFISONAYNOT").ToString
                    fatmodel.FATFISVERHESNO = dt.Rows(j)("FATFISVERHESNO").ToString
                    fatmodel.FATFISVERDAIRE = dt.Rows(j)("FATFISVERDAIRE").ToString
                    fatmodel.FATFISTIPI = CInt(dt.Rows(j)("FATFISTIPI").ToString)
                    fatmodel.FATFISULKE = dt.Rows(j)("FATFISULKE").ToString
                    fatmodel.FATFISTCKIMLIKNO = dt.Rows(j)("FATFISTCKIMLIKNO").ToString
                    fatmodel.FATFISPOSTAKOD = dt.Rows(j)("FATFISPOSTAKOD").ToString
                    fatmodel.FATFISVADETAR = CDate(dt.Rows(j)("FATFISVADETAR").ToString)
                    ' The FATFISSEVNO value comes from the current session's KulSevNo, not from
                    ' the database row.
                    fatmodel.FATFISSEVNO = ObredexCommon.Islemler.KulSevNo
                    ' An empty currency becomes TRY, and any other value goes through
                    ' DovizDonusum. FaturaOlustur applies DovizDonusum to this stored value again.
                    fatmodel.FATFISDOVKOD = If(dt.Rows(j)("FATFISDOVKOD").ToString = "", "TRY", MEIsl.DovizDonusum(dt.Rows(j)("FATFISDOVKOD").ToString, Enums.Eta.BirimTip.TNU))
                    fatmodel.FATFISDOVKUR = CDec(dt.Rows(j)("FATFISDOVKUR")).ToString("n2")
                    fatmodel.FATFISIRSTAR = CDate(dt.Rows(j)("FATFISIRSTAR").ToString)
                    fatmodel.FATFISSATKOD = dt.Rows(j)("FATFISSATKOD").ToString
                    fatmodel.FATFISHAZTAR = CDate(dt.Rows(j)("FATFISHAZTAR").ToString)
                    fatmodel.FATFISSTKREFNO = CInt(dt.Rows(j)("FATFISSTKREFNO").ToString)
                    fatmodel.FATFISCARREFNO = CInt(dt.Rows(j)("FATFISCARREFNO").ToString)
                    fatmodel.FATFISARATOPLAM = CDec(dt.Rows(j)("FATFISARATOPLAM")).ToString("n2")
                    fatmodel.FATFISBRUTTOPLAM = CDec(dt.Rows(j)("FATFISBRUTTOPLAM")).ToString("n2")
                    fatmodel.FATFISBASFLAG = CInt(dt.Rows(j)("FATFISBASFLAG").ToString)
                    fatmodel.FATFISDEPOFLAG = 0
                    fatmodel.FATFISDISKOD = dt.Rows(j)("FATFISDISKOD").ToString
                    fatmodel.FATFISDISTIP = CInt(dt.Rows(j)("FATFISDISTIP").ToString)
                    fatmodel.FATFISDOVTAR = CDate(dt.Rows(j)("FATFISDOVTAR").ToString)
                    fatmodel.FATFISDOVTUR = dt.Rows(j)("FATFISDOVTUR").ToString
                    fatmodel.FATFISGCFLAG = CInt(dt.Rows(j)("FATFISGCFLAG").ToString)
                    fatmodel.FATFISGENDOVTOP = CDec(dt.Rows(j)("FATFISGENDOVTOP")).ToString("n2")
                    fatmodel.FATFISGENINDTOP = CDec(dt.Rows(j)("FATFISGENINDTOP")).ToString("n2")
                    fatmodel.FATFISGENTOPLAM = CDec(dt.Rows(j)("FATFISGENTOPLAM")).ToString("n2")
                    fatmodel.FATFISIADEFLAG = CInt(dt.Rows(j)("FATFISIADEFLAG").ToString)
                    fatmodel.FATFISIPTALFLAG = 0
                    fatmodel.FATFISKALINDTTOP = CDec(dt.Rows(j)("FATFISKALINDTTOP")).ToString("n2")
                    fatmodel.FATFISKAYNAK = CInt(dt.Rows(j)("FATFISKAYNAK").ToString)
                    fatmodel.FATFISKAYONC = CInt(dt.Rows(j)("FATFISKAYONC").ToString)
                    fatmodel.FATFISKAPFLAG = CInt(dt.Rows(j)("FATFISKAPFLAG").ToString)
                    fatmodel.FATFISKDVMATRAHI = CDec(dt.Rows(j)("FATFISKDVMATRAHI")).ToString("n2")
                    fatmodel.FATFISKDVALTIEKTOP = CDec(dt.Rows(j)("FATFISKDVALTIEKTOP")).ToString("n2")
                    fatmodel.FATFISKDVALTIINDTOP = CDec(dt.Rows(j)("FATFISKDVALTIINDTOP")).ToString("n2")
                    fatmodel.FATFISKDVDAHILFLAG = CInt(dt.Rows(j)("FATFISKDVDAHILFLAG").ToString)
                    fatmodel.FATFISKDVORANI = CDec(dt.Rows(j)("FATFISKDVORANI")).ToString("n2")
                    fatmodel.FATFISKDVTUTARI = CDec(dt.Rows(j)("FATFISKDVTUTARI")).ToString("n2")
                    fatmodel.FATFISKDVVADETAR = CDate(dt.Rows(j)("FATFISKDVVADETAR").ToString)
                    fatmodel.FATFISKONTTAR = CDate(dt.Rows(j)("FATFISKONTTAR").ToString)
                    fatmodel.FATFISODEMEKOD = dt.Rows(j)("FATFISODEMEKOD").ToString
                    fatmodel.FATFISOTVFLAG = CInt(dt.Rows(j)("FATFISOTVFLAG").ToString)
                    ' The time is stored as "HH:mm" text, or as an empty string when the column is
                    ' empty. For example, a value holding 14:05:33 becomes "14:05". FaturaOlustur
                    ' leaves out IssueTime in the empty case.
                    fatmodel.FATFISSAAT = If(dt.Rows(j)("FATFISSAAT").ToString <> "", CDate(dt.Rows(j)("FATFISSAAT").ToString).ToString("HH:mm"), "")
                    fatmodel.FATFISSATINDTOP = CDec(dt.Rows(j)("FATFISSATINDTOP")).ToString("n2")
                    fatmodel.FATFISMALTOP = CDec(dt.Rows(j)("FATFISMALTOP")).ToString("n2")
                    fatmodel.FATFISONAYTAR = CDate(dt.Rows(j)("FATFISONAYTAR").ToString)
                    fatmodel.FATFISOTVKDVBLOKAJ = CInt(dt.Rows(j)("FATFISOTVKDVBLOKAJ").ToString)
                    fatmodel.FATFISSATMASTOP = CDec(dt.Rows(j)("FATFISSATMASTOP")).ToString("n2")
                    fatmodel.FATFISTOPOTV = CDec(dt.Rows(j)("FATFISTOPOTV")).ToString("n2")
                    fatmodel.FATFISTEVKIFATFLAG = CInt(dt.Rows(j)("FATFISTEVKIFATFLAG").ToString)
                    fatmodel.FATFISTEVNO = CInt(dt.Rows(j)("FATFISTEVNO").ToString)
                    fatmodel.FATFISTEVORAN = CDec(dt.Rows(j)("FATFISTEVORAN")).ToString("n2")
                    fatmodel.FATFISTEVTUTAR = CDec(dt.Rows(j)("FATFISTEVTUTAR")).ToString("n2")
                    fatmodel.FATFISTOPOTUT = CDec(dt.Rows(j)("FATFISTOPOTUT")).ToString("n2")
                    fatmodel.FATFISOZELFIS = 0
                    fatmodel.FATFISTRNTAR = CDate(dt.Rows(j)("FATFISTRNTAR").ToString)
                    fatmodel.FATFISTRNTIPI = CInt(dt.Rows(j)("FATFISTRNTIPI").ToString)
                    fatmodel.FATFISTRNREFNO = CInt(dt.Rows(j)("FATFISTRNREFNO").ToString)
                    ' The posting, cash, bank and e-invoice fields, and the extra tax totals, are
                    ' set to zero or empty rather than read from the row. Because FATFISEFATFLAG
                    ' is 0, FaturaOlustur later picks the Automated scenario.
                    fatmodel.FATFISMUHREFNO = 0
                    fatmodel.FATFISKASKOD = ""
                    fatmodel.FATFISKASREFNO = 0
                    fatmodel.FATFISKSYKOD = ""
                    fatmodel.FATFISBANREFNO = 0
                    fatmodel.FATFISEFATFLAG = 0
                    fatmodel.FATFISEKVERGIILVTOP = 0
                    fatmodel.FATFISEKVERGIINDTOP = 0
                    fatmodel.FATFISEKVERGITOP = 0
                    fatmodel.FATFISGENINDTOP = CDec(dt.Rows(j)("FATFISGENINDTOP")).ToString("n2")
                    fatmodel.FATFISKDVMATRAHI = CDec(dt.Rows(j)("FATFISKDVMATRAHI")).ToString("n2")
                    fatmodel.FATFISKDVTUTARI = CDec(dt.Rows(j)("FATFISKDVTUTARI")).ToString("n2")
                    fatmodel.FATFISARATOPLAM = CDec(dt.Rows(j)("FATFISARATOPLAM")).ToString("n2")
                    fatmodel.FATFISGENTOPLAM = CDec(dt.Rows(j)("FATFISGENTOPLAM")).ToString("n2")
                    fatmodel.FATFISKALINDYTOP = CDec(dt.Rows(j)("FATFISKALINDYTOP")).ToString("n2")
                    fatmodel.FATFISBRUTTOPLAM = CDec(dt.Rows(j)("FATFISBRUTTOPLAM")).ToString("n2")
                    ' The header row and the lines are joined here, so the line list is attached
                    ' only when a header row exists.
                    fatmodel.FATHAREKET = hareket
                Next
                fatmed.Add(fatmodel)
            Next
            Return fatmed
        Catch ex As Exception
            Throw ex
        Finally
            Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Queries the integrator inbox with the optional filters, maps each returned item to a reduced
    ''' FATFIS model, and, for non-archived queries, starts a background download of each invoice's
    ''' XML before returning. Only one page is requested, so the result holds at most the page size
    ''' of 500 items.
    ''' </summary>
    Public Function GelenFaturaList(BasTar As Date, BitTar As Date, TcknVkn As String, Unvan As String, FaturaNo As String, status As Integer, arsiv As Boolean) As List(Of ModelFaturaGrup.FATFIS)
        Try

            Dim numara() As String = {FaturaNo}
            Dim dataGelen As New List(Of ModelFaturaGrup.FATFIS)

            Dim requestListe As New SFaturaGartevia.InboxInvoiceListQueryModel

            ' Dates with year 1900 or year 1 (the default Date value) count as "no date", so no
            ' start or end filter is sent. Any other date is passed through as is.
            If BasTar.Year = 1900 Or BasTar.Year = 1 Then

            Else
                requestListe.ExecutionStartDate = BasTar
            End If
            If BitTar.Year = 1900 Or BitTar.Year = 1 Then

            Else
                requestListe.ExecutionEndDate = BitTar
            End If
            If TcknVkn.Trim <> "" Then
                requestListe.TargetTcknVkn = TcknVkn
            End If
            If Unvan.Trim <> "" Then
                requestListe.TargetTitle = Unvan
            End If
            ' A status of 9999 means "no status filter". Any other integer is cast straight to the
            ' service's status enum without a range check.
            If status <> 9999 Then
                requestListe.Status = CType(status, SFaturaGartevia.InvoiceStatus)
            End If
            requestListe.SortColumn = SFaturaGartevia.InvoiceListSortingColumn.CreateDate
            requestListe.SortMode = SFaturaGartevia.QuerySortMode.Descending
            requestListe.PageIndex = 1
            requestListe.PageSize = 500
            ' The invoice number is wrapped in a one-element array. An empty string sends no
            ' number filter, so all matching invoices are returned.
            If numara(0).ToString <> "" Then
                requestListe.InvoiceNumbers = numara
            End If
            requestListe.IsArchived = arsiv

            Dim request As SFaturaGartevia.InboxInvoiceListResponse = kullanici.GetInboxInvoiceList(requestListe)

            For a = 0 To request.Value.Items.Count - 1

                Dim onay As String = ""

                ' Each known status maps to the description text of the matching local enum value.
                ' A status that none of these branches match leaves onay empty, and the raw
                ' numeric status is still kept in FATFISONAYKOD below.
                If request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.NotPrepared Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Hazirlanmadi)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.NotSend Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Gonderilmedi)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Draft Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Taslak)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Return Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Iade)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Queued Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Kuyrukta)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Processing Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Isleniyor)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.SentToGib Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.GIBeGonderildi)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Approved Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.KabulEdildi)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.WaitingForAprovement Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.KabulBeklemede)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Declined Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Reddedildi)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Return Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Iade)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.EArchivedCanceled Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.EArsivIptal)
                ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Error Then
                    onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Hata)
                End If

                ' FATFISEVRAKNO1 holds the invoice number and FATFISACIKLAMA1 holds the service's
                ' document ID. DosyalariOlustur fetches the XML by that document ID, and it names
                ' the file from FATFISVERHESNO and FATFISEVRAKNO1, so these three fields have to
                ' stay in these slots.
                dataGelen.Add(New ModelFaturaGrup.FATFIS With {
                    .FATFISEVRAKNO1 = request.Value.Items(a).InvoiceId,
                    .FATFISTAR = request.Value.Items(a).ExecutionDate,
                    .FATFISCARUNVAN = request.Value.Items(a).TargetTitle,
                    .FATFISVERHESNO = request.Value.Items(a).TargetTcknVkn,
                    .FATFISGENTOPLAM = request.Value.Items(a).PayableAmount,
                    .FATFISKDVTUTARI = request.Value.Items(a).TaxTotal,
                    .FATFISDOVKOD = request.Value.Items(a).DocumentCurrencyCode,
                    .FATFISONAYKOD = CType(request.Value.Items(a).Status, Integer),
                    .FATFISONAYNOT = onay,
                    .FATFISACIKLAMA1 = request.Value.Items(a).DocumentId
                })

            Next

            If arsiv = True Then
                'arsivde indirme fonksiyonunu kaldırdık gerek yok

            Else

                ' Downloads run on a separate thread, so the list returns at once and files may
                ' not exist yet. A new Thread is a foreground thread, so the process does not exit
                ' until it finishes. It uses the same client instance as any later call on this
                ' class.
                Dim BasDosya As New Threading.Thread(Sub() DosyalariOlustur(dataGelen, ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen)) 'gelen kutusu dosyalari
                BasDosya.Start()

            End If

            Return dataGelen

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Works like GelenFaturaList for the outbox, with a few differences: there is no status
    ''' filter, the request asks for page index 0 with a page size of 1000, the set of statuses
    ''' mapped to text differs, and each row records whether it went as an e-invoice or an e-archive
    ''' invoice.
    ''' </summary>
    Public Function GidenFaturaList(BasTar As Date, BitTar As Date, TcknVkn As String, Unvan As String, FaturaNo As String, status As Integer, arsiv As Boolean) As List(Of ModelFaturaGrup.FATFIS)
        Try

            Dim dataGiden As New List(Of ModelFaturaGrup.FATFIS)
            Dim numara() As String = {FaturaNo}

            Dim requestListe As New SFaturaGartevia.OutboxInvoiceListQueryModel

            If BasTar.Year = 1900 Or BasTar.Year = 1 Then

            Else
                requestListe.ExecutionStartDate = BasTar
            End If
            If BitTar.Year = 1900 Or BitTar.Year = 1 Then

            Else
                requestListe.ExecutionEndDate = BitTar
            End If
            If TcknVkn.Trim <> "" Then
                requestListe.TargetTcknVkn = TcknVkn
            End If
            If Unvan.Trim <> "" Then
                requestListe.TargetTitle = Unvan
            End If
            requestListe.SortColumn = SFaturaGartevia.InvoiceListSortingColumn.CreateDate
            requestListe.SortMode = SFaturaGartevia.QuerySortMode.Descending
            requestListe.PageIndex = 0
            requestListe.PageSize = 1000
            If numara(0).ToString <> "" Then
                requestListe.InvoiceNumbers = numara
            End If
            requestListe.IsArchived = arsiv

            Dim request As SFaturaGartevia.OutboxInvoiceListResponse = kullanici.GetOutboxInvoiceList(requestListe)


            ' An empty result skips the mapping. A download thread is still started for the empty
            ' list when the query is not archived, and it simply finds nothing to do.
            If request.Value.Items.Count > 0 Then

                For a = 0 To request.Value.Items.Count - 1

                    Dim onay As String = ""

                    ' Statuses that none of these branches match, such as NotPrepared or NotSend,
                    ' leave onay empty. The numeric status is still stored.
                    If request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Draft Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Taslak)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Canceled Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Iptal)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Queued Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Kuyrukta)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Processing Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Isleniyor)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.SentToGib Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.GIBeGonderildi)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Approved Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.KabulEdildi)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.WaitingForAprovement Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.KabulBeklemede)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Declined Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Reddedildi)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Return Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Iade)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.EArchivedCanceled Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.EArsivIptal)
                    ElseIf request.Value.Items(a).Status = SFaturaGartevia.InvoiceStatus.Error Then
                        onay = con.EnumToDescriptionStr(ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FaturaDurumGartevia.Hata)
                    End If

                    ' The eInvoice scenario is labelled "E-Fatura" and any other "E-Arşiv". The label
                    ' is stored in FATFISOZKOD3.
                    dataGiden.Add(New ModelFaturaGrup.FATFIS With {
                        .FATFISEVRAKNO1 = request.Value.Items(a).InvoiceId,
                        .FATFISTAR = request.Value.Items(a).ExecutionDate,
                        .FATFISCARUNVAN = request.Value.Items(a).TargetTitle,
                        .FATFISVERHESNO = request.Value.Items(a).TargetTcknVkn,
                        .FATFISGENTOPLAM = request.Value.Items(a).PayableAmount,
                        .FATFISKDVTUTARI = request.Value.Items(a).TaxTotal,
                        .FATFISDOVKOD = request.Value.Items(a).DocumentCurrencyCode,
                        .FATFISONAYKOD = CType(request.Value.Items(a).Status, Integer),
                        .FATFISONAYNOT = onay,
                        .FATFISACIKLAMA1 = request.Value.Items(a).DocumentId,
                        .FATFISOZKOD3 = If(request.Value.Items(a).Scenario = SFaturaGartevia.InvoiceScenarioType.eInvoice, "E-Fatura", "E-Arşiv")
                    })

                Next

            End If

            ' Archived queries return without downloading. Other queries start the download on its
            ' own thread, as for the inbox, so the files may not exist yet when the list returns.
            If arsiv = True Then
            Else
                Dim Basdosya As New Threading.Thread(Sub() DosyalariOlustur(dataGiden, ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden)) 'giden kutusu dosyalari
                Basdosya.Start()
            End If

            Return dataGiden

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Fetches one incoming invoice by its ETTN and maps its lines and its supplier party into a
    ''' FATFIS model. For an incoming invoice the counterparty is the supplier, so the supplier's
    ''' name, tax number and address fill the FATFISCAR and address fields. When the invoice has no
    ''' lines, the header fields are not filled either, and an empty model is returned.
    ''' </summary>
    Public Function FaturaHareketList(ettn As String) As ModelFaturaGrup.FATFIS
        Try
            Dim MIsl As New ManageEIslemler(ObredexCommon.Islemler.Command, ObredexCommon.Islemler.MasterName, ObredexCommon.Islemler.KulKod)

            Dim requestHareket As New SFaturaGartevia.InvoiceResponse

            requestHareket = kullanici.GetInboxInvoice(ettn)

            Dim fatmodel As New ModelFaturaGrup.FATFIS
            Dim hareket As New List(Of ModelFaturaGrup.FATHAR)

            If requestHareket.Value.Invoice.InvoiceLine.Count > 0 Then

                For a = 0 To requestHareket.Value.Invoice.InvoiceLine.Count - 1

                    ' Only the first note, the first allowance and the first tax subtotal of each
                    ' line are read. A missing note gives an empty description, and a missing
                    ' allowance gives a zero discount amount. Missing item names, quantities,
                    ' prices or tax subtotals are not checked and throw NullReferenceException.
                    ' Units are converted with the KodNo type, and FATHARKODTIP is always 1.
                    hareket.Add(New ModelFaturaGrup.FATHAR With {
                       .FATHARACIKLAMA = If(requestHareket.Value.Invoice.InvoiceLine(a).Note IsNot Nothing, requestHareket.Value.Invoice.InvoiceLine(a).Note(0).Value, ""),
                       .FATHARSTKBRM = MIsl.BirimDonusum(requestHareket.Value.Invoice.InvoiceLine(a).InvoicedQuantity.unitCode, Enums.Eta.BirimTip.KodNo),
                       .FATHARSTKCINS = requestHareket.Value.Invoice.InvoiceLine(a).Item.Name.Value,
                       .FATHARSTKKOD = If(requestHareket.Value.Invoice.InvoiceLine(a).Item.SellersItemIdentification IsNot Nothing, requestHareket.Value.Invoice.InvoiceLine(a).Item.SellersItemIdentification.ID.Value, ""),
                       .FATHARMIKTAR = requestHareket.Value.Invoice.InvoiceLine(a).InvoicedQuantity.Value,
                       .FATHARFIYAT = requestHareket.Value.Invoice.InvoiceLine(a).Price.PriceAmount.Value,
                       .FATHARISKYTUT1 = If(requestHareket.Value.Invoice.InvoiceLine(a).AllowanceCharge IsNot Nothing, requestHareket.Value.Invoice.InvoiceLine(a).AllowanceCharge(0).Amount.Value, 0),
                       .FATHARKDVYUZ = requestHareket.Value.Invoice.InvoiceLine(a).TaxTotal.TaxSubtotal(0).Percent.Value,
                        .FATHARKODTIP = 1
                       })

                Next

                fatmodel.FATFISEVRAKNO1 = requestHareket.Value.Invoice.ID.Value
                ' The counterparty's identifier is taken from the supplier's first
                ' PartyIdentification, whether it is a VKN or a TCKN. The street name is the only
                ' address part checked for Nothing.
                fatmodel.FATFISVERHESNO = requestHareket.Value.Invoice.AccountingSupplierParty.Party.PartyIdentification(0).ID.Value
                fatmodel.FATFISDOVKOD = requestHareket.Value.Invoice.DocumentCurrencyCode.Value
                fatmodel.FATFISTAR = requestHareket.Value.Invoice.IssueDate.Value
                fatmodel.FATFISCARUNVAN = requestHareket.Value.Invoice.AccountingSupplierParty.Party.PartyName.Name.Value
                fatmodel.FATFISADRES1 = If(requestHareket.Value.Invoice.AccountingSupplierParty.Party.PostalAddress.StreetName IsNot Nothing, requestHareket.Value.Invoice.AccountingSupplierParty.Party.PostalAddress.StreetName.Value, "")
                fatmodel.FATFISULKE = requestHareket.Value.Invoice.AccountingSupplierParty.Party.PostalAddress.Country.Name.Value
                fatmodel.FATFISIL = requestHareket.Value.Invoice.AccountingSupplierParty.Party.PostalAddress.CityName.Value
                fatmodel.FATFISILCE = requestHareket.Value.Invoice.AccountingSupplierParty.Party.PostalAddress.CitySubdivisionName.Value
                fatmodel.FATHAREKET = hareket

            End If

            Return fatmodel

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Requests the registered e-invoice users as a single page of up to 99999 entries and maps
    ''' each one to a local user model. Enabled becomes KULFLAG, PostboxAlias becomes the receiver
    ''' alias, and SenderboxAlias becomes the sender alias.
    ''' </summary>
    Public Function GetKulList() As List(Of ObredexEntegratorCommon.Obredex.Ent.Data.Model.Kullanici.KullaniciGartevia)
        Try

            Dim requestKuls As New List(Of ObredexEntegratorCommon.Obredex.Ent.Data.Model.Kullanici.KullaniciGartevia)

            Dim request As New SFaturaGartevia.SystemUsersResponse

            Dim sistemfilt As New SFaturaGartevia.PagedQueryContext With {
            .PageIndex = 1, .PageSize = 99999}

            request = kullanici.GetEInvoiceUsers(sistemfilt)

            For Each kullanici1 In request.Value.Items

                requestKuls.Add(
                    New ObredexEntegratorCommon.Obredex.Ent.Data.Model.Kullanici.KullaniciGartevia With
                        {
                            .KULFLAG = kullanici1.Enabled,
                            .KULILKKAYITTAR = kullanici1.FirstCreateDate,
                            .KULVKN = kullanici1.Identifier,
                            .KULALICIURN = kullanici1.PostboxAlias,
                            .KULGONDERICIURN = kullanici1.SenderboxAlias,
                            .KULSISTEMKAYITTAR = kullanici1.SystemCreateDate,
                            .KULUNVAN = kullanici1.Title,
                            .KULTIPI = kullanici1.Type
                        }
                    )

            Next

            Return requestKuls

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up the aliases registered for one tax or national ID number. It returns an empty list
    ''' when the service response has no Value.
    ''' </summary>
    Public Function GetKul(kulVkn As String) As List(Of ObredexEntegratorCommon.Obredex.Ent.Data.Model.Kullanici.KullaniciGartevia)
        Try

            Dim requestKuls As New List(Of ObredexEntegratorCommon.Obredex.Ent.Data.Model.Kullanici.KullaniciGartevia)
            Dim request As New SFaturaGartevia.UserAliassesResponse

            request = kullanici.GetUserAliasses(kulVkn)

            If request.Value IsNot Nothing Then

                ' Receiver and sender aliases are paired by index. A receiver alias with no sender
                ' alias at its index gets an empty sender alias. One row is produced per receiver
                ' alias.
                For a = 0 To request.Value.ReceiverboxAliases.Count - 1

                    ' The creation dates, identifier, title and type come from the single
                    ' definition and are repeated on every row. KULFLAG is set to True because the
                    ' response carries no enabled flag.
                    requestKuls.Add(
                        New ObredexEntegratorCommon.Obredex.Ent.Data.Model.Kullanici.KullaniciGartevia With
                        {
                            .KULFLAG = True,
                            .KULILKKAYITTAR = request.Value.Definition.CreateDateUtc,
                            .KULVKN = request.Value.Definition.Identifier,
                            .KULALICIURN = request.Value.ReceiverboxAliases(a).Alias.Trim,
                            .KULGONDERICIURN = If(a < request.Value.SenderboxAliases.Count, request.Value.SenderboxAliases(a).Alias.Trim, ""),
                            .KULSISTEMKAYITTAR = request.Value.Definition.SystemCreateDate,
                            .KULUNVAN = request.Value.Definition.Title,
                            .KULTIPI = request.Value.Definition.Type
                        }
                    )
                Next

            End If

            Return requestKuls

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function FaturaReddet(ettn As String, RedSebebi As String) As SFaturaGartevia.FlagResponse
        Try


            Dim result(0) As SFaturaGartevia.DocumentResponseInfo
            Dim elemen As New SFaturaGartevia.DocumentResponseInfo
            elemen.InvoiceId = ettn
            elemen.ResponseStatus = SFaturaGartevia.DocumentResponseStatus.Declined
            elemen.Reason = RedSebebi
            elemen.LineResponses = New SFaturaGartevia.LineResponseInfo() {
                New SFaturaGartevia.LineResponseInfo With {
                    .LineNumber = 1,
                    .Description = "satırda hata var."}}


            result(0) = elemen

            Dim sonuc As SFaturaGartevia.FlagResponse = kullanici.SendDocumentResponse(result)


            Return sonuc

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Accepts one incoming invoice by sending an Approved document response with no reason and no
    ''' line responses.
    ''' </summary>
    Public Function FaturaOnayla(ettn As String) As SFaturaGartevia.FlagResponse
        Try
            Dim result() As SFaturaGartevia.DocumentResponseInfo =
                {
                    New SFaturaGartevia.DocumentResponseInfo With
                    {
                    .InvoiceId = ettn,
                    .ResponseStatus = SFaturaGartevia.DocumentResponseStatus.Approved
                        }
                }

            Dim sonuc As SFaturaGartevia.FlagResponse = kullanici.SendDocumentResponse(result)

            Return sonuc

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Cancels an e-archive invoice by its ETTN. The cancel date is the local machine's current
    ''' time at the moment of the call.
    ''' </summary>
    Public Function EArsivIptal(ettn As String) As SFaturaGartevia.FlagResponse
        Try

            Dim iptalislem As New SFaturaGartevia.EArchiveCancelInvoiceContext With {
               .InvoiceId = ettn,
               .CancelDate = Date.Now}

            Dim sonuc As SFaturaGartevia.FlagResponse = kullanici.CancelEArchiveInvoice(iptalislem)

            Return sonuc
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Changes an invoice's archive status on the service, then moves its local XML file between
    ''' the downloaded and archive folders for the given direction. The second argument to
    ''' ChangeInvoiceArchiveStatus is True for incoming invoices and False for outgoing ones, and
    ''' ArsivEkleCikar True means archive while False means unarchive. A direction that is neither
    ''' incoming nor outgoing returns a new, empty FlagResponse without calling the service.
    ''' </summary>
    Public Function FaturaArsivle(ettn As String, ArsivEkleCikar As Boolean, Yon As ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon, FatFisEvrakNo As String, FatfisVerHesNo As String) As SFaturaGartevia.FlagResponse
        Try

            Dim sonuc As New SFaturaGartevia.FlagResponse
            Dim numara() As String = {ettn}

            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then

                sonuc = kullanici.ChangeInvoiceArchiveStatus(numara, True, ArsivEkleCikar)

                If ArsivEkleCikar = True Then
                    ' The file name, made of the tax number, an underscore, the invoice number and
                    ' .xml, matches the name DosyalariOlustur writes, so the caller must pass the
                    ' same FATFISVERHESNO and FATFISEVRAKNO1 values that were listed.
                    Dim ESkaynakdosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGelenIndirilen + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"
                    Dim ESyeniDosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGelenArsiv + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"

                    ' The file is moved only when it exists, so an invoice whose download has not
                    ' finished, or never ran, just changes status on the service. The move happens
                    ' whatever the response says, as long as the call does not throw. File.Move
                    ' throws if the destination already exists.
                    If System.IO.File.Exists(ESkaynakdosyaYeri) = True Then
                        System.IO.File.Move(ESkaynakdosyaYeri, ESyeniDosyaYeri)
                    End If
                Else
                    Dim ESkaynakdosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGelenArsiv + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"
                    Dim ESyeniDosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGelenIndirilen + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"

                    If System.IO.File.Exists(ESkaynakdosyaYeri) = True Then
                        System.IO.File.Move(ESkaynakdosyaYeri, ESyeniDosyaYeri)
                    End If
                End If

            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then

                sonuc = kullanici.ChangeInvoiceArchiveStatus(numara, False, ArsivEkleCikar)

                If ArsivEkleCikar = True Then
                    Dim ESkaynakdosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGidenIndirilen + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"
                    Dim ESyeniDosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGidenArsiv + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"

                    If System.IO.File.Exists(ESkaynakdosyaYeri) = True Then
                        System.IO.File.Move(ESkaynakdosyaYeri, ESyeniDosyaYeri)
                    End If
                Else
                    Dim ESkaynakdosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGidenArsiv + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"
                    Dim ESyeniDosyaYeri As String = ObredexCommon.Obredex.Params.ParamList.EFatura.GGidenIndirilen + FatfisVerHesNo + "_" + FatFisEvrakNo + ".xml"

                    If System.IO.File.Exists(ESkaynakdosyaYeri) = True Then
                        System.IO.File.Move(ESkaynakdosyaYeri, ESyeniDosyaYeri)
                    End If

                End If

            End If

            Return sonuc

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads the remaining prepaid credit from a separate SOAP service. It builds its own client
    ''' over an HTTPS basic binding to the configured credit address, sends a token-authenticated
    ''' request for daily prepaid totals, and sums loaded minus used across the returned days. For
    ''' example, days of (100 loaded, 30 used) and (50, 20) give 70 + 30 = 100.
    ''' </summary>
    Public Function KontorGetir() As Integer
        Try

            Dim Kont As New Integer

            Dim kontorbasic As New ServiceModel.BasicHttpsBinding()
            Dim kontoradres As New ServiceModel.EndpointAddress(ObredexCommon.Obredex.Params.ParamList.EFatura.GKontorAdres)
            Dim Kontorkullan As New VelmeVoGartevia.InvoiceEntegrationServiceSoapClient(kontorbasic, kontoradres)

            Dim request As New VelmeVoGartevia.ServiceResultOfListOfResultForPrepaidDetailTotal
            Dim kontorilet As New VelmeVoGartevia.ServiceRequestOfRequestForPrepaidDetailTotal
            Dim kontorob As New VelmeVoGartevia.RequestForPrepaidDetailTotal
            ' This service authenticates through the token inside the request body, not through
            ' the client credentials that Login sets on kullanici.
            Dim kontorkimlik As New VelmeVoGartevia.Token

            kontorkimlik.UserName = "YOUR_USERNAME"
            kontorkimlik.Password = "YOUR_PASSWORD"
            kontorkimlik.BranchCode = ""
            kontorkimlik.BranchId = 0
            kontorkimlik.CoId = 2342
            kontorkimlik.BranchDesc = ""
            kontorkimlik.DeviceId = ""
            kontorilet.Token = kontorkimlik
            kontorob.SconTypeId = 0
            kontorob.PartnerCode = ""
            kontorob.TaxNo = ""
            kontorilet.Value = kontorob
            ' Only the first page of at most 10 daily rows is requested, so the sum covers only
            ' the days returned in that page.
            kontorilet.PageIndex = 0
            kontorilet.PageSize = 10
            kontorilet.Attachment = ""

            request = Kontorkullan.GetPrepaidDetailTotalDaily(kontorilet)

            Kont = request.Value.Sum(Function(gun) gun.LoadedQty - gun.UsedQty)

            Return Kont

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Downloads the XML of each listed invoice into the downloaded folder for the given direction,
    ''' skipping any invoice whose file already exists, so repeated listings fetch only new
    ''' invoices. It runs on a separate thread started by the list methods and uses the shared
    ''' kullanici client. Any exception ends the loop and is swallowed, so the invoices after the
    ''' failing one are not downloaded and nothing reaches the caller.
    ''' </summary>
    Public Sub DosyalariOlustur(ByVal fat As List(Of ModelFaturaGrup.FATFIS), Yon As ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon)
        'Yon gelen ise gelen fatura yon giden ise giden fatura

        Try
            ' The dialog is never shown. Its FileName property only carries the base path built
            ' below, to which .xml is added.
            Dim savexml As New SaveFileDialog

            Dim array As Byte() = Nothing
            Dim Altyol As String = ""

            Dim DosyaYolu As String = ""

            For a = 0 To fat.Count - 1

                If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                    ' The base name joins the folder parameter with the counterparty tax number
                    ' and the invoice number, for example a folder, then a tax number, an
                    ' underscore and an invoice number. FaturaArsivle builds the same name to find
                    ' and move the file.
                    Altyol = ObredexCommon.Obredex.Params.ParamList.EFatura.GGelenIndirilen + fat(a).FATFISVERHESNO + "_" + fat(a).FATFISEVRAKNO1
                ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                    Altyol = ObredexCommon.Obredex.Params.ParamList.EFatura.GGidenIndirilen + fat(a).FATFISVERHESNO + "_" + fat(a).FATFISEVRAKNO1
                End If

                ' A direction that is neither incoming nor outgoing leaves the path empty and ends
                ' the whole method at the first invoice.
                If Altyol = "" Then
                    Exit Sub
                End If

                If My.Computer.FileSystem.FileExists(Altyol + ".xml") = True Then
                    Continue For
                End If


                savexml.FileName = Altyol

                Dim requestXML As SFaturaGartevia.InvoiceDataResponse

                If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                    ' The XML is fetched by FATFISACIKLAMA1, which the list methods fill with the
                    ' service's document ID. When the response has no Value, no file is written,
                    ' and the next listing tries again because the file is still missing.
                    requestXML = kullanici.GetInboxInvoiceData(fat(a).FATFISACIKLAMA1)

                    If requestXML.Value IsNot Nothing Then
                        array = requestXML.Value.Data
                        DosyaYolu = savexml.FileName + ".xml"
                        System.IO.File.WriteAllBytes(DosyaYolu, array)
                    End If

                ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                    requestXML = kullanici.GetOutboxInvoiceData(fat(a).FATFISACIKLAMA1)

                    If requestXML.Value IsNot Nothing Then
                        array = requestXML.Value.Data
                        DosyaYolu = savexml.FileName + ".xml"
                        System.IO.File.WriteAllBytes(DosyaYolu, array)
                    End If
                End If

            Next

        Catch ex As Exception

        End Try
    End Sub

End Class
