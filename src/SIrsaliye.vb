' Builds, sends and tracks electronic despatch notes through a WCF DespatchIntegrationClient, and
' loads local slips from SQL tables to feed them. The usual outbound path is IrsaliyeModelDoldur,
' which reads IRSHAR lines and the IRSFIS header into ModelIrsaliyeGrup.IRSFIS objects, and then
' IrsaliyeGonder, which calls IrsaliyeOlustur and IrsaliyeKalemleriniOlustur to map one slip to a
' DespatchAdviceType and submit it. The other public methods query inbox and outbox lists, read
' one despatch or its receipt lines, send a receipt advice, change archive state and list service
' users, each mapping service types back onto the same IRSFIS, IRSHAR or KullaniciGartevia models.
' All service calls go through the shared kullanici client that the constructor configures with
' Login. The list methods can also start a background thread that saves each listed document's
' data to disk.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Xml
Imports System.ServiceModel
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Params
Imports ObredexCommon.Obredex.Params.ParamList
Imports ObredexCommon.Islemler
Imports ObredexCommon.Islemler.Command
Imports BelreZo.SIrsaliyeGartevia
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model.EIrsaliye
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model.Kullanici

''' <summary>
''' Each instance holds one configured service client, one SQL connection and one converter, and
''' every method uses them. Two threads may touch kullanici at once, because the list methods start
''' DosyalariOlustur on a new thread that calls it while the caller keeps going.
''' </summary>
Public Class SIrsaliye
    ''' <summary>
    ''' Starts as a default client and is replaced in the constructor by the client Login builds, so
    ''' every service method below uses the configured endpoint and credentials. It is public, so a
    ''' caller can read it or assign a different client.
    ''' </summary>
    Public kullanici As New DespatchIntegrationClient
    ''' <summary>
    ''' Built once from the shared connection string when the instance is created, but opened and
    ''' closed only inside IrsaliyeModelDoldur. The service methods never use it.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Converter used for status description text in the list methods and for the empty-time check
    ''' when a slip's IRSFISSAAT is loaded.
    ''' </summary>
    Dim con As New Obredex.Convert
    ''' <summary>
    ''' Calling Login here means a new instance already holds a client with address and credentials
    ''' set. Any exception Login raises, such as the one the EndpointAddress constructor throws for
    ''' a malformed address, leaves New, so the instance is not created.
    ''' </summary>
    Public Sub New()
        Try
            Login()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new client from the EIrsaliye parameters on every call, stores it in kullanici and
    ''' also returns it. Only properties are set here, so no request reaches the service; a wrong
    ''' address or password shows up only at the first service call that uses the client.
    ''' </summary>
    Public Function Login() As DespatchIntegrationClient
        Try
            Dim clientService As New DespatchIntegrationClient()
            ' The endpoint address comes from configuration at call time, so a changed
            ' GEntegratorAdres takes effect only after Login runs again.
            clientService.Endpoint.Address = New ServiceModel.EndpointAddress(ObredexCommon.Obredex.Params.ParamList.EIrsaliye.GEntegratorAdres)
            ' User name and password go into ClientCredentials.UserName, so they apply to every
            ' request made through this client.
            clientService.ClientCredentials.UserName.UserName = ObredexCommon.Obredex.Params.ParamList.EIrsaliye.GEntegratorKullaniciAdi
            clientService.ClientCredentials.UserName.Password = ObredexCommon.Obredex.Params.ParamList.EIrsaliye.GEntegratorSifre
            kullanici = clientService
            Return clientService
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Maps one slip with IrsaliyeOlustur and submits it in a single call. The slip must already
    ''' carry its lines in IRSHAREKET, as IrsaliyeModelDoldur fills them, because IrsaliyeOlustur
    ''' counts and maps them. The service response is returned unchanged for the caller to read.
    ''' </summary>
    Public Function IrsaliyeGonder(ByVal IrsFis As ModelIrsaliyeGrup.IRSFIS) As DespatchIdentitiesResponse
        Try
            Dim Irsaliye As DespatchInfo = IrsaliyeOlustur(IrsFis)
            ' In VB, New DespatchInfo(0) {} gives upper bound 0, which is an array of exactly one
            ' element, because SendDespatch takes an array even for a single document.
            Dim IrsaliyeList As DespatchInfo() = New DespatchInfo(0) {}
            IrsaliyeList(0) = Irsaliye
            Dim ReturnData As DespatchIdentitiesResponse = kullanici.SendDespatch(IrsaliyeList)
            Return ReturnData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Assembles the full despatch advice from three sources: the slip itself, the company record
    ''' from SelectIsletmeBilgileri, and the per-slip driver, carrier, plate and billing address
    ''' record from SelectIrsFisToplam keyed by IRSFISREFNO. Command, MasterName, KulKod and
    ''' KulSevNo are not fields of this class, so every manager built here shares the same values.
    ''' </summary>
    Public Function IrsaliyeOlustur(ByVal IrsFis As ModelIrsaliyeGrup.IRSFIS) As DespatchInfo
        Try
            Dim ManageIrs As New ManageIrsaliye(Command, MasterName, KulKod, KulSevNo)
            Dim Isl As New ManageEIslemler(Command, MasterName, KulKod)
            Dim Isletme As New IResultIsl
            ' The company record fills both supplier parties further down. KimlikTuru picks which
            ' of its identity numbers is sent.
            Isletme = Isl.SelectIsletmeBilgileri()
            Dim Toplamlar As New ManageIrsaliye.IrsFisTopResult
            ' Toplamlar carries values the slip row lacks: driver and carrier identity, vehicle
            ' plate and the customer billing address.
            Toplamlar = ManageIrs.SelectIrsFisToplam(IrsFis.IRSFISREFNO)
            Dim Model As New DespatchInfo
            Dim DespatchAdvice As New DespatchAdviceType
            ' The document number sent to the service is the slip's first document number,
            ' IRSFISEVRAKNO1.
            DespatchAdvice.ID = New IDType() With {.Value = IrsFis.IRSFISEVRAKNO1}
            ' A fresh GUID is made on every call, so building the same slip twice gives two
            ' different UUIDs.
            DespatchAdvice.UUID = New UUIDType() With {.Value = Guid.NewGuid.ToString}
            ' Issue date and issue time both take the clock at build time, not the slip date; the
            ' slip date is used only as the actual despatch date in Delivery.
            DespatchAdvice.IssueDate = New IssueDateType() With {.Value = Date.Now}
            DespatchAdvice.IssueTime = New IssueTimeType() With {.Value = Date.Now}
            DespatchAdvice.CopyIndicator = New CopyIndicatorType() With {.Value = False}
            DespatchAdvice.ProfileID = New ProfileIDType() With {.Value = "TEMELIRSALIYE"}
            DespatchAdvice.DespatchAdviceTypeCode = New DespatchAdviceTypeCodeType() With {.Value = "SEVK"}
            ' The three description fields are joined with one space each, so empty fields leave
            ' extra spaces: "A", "" and "C" give "A  C".
            DespatchAdvice.Note = {New NoteType() With {.Value = IrsFis.IRSFISACIKLAMA1 + " " + IrsFis.IRSFISACIKLAMA2 + " " + IrsFis.IRSFISACIKLAMA3}}
            ' Equals the number of lines in IRSHAREKET, which is also the length of the array
            ' IrsaliyeKalemleriniOlustur returns, so the count and the lines match.
            DespatchAdvice.LineCountNumeric = New LineCountNumericType() With {.Value = IrsFis.IRSHAREKET.Count}
            Dim Shipment As New ShipmentType
            Dim GoodsItem As New GoodsItemType
            ' None of the GoodsItem values come from the slip: the description and item name are
            ' empty and the single invoice line is fixed.
            GoodsItem.Description = {New DescriptionType() With {.Value = ""}}
            GoodsItem.Item = {New ItemType With {.Name = New NameType1 With {.Value = ""}}}
            ' A single invoice line with ID "1", zero amount, zero quantity in unit NIU and a zero
            ' price in TRY, built the same way for every slip.
            GoodsItem.InvoiceLine = {New InvoiceLineType With {.ID = New IDType With {.Value = "1"},
                                                         .LineExtensionAmount = New LineExtensionAmountType With {.currencyID = "TRY", .Value = 0},
                                                         .InvoicedQuantity = New InvoicedQuantityType With {.Value = 0, .unitCode = "NIU"},
                                                         .Item = New ItemType With {.Name = New NameType1 With {.Value = "TEST"}},
                                                         .Price = New PriceType With {.PriceAmount = New PriceAmountType With {.Value = 0, .currencyID = "TRY"}}}}

            Shipment.GoodsItem = {GoodsItem}
            ' The driver stage is added only when first name, surname and national ID are all
            ' non-empty. VB string comparison treats Nothing as "", so a null value skips the
            ' stage too. And evaluates all three comparisons, which is harmless here because none
            ' of them can throw.
            If Toplamlar.SurucuAdi <> "" And Toplamlar.SurucuSoyadi <> "" And Toplamlar.TCKimlikNo <> "" Then
                Dim ShipmentStage As New ShipmentStageType
                ' One driver per stage, with the national ID in NationalityID and no schemeID.
                ShipmentStage.DriverPerson = {(New PersonType With {.FirstName = New FirstNameType With {.Value = Toplamlar.SurucuAdi},
                                                                  .FamilyName = New FamilyNameType With {.Value = Toplamlar.SurucuSoyadi},
                                                                  .NationalityID = New NationalityIDType With {.Value = Toplamlar.TCKimlikNo}})}
                Shipment.ShipmentStage = {ShipmentStage}
            End If
            Dim Delivery As New DeliveryType
            ' Delivery and Shipment IDs are fixed as "1" because each advice holds exactly one
            ' shipment.
            Delivery.ID = New IDType With {.Value = "1"}
            ' The date of dispatch is the slip date IRSFISTAR, and the time the slip time IRSFISSAAT
            ' (the date's own time when the slip has none).
            Delivery.Despatch = New DespatchType With {.ActualDespatchDate = New ActualDespatchDateType With {.Value = IrsFis.IRSFISTAR},
                                                       .ActualDespatchTime = New ActualDespatchTimeType With {.Value = If(IrsFis.IRSFISSAAT <> "", CDate(IrsFis.IRSFISSAAT), IrsFis.IRSFISTAR)}}
            ' A carrier party is attached only when both its identity number and its title are
            ' non-empty. Otherwise the delivery has no CarrierParty at all.
            If Toplamlar.TcKimlikNoTasiyici <> "" And Toplamlar.TasUnvan <> "" Then
                With Delivery
                    Dim Carrier As New PartyType
                    Carrier.PartyName = New PartyNameType With {.Name = New NameType1 With {.Value = Toplamlar.TasUnvan}}
                    ' The scheme depends only on length: an 11-character number such as a personal
                    ' ID gives TCKN, a 10-character number gives VKN. The non-empty test repeats
                    ' the condition of the enclosing If, so it is always true at this point.
                    Carrier.PartyIdentification = {New PartyIdentificationType With {.ID = New IDType With {.schemeID = If(Toplamlar.TcKimlikNoTasiyici <> "" And Toplamlar.TcKimlikNoTasiyici.Length > 10, "TCKN", "VKN"), .Value = Toplamlar.TcKimlikNoTasiyici}}}
                    ' The carrier's postal address is built from constant values and not from
                    ' Toplamlar, so every carrier gets the same address.
                    Carrier.PostalAddress = New AddressType With {.Country = New CountryType With {.Name = New NameType1 With {.Value = "TÜRKİYE"}, .IdentificationCode = New IdentificationCodeType With {.Value = "TR"}},
                                                                  .CityName = New CityNameType With {.Value = "Ornekkent"},
                                                                  .StreetName = New StreetNameType With {.Value = "DENEME MAH. ORNEK CAD. NO:1"},
                                                                  .CitySubdivisionName = New CitySubdivisionNameType With {.Value = "MERKEZ"},
                                                                  .BuildingName = New BuildingNameType With {.Value = ""},
                                                                  .Room = New RoomType With {.Value = ""}}
                    .CarrierParty = Carrier
                End With
            End If
            ' The delivery address comes from the slip header. Only IRSFISADRES1 is used as the
            ' street, and the country code is always "TR" whatever IRSFISULKE holds.
            Delivery.DeliveryAddress = New AddressType With {.Country = New CountryType With {.Name = New NameType1 With {.Value = IrsFis.IRSFISULKE}, .IdentificationCode = New IdentificationCodeType With {.Value = "TR"}},
                                                                  .CityName = New CityNameType With {.Value = IrsFis.IRSFISIL},
                                                                  .StreetName = New StreetNameType With {.Value = IrsFis.IRSFISADRES1},
                                                                  .CitySubdivisionName = New CitySubdivisionNameType With {.Value = IrsFis.IRSFISILCE},
                                                                  .BuildingName = New BuildingNameType With {.Value = ""},
                                                                  .Room = New RoomType With {.Value = ""},
                                                                  .PostalZone = New PostalZoneType With {.Value = IrsFis.IRSFISPOSTAKOD}}
            ' The plate goes into one transport equipment entry with scheme ARACPLAKA. Unlike the
            ' driver and carrier, it is added even when AracPlaka is empty.
            Shipment.TransportHandlingUnit = {New TransportHandlingUnitType With {.TransportEquipment = {New TransportEquipmentType With {.ID = New IDType With {.Value = Toplamlar.AracPlaka, .schemeID = "ARACPLAKA"}}}}}

            Shipment.ID = New IDType() With {.Value = "1"}
            Shipment.Delivery = Delivery

            DespatchAdvice.Shipment = Shipment

            ' The despatch supplier is the company itself. Sup1 is assigned to Party first, so
            ' .Party and Sup1 below are the same object.
            DespatchAdvice.DespatchSupplierParty = New SupplierPartyType
            With DespatchAdvice.DespatchSupplierParty
                Dim Sup1 As New PartyType
                .Party = Sup1
                .Party.PartyName = New PartyNameType With {.Name = New NameType1 With {.Value = Isletme.Unvan}}
                ' KimlikTuru "1" sends VergiDairesiHesapNo under scheme VKN. Any other value,
                ' including empty, sends TcNo under TCKN.
                Sup1.PartyIdentification = {New PartyIdentificationType With {.ID = New IDType With {.Value = If(Isletme.KimlikTuru = "1", Isletme.VergiDairesiHesapNo, Isletme.TcNo), .schemeID = If(Isletme.KimlikTuru = "1", "VKN", "TCKN")}}}
                ' Company address fields map one to one. BuildingName is BinaNo alone here, but
                ' BinaNo with KapiNo in the seller party.
                Sup1.PostalAddress = New AddressType With {.Country = New CountryType With {.Name = New NameType1 With {.Value = Isletme.Ulke}, .IdentificationCode = New IdentificationCodeType With {.Value = "TR"}},
                                                                      .CityName = New CityNameType With {.Value = Isletme.Sehir},
                                                                      .StreetName = New StreetNameType With {.Value = Isletme.BulvarCaddeSokak},
                                                                      .CitySubdivisionName = New CitySubdivisionNameType With {.Value = Isletme.MahalleSemtIlce},
                                                                      .BuildingName = New BuildingNameType With {.Value = Isletme.BinaNo},
                                                                      .Room = New RoomType With {.Value = ""}}
            End With

            ' The seller party repeats the despatch supplier's name, identity and address, so both
            ' parties always describe the same company.
            DespatchAdvice.SellerSupplierParty = New SupplierPartyType
            With DespatchAdvice.SellerSupplierParty
                Dim Sup2 As New PartyType
                .Party = Sup2
                .Party.PartyName = New PartyNameType With {.Name = New NameType1 With {.Value = Isletme.Unvan}}
                Sup2.PartyIdentification = {New PartyIdentificationType With {.ID = New IDType With {.Value = If(Isletme.KimlikTuru = "1", Isletme.VergiDairesiHesapNo, Isletme.TcNo), .schemeID = If(Isletme.KimlikTuru = "1", "VKN", "TCKN")}}}
                Sup2.PostalAddress = New AddressType With {.Country = New CountryType With {.Name = New NameType1 With {.Value = Isletme.Ulke}, .IdentificationCode = New IdentificationCodeType With {.Value = "TR"}},
                                                                      .CityName = New CityNameType With {.Value = Isletme.Sehir},
                                                                      .StreetName = New StreetNameType With {.Value = Isletme.BulvarCaddeSokak},
                                                                      .CitySubdivisionName = New CitySubdivisionNameType With {.Value = Isletme.MahalleSemtIlce},
                                                                      .BuildingName = New BuildingNameType With {.Value = Isletme.BinaNo & "/" & Isletme.KapiNo},
                                                                      .Room = New RoomType With {.Value = ""}}
            End With

            ' The delivery customer takes its title and identity from the slip, but its address
            ' from the billing fields in Toplamlar, not from the slip's own delivery address.
            DespatchAdvice.DeliveryCustomerParty = New CustomerPartyType
            With DespatchAdvice.DeliveryCustomerParty
                Dim Cust1 As New PartyType
                .Party = Cust1
                .Party.PartyName = New PartyNameType With {.Name = New NameType1 With {.Value = IrsFis.IRSFISCARUNVAN}}
                ' With no tax number on the slip, the party is identified by the customer's
                ' national ID IRSFISTCKIMLIKNO under scheme TCKN.
                Cust1.PartyIdentification = {New PartyIdentificationType With {.ID = New IDType With {.Value = If(IrsFis.IRSFISVERHESNO <> "", IrsFis.IRSFISVERHESNO, IrsFis.IRSFISTCKIMLIKNO), .schemeID = If(IrsFis.IRSFISVERHESNO <> "", "VKN", "TCKN")}}}
                ' The three billing address lines are joined with no separator: "Main St" and "No
                ' 5" give "Main StNo 5".
                Cust1.PostalAddress = New AddressType With {.Country = New CountryType With {.Name = New NameType1 With {.Value = Toplamlar.AdrFatUlke}, .IdentificationCode = New IdentificationCodeType With {.Value = "TR"}},
                                                                  .CityName = New CityNameType With {.Value = Toplamlar.AdrFatIl},
                                                                  .StreetName = New StreetNameType With {.Value = Toplamlar.AdrFatAdres1 & Toplamlar.AdrFatAdres2 & Toplamlar.AdrFatAdres3},
                                                                  .CitySubdivisionName = New CitySubdivisionNameType With {.Value = Toplamlar.AdrFatIlce},
                                                                  .BuildingName = New BuildingNameType With {.Value = ""},
                                                                  .Room = New RoomType With {.Value = ""}}
            End With

            ' The buyer party has the same name and identity as the delivery customer. Its street
            ' is only AdrFatAdres1, not the joined three lines.
            DespatchAdvice.BuyerCustomerParty = New CustomerPartyType
            With DespatchAdvice.BuyerCustomerParty
                Dim Cust2 As New PartyType
                .Party = Cust2
                .Party.PartyName = New PartyNameType With {.Name = New NameType1 With {.Value = IrsFis.IRSFISCARUNVAN}}
                Cust2.PartyIdentification = {New PartyIdentificationType With {.ID = New IDType With {.Value = If(IrsFis.IRSFISVERHESNO <> "", IrsFis.IRSFISVERHESNO, IrsFis.IRSFISTCKIMLIKNO), .schemeID = If(IrsFis.IRSFISVERHESNO <> "", "VKN", "TCKN")}}}
                Cust2.PostalAddress = New AddressType With {.Country = New CountryType With {.Name = New NameType1 With {.Value = Toplamlar.AdrFatUlke}, .IdentificationCode = New IdentificationCodeType With {.Value = "TR"}},
                                                                  .CityName = New CityNameType With {.Value = Toplamlar.AdrFatIl},
                                                                  .StreetName = New StreetNameType With {.Value = Toplamlar.AdrFatAdres1},
                                                                  .CitySubdivisionName = New CitySubdivisionNameType With {.Value = Toplamlar.AdrFatIlce},
                                                                  .BuildingName = New BuildingNameType With {.Value = ""},
                                                                  .Room = New RoomType With {.Value = ""}}
            End With

            ' Lines are built last from the same slip. An exception there, such as a bad sequence
            ' number, makes the whole method throw with no partial advice returned.
            DespatchAdvice.DespatchLine = IrsaliyeKalemleriniOlustur(IrsFis)
            Model.DespatchAdvice = DespatchAdvice
            Return Model
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Turns each IRSHAR of the slip into one DespatchLineType. With an empty IRSHAREKET the
    ''' declaration below has upper bound -1, which VB accepts as a zero-length array, so an empty
    ''' array comes back. A Nothing IRSHAREKET throws NullReferenceException at the first use of
    ''' Count.
    ''' </summary>
    Private Function IrsaliyeKalemleriniOlustur(ByVal Irsfis As ModelIrsaliyeGrup.IRSFIS) As DespatchLineType()
        Try
            ' The array gets Count slots and each line is stored at index IRSHARSIRANO - 1, not in
            ' loop order. So sequence numbers must run from 1 to Count, or an
            ' IndexOutOfRangeException is thrown. For example, three lines numbered 1, 2, 3 fill
            ' slots 0 to 2.
            Dim Despatchline(Irsfis.IRSHAREKET.Count - 1) As DespatchLineType
            For Each it In Irsfis.IRSHAREKET
                Dim Kalem As New DespatchLineType
                ' The same sequence number serves as line ID, order line reference, and the ID of
                ' the line's own shipment and delivery, so all four always agree.
                Kalem.ID = New IDType With {.Value = it.IRSHARSIRANO}
                Kalem.OrderLineReference = New OrderLineReferenceType With {.LineID = New LineIDType With {.Value = it.IRSHARSIRANO}}
                Kalem.Shipment = {New ShipmentType With {.ID = New IDType() With {.Value = it.IRSHARSIRANO}, .Delivery = New DeliveryType With {.ID = New IDType With {.Value = it.IRSHARSIRANO}}}}
                ' The stock description becomes the item name and the stock code becomes the
                ' seller's item ID.
                Kalem.Item = New ItemType With {.Name = New NameType1 With {.Value = it.IRSHARSTKCINS}, .SellersItemIdentification = New ItemIdentificationType With {.ID = New IDType With {.Value = it.IRSHARSTKKOD}}}
                ' The unit, converted when the slip was loaded, is given to the delivered,
                ' oversupply and outstanding quantities, so all three carry one unit code.
                Kalem.DeliveredQuantity = New DeliveredQuantityType With {.Value = it.IRSHARMIKTAR, .unitCode = it.IRSHARSTKBRM}
                ' Oversupply and outstanding quantities are always sent as zero with an empty
                ' outstanding reason, so every line claims full delivery.
                Kalem.OversupplyQuantity = New OversupplyQuantityType With {.Value = 0, .unitCode = it.IRSHARSTKBRM}
                Kalem.OutstandingQuantity = New OutstandingQuantityType With {.Value = 0, .unitCode = it.IRSHARSTKBRM}
                Kalem.OutstandingReason = {New OutstandingReasonType With {.Value = ""}}
                Kalem.Note = {New NoteType With {.Value = it.IRSHARACIKLAMA}}
                ' Duplicate sequence numbers overwrite one another. Lines numbered 1, 1 and 3 put
                ' the second line in slot 0 and the third in slot 2, and slot 1 stays Nothing.
                Despatchline(it.IRSHARSIRANO - 1) = Kalem
            Next
            Return Despatchline
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads one slip per reference number, in the order given. For each refno it reads the lines
    ''' from IRSHAR first and then the header from IRSFIS, and attaches the lines to the header. The
    ''' connection is reopened at the start and closed in Finally, so it is closed after both
    ''' success and failure.
    ''' </summary>
    Public Function IrsaliyeModelDoldur(ByVal refno As List(Of Integer)) As List(Of ModelIrsaliyeGrup.IRSFIS)
        Try
            ' Closing an open connection before Open makes every call start from a fresh Open.
            ' Open on an already open SqlConnection would throw InvalidOperationException.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            ' Isl converts stored unit and currency codes through BirimDonusum and DovizDonusum,
            ' with BirimTip.Eta as the source side.
            Dim Isl As New ManageEIslemler(Command, MasterName, KulKod)
            Dim List As New List(Of ModelIrsaliyeGrup.IRSFIS)
            ' One command, adapter and table serve every query. Only CommandText changes between
            ' the line and header reads.
            Dim da As New SqlClient.SqlDataAdapter(komut)
            Dim tablo As New DataTable
            For i = 0 To refno.Count - 1
                Dim IrsDetaylar As New ModelIrsaliyeGrup.IRSFIS
                Dim DtlList As New List(Of ModelIrsaliyeGrup.IRSHAR)
                ' SirketName names the database, and the empty schema in "..IRSHAR" means the
                ' default schema. WITH(NOLOCK) reads without taking shared locks, so rows another
                ' transaction is still writing can be read.
                komut.CommandText = "SELECT * FROM " & SirketName & "..IRSHAR WITH(NOLOCK) WHERE IRSHARREFNO=" & refno(i) & ""
                ' Clear removes the previous query's rows so this Fill sees only its own. Columns
                ' that Fill added earlier stay in the table but are not read.
                tablo.Clear()
                da.Fill(tablo)
                ' Each row becomes one IRSHAR. CInt and CDate of a DBNull's ToString, which is "",
                ' throw InvalidCastException, and so does CType of DBNull to Decimal, so a NULL in
                ' any converted column ends the whole call with an exception.
                For j = 0 To tablo.Rows.Count - 1
                    Dim Dtl As New ModelIrsaliyeGrup.IRSHAR
                    Dtl.IRSHARACIKLAMA = tablo.Rows(j)("IRSHARACIKLAMA").ToString
                    Dtl.IRSHARTAR = CDate(tablo.Rows(j)("IRSHARTAR").ToString)
                    Dtl.IRSHARREFNO = CInt(tablo.Rows(j)("IRSHARREFNO").ToString)
                    Dtl.IRSHARTIPI = tablo.Rows(j)("IRSHARTIPI").ToString
                    Dtl.IRSHARGCFLAG = CInt(tablo.Rows(j)("IRSHARGCFLAG").ToString)
                    ' KAYONC and IPTALFLAG are fixed as 1 and 0 rather than read, so stored values
                    ' in those columns are ignored.
                    Dtl.IRSHARKAYONC = 1
                    Dtl.IRSHARIPTALFLAG = 0
                    Dtl.IRSHARKAYNAK = CInt(tablo.Rows(j)("IRSHARKAYNAK").ToString)
                    Dtl.IRSHARIADE = CInt(tablo.Rows(j)("IRSHARIADE").ToString)
                    Dtl.IRSHARCARKOD = tablo.Rows(j)("IRSHARCARKOD").ToString
                    Dtl.IRSHARSIRANO = CInt(tablo.Rows(j)("IRSHARSIRANO").ToString)
                    Dtl.IRSHARKODTIP = CInt(tablo.Rows(j)("IRSHARKODTIP").ToString)
                    Dtl.IRSHARSTKKOD = tablo.Rows(j)("IRSHARSTKKOD").ToString
                    Dtl.IRSHARSTKCINS = tablo.Rows(j)("IRSHARSTKCINS").ToString
                    ' This converted unit is what IrsaliyeKalemleriniOlustur later sends as
                    ' unitCode on every quantity of the line.
                    Dtl.IRSHARSTKBRM = Isl.BirimDonusum(tablo.Rows(j)("IRSHARSTKBRM"), BirimTip.Eta)
                    Dtl.IRSHARDEPOKOD = tablo.Rows(j)("IRSHARDEPOKOD").ToString
                    Dtl.IRSHARBARKOD = tablo.Rows(j)("IRSHARBARKOD").ToString
                    Dtl.IRSHAROZDESKOD = tablo.Rows(j)("IRSHAROZDESKOD").ToString
                    Dtl.IRSHARBENZERKOD = tablo.Rows(j)("IRSHARBENZERKOD").ToString
                    Dtl.IRSHARFIYTIP = tablo.Rows(j)("IRSHARFIYTIP").ToString
                    ' CInt rounds to a whole number, with halves going to the even neighbour:
                    ' "12.5" gives 12 and "13.5" gives 14. How the text is parsed follows the
                    ' current culture.
                    Dtl.IRSHARFIYAT = CInt(tablo.Rows(j)("IRSHARFIYAT").ToString)
                    Dtl.IRSHARTUTAR = CInt(tablo.Rows(j)("IRSHARTUTAR").ToString)
                    Dtl.IRSHARDOVKOD = Isl.DovizDonusum(tablo.Rows(j)("IRSHARDOVKOD"), BirimTip.Eta)
                    Dtl.IRSHARDOVTUR = tablo.Rows(j)("IRSHARDOVTUR").ToString
                    ' Decimal columns are stored as "n2" strings: two decimals plus culture group
                    ' separators, so 1234.5 becomes "1,234.50" under an en-US culture.
                    Dtl.IRSHARDOVTUTAR = CType(tablo.Rows(j)("IRSHARDOVTUTAR"), Decimal).ToString("n2")
                    Dtl.IRSHAROZKOD = tablo.Rows(j)("IRSHAROZKOD").ToString
                    Dtl.IRSHARVADETAR = CDate(tablo.Rows(j)("IRSHARVADETAR").ToString)
                    Dtl.IRSHARACIKLAMA1 = tablo.Rows(j)("IRSHARACIKLAMA1").ToString
                    Dtl.IRSHARACIKLAMA2 = tablo.Rows(j)("IRSHARACIKLAMA2").ToString
                    Dtl.IRSHARACIKLAMA3 = tablo.Rows(j)("IRSHARACIKLAMA3").ToString
                    Dtl.IRSHARPARTINO = tablo.Rows(j)("IRSHARPARTINO").ToString
                    Dtl.IRSHARMASMER = tablo.Rows(j)("IRSHARMASMER").ToString
                    Dtl.IRSHARDIGERIND = CType(tablo.Rows(j)("IRSHARDIGERIND"), Decimal).ToString("n2")
                    Dtl.IRSHARDISKOD = tablo.Rows(j)("IRSHARDISKOD").ToString
                    Dtl.IRSHARDISTIP = CInt(tablo.Rows(j)("IRSHARDISTIP").ToString)
                    Dtl.IRSHARDOVFIYAT = CType(tablo.Rows(j)("IRSHARDOVFIYAT"), Decimal).ToString("n2")
                    Dtl.IRSHARDOVKUR = CType(tablo.Rows(j)("IRSHARDOVKUR"), Decimal).ToString("n2")
                    Dtl.IRSHAREBTAGR = CType(tablo.Rows(j)("IRSHAREBTAGR"), Decimal).ToString("n2")
                    Dtl.IRSHAREBTBOY = CType(tablo.Rows(j)("IRSHAREBTBOY"), Decimal).ToString("n2")
                    Dtl.IRSHAREBTEN = CType(tablo.Rows(j)("IRSHAREBTEN"), Decimal).ToString("n2")
                    Dtl.IRSHAREBTHCM = CType(tablo.Rows(j)("IRSHAREBTHCM"), Decimal).ToString("n2")
                    Dtl.IRSHAREBTYUK = CType(tablo.Rows(j)("IRSHAREBTYUK"), Decimal).ToString("n2")
                    Dtl.IRSHAREFATFLAG = CInt(tablo.Rows(j)("IRSHAREFATFLAG").ToString)
                    Dtl.IRSHARISKGTUT1 = CType(tablo.Rows(j)("IRSHARISKGTUT1"), Decimal).ToString("n2")
                    Dtl.IRSHARISKGTUT2 = CType(tablo.Rows(j)("IRSHARISKGTUT2"), Decimal).ToString("n2")
                    Dtl.IRSHARISKGTUT3 = CType(tablo.Rows(j)("IRSHARISKGTUT3"), Decimal).ToString("n2")
                    Dtl.IRSHARISKGTUT4 = CType(tablo.Rows(j)("IRSHARISKGTUT4"), Decimal).ToString("n2")
                    Dtl.IRSHARISKGTUT5 = CType(tablo.Rows(j)("IRSHARISKGTUT5"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYTUT1 = CType(tablo.Rows(j)("IRSHARISKYTUT1"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYTUT2 = CType(tablo.Rows(j)("IRSHARISKYTUT2"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYTUT4 = CType(tablo.Rows(j)("IRSHARISKYTUT4"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYTUT3 = CType(tablo.Rows(j)("IRSHARISKYTUT3"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYTUT5 = CType(tablo.Rows(j)("IRSHARISKYTUT5"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYUZ1 = CType(tablo.Rows(j)("IRSHARISKYUZ1"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYUZ2 = CType(tablo.Rows(j)("IRSHARISKYUZ2"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYUZ3 = CType(tablo.Rows(j)("IRSHARISKYUZ3"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYUZ4 = CType(tablo.Rows(j)("IRSHARISKYUZ4"), Decimal).ToString("n2")
                    Dtl.IRSHARISKYUZ5 = CType(tablo.Rows(j)("IRSHARISKYUZ5"), Decimal).ToString("n2")
                    Dtl.IRSHARKDVMATRAH = CType(tablo.Rows(j)("IRSHARKDVMATRAH"), Decimal).ToString("n2")
                    Dtl.IRSHARKDVTUTAR = CType(tablo.Rows(j)("IRSHARKDVTUTAR"), Decimal).ToString("n2")
                    Dtl.IRSHARMALIYET = CType(tablo.Rows(j)("IRSHARMALIYET"), Decimal).ToString("n2")
                    Dtl.IRSHARKDVYUZ = CType(tablo.Rows(j)("IRSHARKDVYUZ"), Decimal).ToString("n2")
                    ' The delivered quantity is also rounded by CInt, so a stored 2.5 becomes 2,
                    ' and 2 is what the despatch line reports.
                    Dtl.IRSHARMIKTAR = CInt(tablo.Rows(j)("IRSHARMIKTAR").ToString)
                    Dtl.IRSHARMIKTAR2 = CInt(tablo.Rows(j)("IRSHARMIKTAR2").ToString)
                    Dtl.IRSHARMIKTAR3 = CInt(tablo.Rows(j)("IRSHARMIKTAR3").ToString)
                    Dtl.IRSHARMIKTAR4 = CInt(tablo.Rows(j)("IRSHARMIKTAR4").ToString)
                    Dtl.IRSHARMIKTAR5 = CInt(tablo.Rows(j)("IRSHARMIKTAR5").ToString)
                    Dtl.IRSHARMUHKOD = tablo.Rows(j)("IRSHARMUHKOD").ToString
                    ' Both MUHYAN fields are fixed as 0 rather than read from the row.
                    Dtl.IRSHARMUHYANIND = 0
                    Dtl.IRSHARMUHYANMAS = 0
                    Dtl.IRSHARNETFIYAT = CType(tablo.Rows(j)("IRSHARNETFIYAT"), Decimal).ToString("n2")
                    Dtl.IRSHARNETTUTAR = CType(tablo.Rows(j)("IRSHARNETTUTAR"), Decimal).ToString("n2")
                    Dtl.IRSHARODEMEKOD = tablo.Rows(j)("IRSHARODEMEKOD").ToString
                    Dtl.IRSHAROTVFIYAT = CType(tablo.Rows(j)("IRSHAROTVFIYAT"), Decimal).ToString("n2")
                    Dtl.IRSHAROTVMATRAH = CType(tablo.Rows(j)("IRSHAROTVMATRAH"), Decimal).ToString("n2")
                    Dtl.IRSHAROTVORAN = CType(tablo.Rows(j)("IRSHAROTVORAN"), Decimal).ToString("n2")
                    Dtl.IRSHAROTVTUTAR = CType(tablo.Rows(j)("IRSHAROTVTUTAR"), Decimal).ToString("n2")
                    Dtl.IRSHAROTVVERKOD = tablo.Rows(j)("IRSHAROTVVERKOD").ToString
                    Dtl.IRSHARRB1 = CInt(tablo.Rows(j)("IRSHARRB1").ToString)
                    Dtl.IRSHARRB2 = CInt(tablo.Rows(j)("IRSHARRB2").ToString)
                    Dtl.IRSHARRB3 = CInt(tablo.Rows(j)("IRSHARRB3").ToString)
                    Dtl.IRSHARRB4 = CInt(tablo.Rows(j)("IRSHARRB4").ToString)
                    Dtl.IRSHARRB5 = CInt(tablo.Rows(j)("IRSHARRB5").ToString)
                    Dtl.IRSHARSATKOD = tablo.Rows(j)("IRSHARSATKOD").ToString
                    Dtl.IRSHARSERINO1 = tablo.Rows(j)("IRSHARSERINO1").ToString
                    Dtl.IRSHARSERINO2 = tablo.Rows(j)("IRSHARSERINO2").ToString
                    Dtl.IRSHARTOPLAMIND = CType(tablo.Rows(j)("IRSHARTOPLAMIND"), Decimal).ToString("n2")
                    Dtl.IRSHARTOPLAMMAS = CType(tablo.Rows(j)("IRSHARTOPLAMMAS"), Decimal).ToString("n2")
                    Dtl.IRSHARTOPLAMTUT = CType(tablo.Rows(j)("IRSHARTOPLAMTUT"), Decimal).ToString("n2")
                    Dtl.IRSHARTOPOTV = CType(tablo.Rows(j)("IRSHARTOPOTV"), Decimal).ToString("n2")
                    DtlList.Add(Dtl)
                Next
                ' The header query runs after the line rows are mapped and reuses the same table.
                ' If no header row matches, IrsDetaylar keeps its defaults, IRSHAREKET stays
                ' unset, and the object is still added to the result.
                komut.CommandText = "SELECT * FROM " & SirketName & "..IRSFIS WITH(NOLOCK) WHERE IRSFISREFNO=" & refno(i) & ""
                tablo.Clear()
                da.Fill(tablo)
                ' Header fields are read per row, so if several rows matched, the last one's
                ' values would remain.
                For k = 0 To tablo.Rows.Count - 1
                    IrsDetaylar.IRSFISREFNO = CInt(tablo.Rows(k)("IRSFISREFNO").ToString)
                    IrsDetaylar.IRSFISTAR = CDate(tablo.Rows(k)("IRSFISTAR").ToString)
                    IrsDetaylar.IRSFISACIKLAMA1 = tablo.Rows(k)("IRSFISACIKLAMA1").ToString
                    IrsDetaylar.IRSFISACIKLAMA2 = tablo.Rows(k)("IRSFISACIKLAMA2").ToString
                    IrsDetaylar.IRSFISACIKLAMA3 = tablo.Rows(k)("IRSFISACIKLAMA3").ToString
                    IrsDetaylar.IRSFISADRES1 = tablo.Rows(k)("IRSFISADRES1").ToString
                    IrsDetaylar.IRSFISADRES2 = tablo.Rows(k)("IRSFISADRES2").ToString
                    IrsDetaylar.IRSFISADRES3 = tablo.Rows(k)("IRSFISADRES3").ToString
                    IrsDetaylar.IRSFISADRESNO = CInt(tablo.Rows(k)("IRSFISADRESNO").ToString)
                    IrsDetaylar.IRSFISANADEPO = tablo.Rows(k)("IRSFISANADEPO").ToString
                    IrsDetaylar.IRSFISCARKOD = tablo.Rows(k)("IRSFISCARKOD").ToString
                    IrsDetaylar.IRSFISCARUNVAN = tablo.Rows(k)("IRSFISCARUNVAN").ToString
                    IrsDetaylar.IRSFISEVRAKNO1 = tablo.Rows(k)("IRSFISEVRAKNO1").ToString
                    IrsDetaylar.IRSFISEVRAKNO2 = tablo.Rows(k)("IRSFISEVRAKNO2").ToString
                    IrsDetaylar.IRSFISEVRAKNO3 = tablo.Rows(k)("IRSFISEVRAKNO3").ToString
                    IrsDetaylar.IRSFISIL = tablo.Rows(k)("IRSFISIL").ToString
                    IrsDetaylar.IRSFISILCE = tablo.Rows(k)("IRSFISILCE").ToString
                    IrsDetaylar.IRSFISHAZKOD = tablo.Rows(k)("IRSFISHAZKOD").ToString
                    IrsDetaylar.IRSFISKONTKOD = tablo.Rows(k)("IRSFISKONTKOD").ToString
                    IrsDetaylar.IRSFISHAZNOT = tablo.Rows(k)("IRSFISHAZNOT").ToString
                    IrsDetaylar.IRSFISKONTNOT = tablo.Rows(k)("IRSFISKONTNOT").ToString
                    IrsDetaylar.IRSFISFATREFNO = CInt(tablo.Rows(k)("IRSFISFATREFNO").ToString)
                    IrsDetaylar.IRSFISMASMER = tablo.Rows(k)("IRSFISMASMER").ToString
                    IrsDetaylar.IRSFISISYKOD = tablo.Rows(k)("IRSFISISYKOD").ToString
                    IrsDetaylar.IRSFISONAYKOD = tablo.Rows(k)("IRSFISONAYKOD").ToString
                    IrsDetaylar.IRSFISOZKOD1 = tablo.Rows(k)("IRSFISOZKOD1").ToString
                    IrsDetaylar.IRSFISOZKOD2 = tablo.Rows(k)("IRSFISOZKOD2").ToString
                    IrsDetaylar.IRSFISOZKOD3 = tablo.Rows(k)("IRSFISOZKOD3").ToString
                    IrsDetaylar.IRSFISPARTIKOD = tablo.Rows(k)("IRSFISPARTIKOD").ToString
                    IrsDetaylar.IRSFISONAYNOT = tablo.Rows(k)("IRSFISONAYNOT").ToString
                    IrsDetaylar.IRSFISVERHESNO = tablo.Rows(k)("IRSFISVERHESNO").ToString
                    IrsDetaylar.IRSFISVERDAIRE = tablo.Rows(k)("IRSFISVERDAIRE").ToString
                    IrsDetaylar.IRSFISTIPI = CInt(tablo.Rows(k)("IRSFISTIPI").ToString)
                    IrsDetaylar.IRSFISULKE = tablo.Rows(k)("IRSFISULKE").ToString
                    IrsDetaylar.IRSFISTCKIMLIKNO = tablo.Rows(k)("IRSFISTCKIMLIKNO").ToString
                    IrsDetaylar.IRSFISPOSTAKOD = tablo.Rows(k)("IRSFISPOSTAKOD").ToString
                    IrsDetaylar.IRSFISVADETAR = CDate(tablo.Rows(k)("IRSFISVADETAR").ToString)
                    ' The dispatch user number comes from KulSevNo, not from the row.
                    IrsDetaylar.IRSFISSEVNO = KulSevNo
                    ' The header currency goes through the same DovizDonusum mapping as the lines,
                    ' with BirimTip.Eta.
                    IrsDetaylar.IRSFISDOVKOD = Isl.DovizDonusum(tablo.Rows(k)("IRSFISDOVKOD"), BirimTip.Eta)
                    IrsDetaylar.IRSFISDOVKUR = CType(tablo.Rows(k)("IRSFISDOVKUR"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISFATTAR = CDate(tablo.Rows(k)("IRSFISFATTAR").ToString)
                    IrsDetaylar.IRSFISSATKOD = tablo.Rows(k)("IRSFISSATKOD").ToString
                    IrsDetaylar.IRSFISHAZTAR = CDate(tablo.Rows(k)("IRSFISHAZTAR").ToString)
                    IrsDetaylar.IRSFISSTKREFNO = CInt(tablo.Rows(k)("IRSFISSTKREFNO").ToString)
                    IrsDetaylar.IRSFISARATOPLAM = CType(tablo.Rows(k)("IRSFISARATOPLAM"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISBRUTTOPLAM = CType(tablo.Rows(k)("IRSFISBRUTTOPLAM"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISBASFLAG = CInt(tablo.Rows(k)("IRSFISBASFLAG").ToString)
                    ' DEPOFLAG, IPTALFLAG, OZELFIS, EFATFLAG and the three EKVERGI totals are set
                    ' to fixed zeros in this block rather than read.
                    IrsDetaylar.IRSFISDEPOFLAG = 0
                    IrsDetaylar.IRSFISDISKOD = tablo.Rows(k)("IRSFISDISKOD").ToString
                    IrsDetaylar.IRSFISDISTIP = CInt(tablo.Rows(k)("IRSFISDISTIP").ToString)
                    IrsDetaylar.IRSFISDOVTAR = CDate(tablo.Rows(k)("IRSFISDOVTAR").ToString)
                    IrsDetaylar.IRSFISDOVTUR = tablo.Rows(k)("IRSFISDOVTUR").ToString
                    IrsDetaylar.IRSFISGCFLAG = CInt(tablo.Rows(k)("IRSFISGCFLAG").ToString)
                    IrsDetaylar.IRSFISGENDOVTOP = CType(tablo.Rows(k)("IRSFISGENDOVTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISGENINDTOP = CType(tablo.Rows(k)("IRSFISGENINDTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISGENTOPLAM = CType(tablo.Rows(k)("IRSFISGENTOPLAM"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISIADEFLAG = CInt(tablo.Rows(k)("IRSFISIADEFLAG").ToString)
                    IrsDetaylar.IRSFISIPTALFLAG = 0
                    IrsDetaylar.IRSFISKALINDTTOP = CType(tablo.Rows(k)("IRSFISKALINDTTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKAYNAK = CInt(tablo.Rows(k)("IRSFISKAYNAK").ToString)
                    IrsDetaylar.IRSFISKAYONC = CInt(tablo.Rows(k)("IRSFISKAYONC").ToString)
                    IrsDetaylar.IRSFISKAPFLAG = CInt(tablo.Rows(k)("IRSFISKAPFLAG").ToString)
                    IrsDetaylar.IRSFISKDVMATRAHI = CType(tablo.Rows(k)("IRSFISKDVMATRAHI"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKDVALTIEKTOP = CType(tablo.Rows(k)("IRSFISKDVALTIEKTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKDVALTIINDTOP = CType(tablo.Rows(k)("IRSFISKDVALTIINDTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKDVDAHILFLAG = CInt(tablo.Rows(k)("IRSFISKDVDAHILFLAG").ToString)
                    IrsDetaylar.IRSFISKDVORANI = CType(tablo.Rows(k)("IRSFISKDVORANI"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKDVTUTARI = CType(tablo.Rows(k)("IRSFISKDVTUTARI"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKDVVADETAR = CDate(tablo.Rows(k)("IRSFISKDVVADETAR").ToString)
                    IrsDetaylar.IRSFISKONTTAR = CDate(tablo.Rows(k)("IRSFISKONTTAR").ToString)
                    IrsDetaylar.IRSFISODEMEKOD = tablo.Rows(k)("IRSFISODEMEKOD").ToString
                    IrsDetaylar.IRSFISOTVFLAG = CInt(tablo.Rows(k)("IRSFISOTVFLAG").ToString)
                    ' A time is kept only when con.DateToSting returns non-empty text for the
                    ' stored value. It is then reformatted as "HH:mm", so 14:05:30 becomes "14:05"
                    ' and the seconds are dropped. Otherwise IRSFISSAAT is "", which
                    ' IrsaliyeOlustur treats as having no time.
                    IrsDetaylar.IRSFISSAAT = If(con.DateToSting(tablo.Rows(k)("IRSFISSAAT")) <> "", CDate(tablo.Rows(k)("IRSFISSAAT").ToString).ToString("HH:mm"), "")
                    IrsDetaylar.IRSFISSATINDTOP = CType(tablo.Rows(k)("IRSFISSATINDTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISMALTOP = CType(tablo.Rows(k)("IRSFISMALTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISONAYTAR = CDate(tablo.Rows(k)("IRSFISONAYTAR").ToString)
                    IrsDetaylar.IRSFISOTVKDVBLOKAJ = CInt(tablo.Rows(k)("IRSFISOTVKDVBLOKAJ").ToString)
                    IrsDetaylar.IRSFISSATMASTOP = CType(tablo.Rows(k)("IRSFISSATMASTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISTOPOTV = CType(tablo.Rows(k)("IRSFISTOPOTV"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISTEVKIFATFLAG = CInt(tablo.Rows(k)("IRSFISTEVKIFATFLAG").ToString)
                    IrsDetaylar.IRSFISTEVNO = CInt(tablo.Rows(k)("IRSFISTEVNO").ToString)
                    IrsDetaylar.IRSFISTEVORAN = CType(tablo.Rows(k)("IRSFISTEVORAN"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISTEVTUTAR = CType(tablo.Rows(k)("IRSFISTEVTUTAR"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISTOPOTUT = CType(tablo.Rows(k)("IRSFISTOPOTUT"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISOZELFIS = 0
                    IrsDetaylar.IRSFISTRNTAR = CDate(tablo.Rows(k)("IRSFISTRNTAR").ToString)
                    IrsDetaylar.IRSFISTRNTIPI = CInt(tablo.Rows(k)("IRSFISTRNTIPI").ToString)
                    IrsDetaylar.IRSFISTRNREFNO = CInt(tablo.Rows(k)("IRSFISTRNREFNO").ToString)
                    IrsDetaylar.IRSFISEFATFLAG = 0
                    IrsDetaylar.IRSFISEKVERGIILVTOP = 0
                    IrsDetaylar.IRSFISEKVERGIINDTOP = 0
                    IrsDetaylar.IRSFISEKVERGITOP = 0
                    IrsDetaylar.IRSFISGENINDTOP = CType(tablo.Rows(k)("IRSFISGENINDTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKDVMATRAHI = CType(tablo.Rows(k)("IRSFISKDVMATRAHI"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKDVTUTARI = CType(tablo.Rows(k)("IRSFISKDVTUTARI"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISARATOPLAM = CType(tablo.Rows(k)("IRSFISARATOPLAM"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISGENTOPLAM = CType(tablo.Rows(k)("IRSFISGENTOPLAM"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISKALINDYTOP = CType(tablo.Rows(k)("IRSFISKALINDYTOP"), Decimal).ToString("n2")
                    IrsDetaylar.IRSFISBRUTTOPLAM = CType(tablo.Rows(k)("IRSFISBRUTTOPLAM"), Decimal).ToString("n2")
                    ' The line list is attached inside the row loop, so a slip gets its lines only
                    ' when its header row exists.
                    IrsDetaylar.IRSHAREKET = DtlList
                Next
                ' Every refno adds exactly one entry, so the result has the same length and order
                ' as the input.
                List.Add(IrsDetaylar)
            Next
            Return List
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed whether the loops finish or throw, so no open connection is
            ' left behind.
            Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists inbox despatches from the service, newest created first. Only page 1 with up to 1000
    ''' items is requested. The service's DespatchId goes into IRSFISACIKLAMA1, where
    ''' DosyalariOlustur reads it to fetch each document's data.
    ''' </summary>
    Public Function GelenIrsaliyeList(ByVal BasTar As Date, ByVal BitTar As Date, ByVal IrsDurum As Integer, ByVal Arsiv As Boolean, ByVal IrsaliyeNo As String) As List(Of ModelIrsaliyeGrup.IRSFIS)
        Try
            Dim List As New List(Of ModelIrsaliyeGrup.IRSFIS)
            ' IrsaliyeNo is wrapped in a one-element array because DespatchNumbers takes an array.
            ' A Nothing value would throw at the ToString test below, so callers pass "" to mean
            ' no number filter.
            Dim No = {IrsaliyeNo}
            Dim Model As New InboxDespatchListQueryModel
            ' A year of 1900 or 1 means no start date, so the filter is left unset:
            ' DateTime.MinValue has year 1, and 1900 is treated the same way.
            If BasTar.Year = 1900 Or BasTar.Year = 1 Then
            Else
                Model.ExecutionStartDate = BasTar
            End If
            ' The end date follows the same rule, so either bound can be open on its own.
            If BitTar.Year = 1900 Or BitTar.Year = 1 Then
            Else
                Model.ExecutionEndDate = BitTar
            End If
            Model.SortColumn = DespatchListSortingColumn.CreateDate
            Model.SortMode = QuerySortMode.Descending
            Model.PageIndex = 1
            Model.PageSize = 1000
            Dim Duruml As Integer() = {IrsDurum}
            Model.IsArchived = Arsiv
            ' A status of 9999 means no status filter. Any other value filters on that single
            ' status.
            If Duruml(0) <> 9999 Then Model.Statuses = Duruml
            If No(0).ToString <> "" Then Model.DespatchNumbers = No
            Dim result As InboxDespatchListResponse = kullanici.GetInboxDespatchList(Model)
            ' Each item becomes one IRSFIS row with a status text. A status with no branch below
            ' leaves dur empty.
            For i = 0 To result.Value.Items.Count - 1
                Dim elm As InboxDespatchListItem = result.Value.Items(i)
                Dim dur As String = ""
                ' Description texts come from con.EnumToDescriptionStr over IrsaliyeDurumGartevia
                ' values, picked by the service's DespatchStatus.
                If elm.StatusEnum = DespatchStatus.Draft Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Taslak)
                ElseIf elm.StatusEnum = DespatchStatus.Canceled Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.IptalEdildi)
                ElseIf elm.StatusEnum = DespatchStatus.Queued Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Kuyrukta)
                ElseIf elm.StatusEnum = DespatchStatus.Processing Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Isleniyor)
                ElseIf elm.StatusEnum = DespatchStatus.SentToGib Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.GıbıTarafindanTeslimAlindi)
                ElseIf elm.StatusEnum = DespatchStatus.Approved Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Kabul)
                ElseIf elm.StatusEnum = DespatchStatus.PartialApproved Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.ArsivlendiKismiKabul)
                ElseIf elm.StatusEnum = DespatchStatus.WaitingForApprovement Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.SurecBekleniyor)
                ElseIf elm.StatusEnum = DespatchStatus.Canceled Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.IptalEdildi)
                ElseIf elm.StatusEnum = DespatchStatus.Error Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Hatali)
                End If
                ' Fields are reused for list display: EVRAKNO1 holds the despatch number,
                ' ACIKLAMA1 the service ID, TAR the issue date, VERHESNO the counterpart's
                ' identity, ONAYKOD the raw status and ONAYNOT its text.
                List.Add(New ModelIrsaliyeGrup.IRSFIS With {.IRSFISEVRAKNO1 = elm.DespatchNumber, .IRSFISACIKLAMA1 = elm.DespatchId,
                         .IRSFISTAR = elm.IssueDate, .IRSFISCARUNVAN = elm.TargetTitle, .IRSFISVERHESNO = elm.TargetTcknVkn, .IRSFISONAYKOD = elm.StatusEnum, .IRSFISONAYNOT = dur})
            Next
            ' For live (not archived) lists, a new thread saves each document's data while the
            ' list is returned at once. The thread reads the same List instance the caller
            ' receives.
            If Not Arsiv Then
                Dim th As New Threading.Thread(Sub() DosyalariOlustur(List, Yon.Gelen))
                th.Start()
            End If
            Return List
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Works like the inbox list but against the outbox. Only page 1 with up to 500 items is
    ''' requested, and the date shown is the actual despatch date rather than the issue date.
    ''' </summary>
    Public Function GidenIrsaliyeList(ByVal BasTar As Date, ByVal BitTar As Date, ByVal IrsDurum As Integer, ByVal Arsiv As Boolean, ByVal IrsaliyeNo As String) As List(Of ModelIrsaliyeGrup.IRSFIS)
        Try
            Dim List As New List(Of ModelIrsaliyeGrup.IRSFIS)
            Dim No = {IrsaliyeNo}
            Dim Model As New OutboxDespatchListQueryModel
            ' The same open-bound rule as the inbox list: year 1900 or 1 leaves the date filter
            ' unset.
            If BasTar.Year = 1900 Or BasTar.Year = 1 Then
            Else
                Model.ExecutionStartDate = BasTar
            End If
            If BitTar.Year = 1900 Or BitTar.Year = 1 Then
            Else
                Model.ExecutionEndDate = BitTar
            End If
            Model.SortColumn = DespatchListSortingColumn.CreateDate
            Model.SortMode = QuerySortMode.Descending
            Model.PageIndex = 1
            Model.PageSize = 500
            Dim Duruml As Integer() = {IrsDurum}
            Model.IsArchived = Arsiv
            ' 9999 again means all statuses, and an empty number means no number filter.
            If Duruml(0) <> 9999 Then Model.Statuses = Duruml
            If No(0).ToString <> "" Then Model.DespatchNumbers = No
            Dim result As OutboxDespatchListResponse = kullanici.GetOutboxDespatchList(Model)
            For i = 0 To result.Value.Items.Count - 1
                Dim elm As OutboxDespatchListItem = result.Value.Items(i)
                Dim dur As String = ""
                If elm.StatusEnum = DespatchStatus.Draft Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Taslak)
                ElseIf elm.StatusEnum = DespatchStatus.Canceled Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.IptalEdildi)
                ElseIf elm.StatusEnum = DespatchStatus.Queued Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Kuyrukta)
                ElseIf elm.StatusEnum = DespatchStatus.Processing Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Isleniyor)
                ElseIf elm.StatusEnum = DespatchStatus.SentToGib Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.GıbıTarafindanTeslimAlindi)
                ElseIf elm.StatusEnum = DespatchStatus.Approved Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Kabul)
                ElseIf elm.StatusEnum = DespatchStatus.WaitingForApprovement Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.SurecBekleniyor)
                ElseIf elm.StatusEnum = DespatchStatus.Canceled Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.IptalEdildi)
                ElseIf elm.StatusEnum = DespatchStatus.Error Then
                    dur = con.EnumToDescriptionStr(IrsaliyeDurumGartevia.Hatali)
                End If
                ' Rows use the same field mapping as the inbox list, so DosyalariOlustur can read
                ' the service ID from IRSFISACIKLAMA1 for both directions.
                List.Add(New ModelIrsaliyeGrup.IRSFIS With {.IRSFISEVRAKNO1 = elm.DespatchNumber, .IRSFISACIKLAMA1 = elm.DespatchId,
                         .IRSFISTAR = elm.ActualDespatchDate, .IRSFISCARUNVAN = elm.TargetTitle, .IRSFISVERHESNO = elm.TargetTcknVkn, .IRSFISONAYKOD = elm.StatusEnum, .IRSFISONAYNOT = dur})
            Next
            If Not Arsiv Then
                ' Outbox data goes to the GGidenIndirilen folder, chosen by Yon.Giden inside
                ' DosyalariOlustur.
                Dim th As New Threading.Thread(Sub() DosyalariOlustur(List, Yon.Giden))
                th.Start()
            End If
            Return List
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads one inbox despatch by its ID (ettn) and maps its lines and delivery details onto an
    ''' IRSFIS. Unit codes are converted with BirimTip.Obredex, the opposite side from the Eta
    ''' conversion used when local slips are loaded.
    ''' </summary>
    Public Function IrsaliyeHareketList(ByVal ettn As String) As ModelIrsaliyeGrup.IRSFIS
        Try
            Dim Isl As New ManageEIslemler(Command, MasterName, KulKod)
            Dim result As New DespatchResponse
            result = kullanici.GetInboxDespatch(ettn)
            Dim List As New ModelIrsaliyeGrup.IRSFIS
            Dim HrktList As New List(Of ModelIrsaliyeGrup.IRSHAR)
            ' Every line becomes an IRSHAR. Only note, unit, item name, stock code and delivered
            ' quantity come from the document; the receipt fields start at zero or empty and
            ' KODTIP is 1.
            For i = 0 To result.Value.DespatchAdvice.DespatchLine.Count - 1
                Dim elm As DespatchLineType = result.Value.DespatchAdvice.DespatchLine(i)
                ' When a note exists only its first entry is used. A line with no note, or with no
                ' seller item identification, gets "".
                HrktList.Add(New ModelIrsaliyeGrup.IRSHAR With {.IRSHARACIKLAMA = If(elm.Note IsNot Nothing, elm.Note(0).Value, ""),
                                                                 .IRSHARSTKBRM = Isl.BirimDonusum(elm.DeliveredQuantity.unitCode, BirimTip.Obredex),
                                                                .IRSHARSTKCINS = elm.Item.Name.Value,
                                                                .IRSHARSTKKOD = If(elm.Item.SellersItemIdentification IsNot Nothing, elm.Item.SellersItemIdentification.ID.Value, ""),
                                                                .IRSHARMIKTAR = elm.DeliveredQuantity.Value,
                                                                .IRSHARTESALINANMIK = 0,
                                                                .IRSHARFAZLAMIK = 0,
                                                                .IRSHARREDSEBEP = "",
                                                                .IRSHARREDMIK = 0,
                                                                .IRSHARREDSEBEPKOD = "",
                                                                .IRSHAREKSIKMIK = 0,
                                                                .IRSHARZAMANSIKAYET = "",
                                                                .IRSHARKODTIP = 1})
            Next
            ' These header reads assume every element on each path is present, such as PostalZone
            ' in the delivery address. A missing element raises NullReferenceException, which the
            ' Catch rethrows.
            List.IRSFISEVRAKNO1 = result.Value.DespatchAdvice.ID.Value
            ' The identity is the first identification of the delivery customer party, which
            ' matches where IrsaliyeOlustur puts the customer's VKN or TCKN on outgoing documents.
            List.IRSFISVERHESNO = result.Value.DespatchAdvice.DeliveryCustomerParty.Party.PartyIdentification(0).ID.Value.ToString
            List.IRSFISADRES1 = result.Value.DespatchAdvice.Shipment.Delivery.DeliveryAddress.StreetName.Value
            List.IRSFISPOSTAKOD = result.Value.DespatchAdvice.Shipment.Delivery.DeliveryAddress.PostalZone.Value
            List.IRSFISULKE = result.Value.DespatchAdvice.Shipment.Delivery.DeliveryAddress.Country.Name.Value
            List.IRSFISIL = result.Value.DespatchAdvice.Shipment.Delivery.DeliveryAddress.CityName.Value
            List.IRSFISILCE = result.Value.DespatchAdvice.Shipment.Delivery.DeliveryAddress.CitySubdivisionName.Value
            List.IRSHAREKET = HrktList
            Return List
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists the service's despatch users in one request. A page size of 99999 on page 1 is meant
    ''' to bring back all users at once, and each user maps to one KullaniciGartevia.
    ''' </summary>
    Public Function GetKulList() As List(Of KullaniciGartevia)
        Try
            Dim List As New List(Of KullaniciGartevia)
            Dim result As New SystemUsersResponse
            Dim page As New PagedQueryContext
            page.PageIndex = 1
            page.PageSize = 99999
            result = kullanici.GetEDespatchUsers(page)
            For Each usr As SystemUser In result.Value.Items
                ' Enabled becomes KULFLAG, Identifier the VKN, PostboxAlias the receiver alias and
                ' SenderboxAlias the sender alias.
                List.Add(New KullaniciGartevia With {.KULFLAG = usr.Enabled,
                                                   .KULILKKAYITTAR = usr.FirstCreateDate,
                                                   .KULVKN = usr.Identifier,
                                                   .KULALICIURN = usr.PostboxAlias,
                                                   .KULGONDERICIURN = usr.SenderboxAlias,
                                                   .KULSISTEMKAYITTAR = usr.SystemCreateDate,
                                                   .KULUNVAN = usr.Title,
                                                   .KULTIPI = usr.Type})
            Next
            Return List
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns one entry per receiver alias of the given identifier, or an empty list when the
    ''' service sends no value. All entries share the definition's dates, title and type, and
    ''' KULFLAG is always True.
    ''' </summary>
    Public Function GetKul(ByVal kulVkn As String) As List(Of KullaniciGartevia)
        Try
            Dim List As New List(Of KullaniciGartevia)
            Dim result As New UserAliassesResponse
            result = kullanici.GetUserAliasses(kulVkn)
            If result.Value IsNot Nothing Then
                ' Sender aliases are read with the same index as receiver aliases. A receiver alias
                ' with no sender alias at its index gets an empty sender alias.
                For i = 0 To result.Value.ReceiverboxAliases.Count - 1
                    List.Add(New KullaniciGartevia With {.KULFLAG = True,
                                                       .KULILKKAYITTAR = result.Value.Definition.CreateDateUtc,
                                                       .KULVKN = result.Value.Definition.Identifier,
                                                       .KULALICIURN = result.Value.ReceiverboxAliases(i).Alias.Trim,
                                                       .KULGONDERICIURN = If(i < result.Value.SenderboxAliases.Count, result.Value.SenderboxAliases(i).Alias.Trim, ""),
                                                       .KULSISTEMKAYITTAR = result.Value.Definition.SystemCreateDate,
                                                       .KULUNVAN = result.Value.Definition.Title,
                                                       .KULTIPI = result.Value.Definition.Type})
                Next
            End If
            Return List
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends a receipt advice for an inbox despatch. Each caller line is copied field by field into
    ''' a new ReceiptAdviceLineInfo, so the caller's objects are not the ones sent. An empty
    ''' lineInfos sends an empty line array, and Nothing throws at Count.
    ''' </summary>
    Public Function IrsaliyeCevapla(ByVal ettn As String, ByVal TeslimatTar As Date, ByVal TeslimAlan As String, _
                                    ByVal TeslimEden As String, ByVal Note As String, ByVal lineInfos As List(Of ReceiptAdviceLineInfo)) As FlagResponse
        Try
            Dim list As New List(Of ReceiptAdviceLineInfo)
            Dim result As New FlagResponse
            For i = 0 To lineInfos.Count - 1
                Dim item As New ReceiptAdviceLineInfo
                item.LineId = lineInfos(i).LineId
                item.ReceivedQuantity = lineInfos(i).ReceivedQuantity
                item.OversupplyQuantity = lineInfos(i).OversupplyQuantity
                item.RejectReason = lineInfos(i).RejectReason
                item.RejectedQuantity = lineInfos(i).RejectedQuantity
                item.RejectReasonCode = lineInfos(i).RejectReasonCode
                item.ShortQuantity = lineInfos(i).ShortQuantity
                item.TimingComplaint = lineInfos(i).TimingComplaint
                list.Add(item)
            Next
            Dim Model As New ReceiptAdviceInfo
            ' The copied lines are passed as an array because ReceiptAdviceLineInfos is
            ' array-typed.
            Model.ReceiptAdviceLineInfos = list.ToArray
            Model.ActualDeliveryDate = TeslimatTar
            Model.DeliveryContactName = TeslimAlan
            Model.DespatchContactName = TeslimEden
            Model.InboxDespatchId = ettn
            Model.Note = Note
            ' The delivery date is used as both the actual delivery date and the issue date, so
            ' both are always the same.
            Model.IssueDate = TeslimatTar
            ' One advice is sent per call, wrapped in a one-element array. The service's
            ' FlagResponse is returned unchanged.
            result = kullanici.SendReceiptAdvice({Model})
            Return result
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up an outbox despatch by its ID alone, with no date, status or archive filter set, and
    ''' flattens the receipt figures of all its lines into IRSHAR rows.
    ''' </summary>
    Public Function IrsaliyeCevapSorgula(ByVal ettn As String) As ModelIrsaliyeGrup.IRSFIS
        Try
            Dim Isl As New ManageEIslemler(Command, MasterName, KulKod)
            Dim Model As New OutboxDespatchListQueryModel()
            Model.DespatchIds = New String() {ettn}
            Dim result As OutboxDespatchListResponse = kullanici.GetOutboxDespatchList(Model)
            Dim hrktl As New List(Of ModelIrsaliyeGrup.IRSHAR)
            Dim irsl As New ModelIrsaliyeGrup.IRSFIS
            ' When IsSucceded is false, IRSHAREKET is left unset (Nothing). When it succeeds with
            ' no items, IRSHAREKET is an empty list, so callers can tell the two cases apart.
            If result.IsSucceded Then
                If result.Value.Items.Length > 0 Then
                    For i = 0 To result.Value.Items.Length - 1
                        ' Lines from every returned item go into one list, so if several items
                        ' matched their lines would be mixed together in order.
                        For j = 0 To result.Value.Items(i).Lines.Length - 1
                            Dim hrkt = result.Value.Items(i).Lines(j)
                            ' Received, oversupply, rejected and short quantities, the reject
                            ' reason and code, and the timing complaint are copied from the line.
                            ' The unit is converted with BirimTip.Obredex.
                            hrktl.Add(New ModelIrsaliyeGrup.IRSHAR With {.IRSHARSTKCINS = hrkt.ItemName,
                                                                          .IRSHARSTKKOD = hrkt.SellerItemIdentification,
                                                                          .IRSHARSTKBRM = Isl.BirimDonusum(hrkt.UnitCode, BirimTip.Obredex),
                                                                          .IRSHARMIKTAR = hrkt.DeliveredQuantity.Value,
                                                                          .IRSHARTESALINANMIK = hrkt.ReceivedQuantity,
                                                                          .IRSHARFAZLAMIK = hrkt.OversupplyQuantity,
                                                                          .IRSHARREDSEBEP = hrkt.RejectReason,
                                                                          .IRSHARREDMIK = hrkt.RejectedQuantity,
                                                                          .IRSHARREDSEBEPKOD = hrkt.RejectReasonCode,
                                                                          .IRSHAREKSIKMIK = hrkt.ShortQuantity,
                                                                          .IRSHARZAMANSIKAYET = hrkt.TimingComplaint})
                        Next
                    Next
                End If
                irsl.IRSHAREKET = hrktl
            End If
            Return irsl
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Changes the archive state of one despatch. The ID goes in a one-element array, True is
    ''' passed as the second argument on every call, and ArsivEkleCikar as the third. The service
    ''' response is returned as is.
    ''' </summary>
    Public Function IrsaliyeArsivle(ByVal ettn As String, ByVal ArsivEkleCikar As Boolean) As FlagResponse
        Try
            Dim result As New FlagResponse
            Dim list As String() = {ettn}
            result = kullanici.ChangeDespatchArchiveStatus(list, True, ArsivEkleCikar)
            Return result
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Saves each listed document's data as an XML file. The path is the direction's folder
    ''' parameter followed by VERHESNO_EVRAKNO. The data is fetched by the service ID kept in
    ''' IRSFISACIKLAMA1 and written as-is with WriteAllBytes.
    ''' </summary>
    Public Sub DosyalariOlustur(ByVal Irs As List(Of ModelIrsaliyeGrup.IRSFIS), ByVal Yon As Yon)
        Try
            ' The dialog is never shown; its FileName only carries the path from the loop to the
            ' write.
            Dim saveFileDialog1 As New SaveFileDialog()
            Dim Binary As Byte() = Nothing
            Dim Dosya As String = ""
            Dim DosyaAdi As String = ""
            For i = 0 To Irs.Count - 1
                If Yon = Yon.Gelen Then
                    ' The folder parameter is joined by plain concatenation, so it must end with a
                    ' directory separator for the file to land inside that folder.
                    Dosya = ObredexCommon.Obredex.Params.ParamList.EIrsaliye.GGelenIndirilen & Irs(i).IRSFISVERHESNO & "_" & Irs(i).IRSFISEVRAKNO1
                ElseIf Yon = Yon.Giden Then
                    Dosya = ObredexCommon.Obredex.Params.ParamList.EIrsaliye.GGidenIndirilen & Irs(i).IRSFISVERHESNO & "_" & Irs(i).IRSFISEVRAKNO1
                End If
                ' Dosya stays "" only when Yon is neither Gelen nor Giden. Because Yon is the same
                ' for every item, this exits on the first item or never.
                If Dosya = "" Then Exit Sub
                Dim DosyaAdiParcasi As String = Irs(i).IRSFISVERHESNO & "_" & Irs(i).IRSFISEVRAKNO1
                ' Names with characters that are invalid in a file name are skipped. For example,
                ' a document number containing "/" gives a name part like "123_A/1", which is
                ' passed over.
                If DosyaAdiParcasi.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) >= 0 Then Continue For
                ' An existing file is not downloaded again, so calling a list method repeatedly
                ' fetches data only for documents not yet saved.
                If My.Computer.FileSystem.FileExists(Dosya & ".xml") Then Continue For
                saveFileDialog1.FileName = Dosya
                If Yon = Yon.Gelen Then
                    ' The query holds one ID, so only the first returned item is written. When the
                    ' response has no value, nothing is written for that document.
                    Dim Sonuc = kullanici.GetInboxDespatchesData(New InboxDespatchQueryModel() With {.DespatchIds = {Irs(i).IRSFISACIKLAMA1}})
                    If Sonuc.Value IsNot Nothing Then
                        Binary = Sonuc.Value.Items(0).Data
                        DosyaAdi = saveFileDialog1.FileName & ".xml"
                        System.IO.File.WriteAllBytes(DosyaAdi, Binary)
                    End If
                ElseIf Yon = Yon.Giden Then
                    ' Outbox documents follow the same fetch-and-write steps through
                    ' GetOutboxDespatchesData.
                    Dim Sonuc = kullanici.GetOutboxDespatchesData(New OutboxDespatchQueryModel() With {.DespatchIds = {Irs(i).IRSFISACIKLAMA1}})
                    If Sonuc.Value IsNot Nothing Then
                        Binary = Sonuc.Value.Items(0).Data
                        DosyaAdi = saveFileDialog1.FileName & ".xml"
                        ' WriteAllBytes creates the file or replaces it. The earlier FileExists
                        ' check means it normally creates a new file.
                        System.IO.File.WriteAllBytes(DosyaAdi, Binary)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
