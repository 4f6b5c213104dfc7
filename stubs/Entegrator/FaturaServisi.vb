' The e-invoice operations of the integrator stand-in (contract SFaturaGartevia.IIntegration). Each
' method has the operation's name and parameters, after the calling account.
Imports System.Xml.Linq
Imports BelreZo.SFaturaGartevia

''' <summary>
''' Serves the integrator's e-invoice calls from the shared Durum object, where every invoice is a
''' Belge in D.Faturalar. Giden picks an account's outbox by comparing the sender object by
''' reference. Gelen picks its inbox as the non-e-archive documents whose AliciVkn equals the
''' account's VknTckn. SendInvoice runs Denetle on every InvoiceInfo before Kaydet stores any of
''' them. Kaydet also writes a missing UUID or ID into the caller's own UBL object and sets the
''' starting status. The list calls pass through Sec's filters and date sort, then Durum.Sayfa
''' paging and Doldur mapping, while GelenArsiv and GidenArsiv keep separate archive flags for the
''' two sides of one stored document.
''' </summary>
Public Class FaturaServisi
    ReadOnly D As Durum

    Sub New(d As Durum)
        Me.D = d
    End Sub

    Function Giden(h As Hesap) As IEnumerable(Of Belge)
        Return D.Faturalar.Where(Function(f) f.Gonderen Is h)
    End Function

    Function Gelen(h As Hesap) As IEnumerable(Of Belge)
        Return D.Faturalar.Where(Function(f) Not f.EArsiv AndAlso f.AliciVkn = h.VknTckn)
    End Function

    Public Function SendInvoice(h As Hesap, invoices As InvoiceInfo()) As InvoiceIdentitiesResponse
        If invoices Is Nothing OrElse invoices.Length = 0 Then
            Return New InvoiceIdentitiesResponse With {.IsSucceded = False, .Message = "No invoice was sent."}
        End If
        ' Everything is checked first: one refused invoice refuses the whole message.
        For i = 0 To invoices.Length - 1
            Dim hata = Denetle(h, invoices(i))
            If hata IsNot Nothing Then
                Return New InvoiceIdentitiesResponse With {.IsSucceded = False, .Message = "Invoice " & (i + 1) & ": " & hata}
            End If
        Next
        Dim kimlikler As New List(Of InvoiceIdentity)
        For Each bilgi In invoices
            Dim f = Kaydet(h, bilgi)
            kimlikler.Add(New InvoiceIdentity With {.Id = f.BelgeId, .Number = f.Numara,
                .InvoiceScenario = If(f.EArsiv, InvoiceScenarioType.eArchive, InvoiceScenarioType.eInvoice)})
        Next
        Return New InvoiceIdentitiesResponse With {.IsSucceded = True, .Message = kimlikler.Count & " invoice(s) received.", .Value = kimlikler.ToArray()}
    End Function

    Function MusteriVkn(bilgi As InvoiceInfo, x As XElement) As String
        Dim vkn = Metin(x, "AccountingCustomerParty", "Party", "PartyIdentification", "ID")
        If vkn = "" AndAlso bilgi.TargetCustomer IsNot Nothing Then vkn = If(bilgi.TargetCustomer.VknTckn, "").Trim()
        Return vkn
    End Function

    Function Denetle(h As Hesap, bilgi As InvoiceInfo) As String
        If bilgi Is Nothing OrElse bilgi.Invoice Is Nothing Then Return "the invoice is missing."
        Dim x = XElement.Parse(Yaz(bilgi.Invoice))
        Dim hata = SatirHatasi(x, "InvoiceLine", "invoice")
        If hata IsNot Nothing Then Return hata
        Dim vkn = MusteriVkn(bilgi, x)
        If vkn = "" Then Return "the customer's VKN/TCKN is missing."
        If Not vkn.All(AddressOf Char.IsDigit) OrElse (vkn.Length <> 10 AndAlso vkn.Length <> 11) Then
            Return "the customer's VKN/TCKN '" & vkn & "' is not 10 or 11 digits."
        End If
        If Tarih(x, "IssueDate") Is Nothing Then Return "IssueDate is missing."
        If Metin(x, "UUID") <> "" AndAlso D.Faturalar.Any(Function(f) String.Equals(f.Ettn, Metin(x, "UUID"), StringComparison.OrdinalIgnoreCase)) Then
            Return "an invoice with UUID " & Metin(x, "UUID") & " was already received."
        End If
        If bilgi.Scenario = InvoiceScenarioChoosen.eInvoice AndAlso D.HesapBul(vkn) Is Nothing Then
            Return "the customer " & vkn & " is not a registered e-invoice user; send it as e-archive."
        End If
        Return Nothing
    End Function

    Function Kaydet(h As Hesap, bilgi As InvoiceInfo) As Belge
        Dim inv = bilgi.Invoice
        Dim x = XElement.Parse(Yaz(inv))
        Dim vkn = MusteriVkn(bilgi, x)
        Dim alici = D.HesapBul(vkn)
        Dim earsiv As Boolean
        Select Case bilgi.Scenario
            Case InvoiceScenarioChoosen.eInvoice : earsiv = False
            Case InvoiceScenarioChoosen.eArchive : earsiv = True
            Case Else : earsiv = (alici Is Nothing)
        End Select
        Dim duzenleme = Tarih(x, "IssueDate").Value
        ' Missing identities are given here and written into the stored UBL.
        If inv.UUID Is Nothing OrElse String.IsNullOrEmpty(inv.UUID.Value) Then inv.UUID = New UUIDType With {.Value = Guid.NewGuid().ToString()}
        If inv.ID Is Nothing OrElse String.IsNullOrEmpty(inv.ID.Value) Then
            inv.ID = New IDType With {.Value = h.YeniNumara(h.FaturaSeri, h.FaturaSayac, duzenleme.Year)}
        End If
        Dim xml = Yaz(inv)
        x = XElement.Parse(xml)
        Dim profil = Metin(x, "ProfileID")
        Dim f As New Belge With {
            .BelgeId = Guid.NewGuid().ToString(),
            .Numara = Metin(x, "ID"),
            .Ettn = Metin(x, "UUID"),
            .LocalDocumentId = bilgi.LocalDocumentId,
            .Gonderen = h,
            .SaticiVkn = Metin(x, "AccountingSupplierParty", "Party", "PartyIdentification", "ID"),
            .SaticiUnvan = Metin(x, "AccountingSupplierParty", "Party", "PartyName", "Name"),
            .AliciVkn = vkn,
            .AliciUnvan = Metin(x, "AccountingCustomerParty", "Party", "PartyName", "Name"),
            .Alici = If(earsiv, Nothing, alici),
            .EArsiv = earsiv,
            .OlusturmaTarihi = Date.UtcNow,
            .DuzenlemeTarihi = duzenleme,
            .Xml = xml,
            .Odenecek = Sayi(x, "LegalMonetaryTotal", "PayableAmount"),
            .VergiHaric = Sayi(x, "LegalMonetaryTotal", "TaxExclusiveAmount"),
            .VergiToplam = Hepsi(x, "TaxTotal").Sum(Function(t) Sayi(t, "TaxAmount")),
            .ParaBirimi = Metin(x, "DocumentCurrencyCode"),
            .Tur = Metin(x, "InvoiceTypeCode")}
        If f.SaticiVkn = "" Then f.SaticiVkn = h.VknTckn
        If f.SaticiUnvan = "" Then f.SaticiUnvan = h.Unvan
        If f.AliciUnvan = "" AndAlso bilgi.TargetCustomer IsNot Nothing Then f.AliciUnvan = bilgi.TargetCustomer.Title
        ' A commercial e-invoice waits for the customer's answer; the others are done once sent.
        If Not earsiv AndAlso profil = "TICARIFATURA" Then
            f.Durum = InvoiceStatus.WaitingForAprovement
            f.Mesaj = "Waiting for the customer's answer."
        Else
            f.Durum = InvoiceStatus.SentToGib
            f.Mesaj = If(earsiv, "E-archive invoice reported.", "Delivered to the customer.")
        End If
        D.Faturalar.Add(f)
        Return f
    End Function

    Function Sec(liste As IEnumerable(Of Belge), q As InvoiceListQueryModel, gelen As Boolean) As List(Of Belge)
        Dim sonuc = liste.ToList()
        If q Is Nothing Then Return sonuc
        sonuc = sonuc.Where(Function(f) Durum.TarihUyar(f.DuzenlemeTarihi, q.ExecutionStartDate, q.ExecutionEndDate) AndAlso
                                        Durum.TarihUyar(f.OlusturmaTarihi, q.CreateStartDate, q.CreateEndDate)).ToList()
        If q.Status.HasValue Then sonuc = sonuc.Where(Function(f) f.Durum = CInt(q.Status.Value)).ToList()
        If q.StatusInList IsNot Nothing AndAlso q.StatusInList.Length > 0 Then sonuc = sonuc.Where(Function(f) q.StatusInList.Any(Function(s) CInt(s) = f.Durum)).ToList()
        If q.StatusNotInList IsNot Nothing Then sonuc = sonuc.Where(Function(f) Not q.StatusNotInList.Any(Function(s) CInt(s) = f.Durum)).ToList()
        If q.InvoiceIds IsNot Nothing AndAlso q.InvoiceIds.Length > 0 Then sonuc = sonuc.Where(Function(f) q.InvoiceIds.Any(Function(i) f.Eslesir(i))).ToList()
        If q.InvoiceNumbers IsNot Nothing AndAlso q.InvoiceNumbers.Length > 0 Then sonuc = sonuc.Where(Function(f) q.InvoiceNumbers.Any(Function(n) n IsNot Nothing AndAlso n.Trim() = f.Numara)).ToList()
        If q.IsArchived.HasValue Then sonuc = sonuc.Where(Function(f) If(gelen, f.GelenArsiv, f.GidenArsiv) = q.IsArchived.Value).ToList()
        If Not String.IsNullOrWhiteSpace(q.TargetTcknVkn) Then sonuc = sonuc.Where(Function(f) If(gelen, f.SaticiVkn, f.AliciVkn) = q.TargetTcknVkn.Trim()).ToList()
        If Not String.IsNullOrWhiteSpace(q.TargetTitle) Then
            sonuc = sonuc.Where(Function(f) If(If(gelen, f.SaticiUnvan, f.AliciUnvan), "").IndexOf(q.TargetTitle.Trim(), StringComparison.CurrentCultureIgnoreCase) >= 0).ToList()
        End If
        Dim anahtar As Func(Of Belge, Date) = If(q.SortColumn.HasValue AndAlso q.SortColumn.Value = InvoiceListSortingColumn.ExecutionDate,
            Function(f As Belge) f.DuzenlemeTarihi, Function(f As Belge) f.OlusturmaTarihi)
        If q.SortMode.HasValue AndAlso q.SortMode.Value = QuerySortMode.Ascending Then
            sonuc = sonuc.OrderBy(anahtar).ToList()
        Else
            sonuc = sonuc.OrderByDescending(anahtar).ToList()
        End If
        Return sonuc
    End Function

    Sub Doldur(o As InvoiceListItemBase, f As Belge, gelen As Boolean)
        Dim tur As InvoiceTypes
        If Not [Enum].TryParse(f.Tur, tur) Then tur = InvoiceTypes.SATIS
        o.InvoiceId = f.Numara
        o.DocumentId = f.BelgeId
        o.Type = tur
        o.TypeCode = CInt(tur)
        o.TargetTcknVkn = If(gelen, f.SaticiVkn, f.AliciVkn)
        o.TargetTitle = If(gelen, f.SaticiUnvan, f.AliciUnvan)
        o.EnvelopeIdentifier = f.Ettn
        o.Status = CType(f.Durum, InvoiceStatus)
        o.StatusCode = f.Durum
        o.Message = f.Mesaj
        o.CreateDateUtc = f.OlusturmaTarihi
        o.ExecutionDate = f.DuzenlemeTarihi
        o.PayableAmount = f.Odenecek
        o.TaxTotal = f.VergiToplam
        o.TaxExclusiveAmount = f.VergiHaric
        o.DocumentCurrencyCode = f.ParaBirimi
        o.IsArchived = If(gelen, f.GelenArsiv, f.GidenArsiv)
    End Sub

    Public Function GetOutboxInvoiceList(h As Hesap, query As OutboxInvoiceListQueryModel) As OutboxInvoiceListResponse
        Dim liste = Sec(Giden(h), query, False)
        If query IsNot Nothing AndAlso query.Scenario.HasValue Then liste = liste.Where(Function(f) f.EArsiv = (query.Scenario.Value = InvoiceScenarioType.eArchive)).ToList()
        Dim boyut = If(query Is Nothing, 0, query.PageSize)
        Dim sayfa = If(query Is Nothing, 1, Math.Max(query.PageIndex, 1))
        Dim ogeler = Durum.Sayfa(liste, sayfa, boyut).Select(Function(f)
                                                                 Dim o As New OutboxInvoiceListItem With {
                                                                     .Scenario = If(f.EArsiv, InvoiceScenarioType.eArchive, InvoiceScenarioType.eInvoice),
                                                                     .ScenarioCode = If(f.EArsiv, 1, 0), .LocalDocumentId = f.LocalDocumentId}
                                                                 Doldur(o, f, False)
                                                                 Return o
                                                             End Function).ToArray()
        Return New OutboxInvoiceListResponse With {.IsSucceded = True, .Value = New PagedResponseOfOutboxInvoiceListItem With {
            .Items = ogeler, .PageIndex = sayfa, .PageSize = boyut, .TotalCount = liste.Count,
            .TotalPages = If(boyut > 0, CInt(Math.Ceiling(liste.Count / boyut)), 1)}}
    End Function

    Public Function GetInboxInvoiceList(h As Hesap, query As InboxInvoiceListQueryModel) As InboxInvoiceListResponse
        Dim liste = Sec(Gelen(h), query, True)
        If query IsNot Nothing AndAlso query.OnlyNewestInvoices Then liste = liste.Where(Function(f) f.GelenYeni).ToList()
        Dim boyut = If(query Is Nothing, 0, query.PageSize)
        Dim sayfa = If(query Is Nothing, 1, Math.Max(query.PageIndex, 1))
        Dim ogeler = Durum.Sayfa(liste, sayfa, boyut).Select(Function(f)
                                                                 Dim o As New InboxInvoiceListItem With {.IsNew = f.GelenYeni}
                                                                 Doldur(o, f, True)
                                                                 Return o
                                                             End Function).ToArray()
        Return New InboxInvoiceListResponse With {.IsSucceded = True, .Value = New PagedResponseOfInboxInvoiceListItem With {
            .Items = ogeler, .PageIndex = sayfa, .PageSize = boyut, .TotalCount = liste.Count,
            .TotalPages = If(boyut > 0, CInt(Math.Ceiling(liste.Count / boyut)), 1)}}
    End Function

    Public Function GetInboxInvoice(h As Hesap, invoiceId As String) As InvoiceResponse
        Dim f = Gelen(h).FirstOrDefault(Function(b) b.Eslesir(invoiceId))
        If f Is Nothing Then Return New InvoiceResponse With {.IsSucceded = False, .Message = "No incoming invoice " & invoiceId & "."}
        f.GelenYeni = False
        Return New InvoiceResponse With {.IsSucceded = True, .Value = New InvoiceInfo With {
            .Invoice = Oku(Of InvoiceType)(f.Xml), .Scenario = InvoiceScenarioChoosen.eInvoice,
            .TargetCustomer = New CustomerInfo With {.VknTckn = f.AliciVkn, .Title = f.AliciUnvan}}}
    End Function

    Function Veri(f As Belge, id As String, yon As String) As InvoiceDataResponse
        If f Is Nothing Then Return New InvoiceDataResponse With {.IsSucceded = False, .Message = "No " & yon & " invoice " & id & "."}
        Return New InvoiceDataResponse With {.IsSucceded = True, .Value = New InvoiceData With {
            .Data = f.XmlBaytlari, .InvoiceId = f.Numara, .LocalDocumentId = f.LocalDocumentId}}
    End Function

    Public Function GetInboxInvoiceData(h As Hesap, invoiceId As String) As InvoiceDataResponse
        Return Veri(Gelen(h).FirstOrDefault(Function(b) b.Eslesir(invoiceId)), invoiceId, "incoming")
    End Function

    Public Function GetOutboxInvoiceData(h As Hesap, invoiceId As String) As InvoiceDataResponse
        Return Veri(Giden(h).FirstOrDefault(Function(b) b.Eslesir(invoiceId)), invoiceId, "outgoing")
    End Function

    Public Function SendDocumentResponse(h As Hesap, responses As DocumentResponseInfo()) As FlagResponse
        If responses Is Nothing OrElse responses.Length = 0 Then Return New FlagResponse With {.IsSucceded = False, .Message = "No answer was sent."}
        Dim bulunan As New List(Of Belge)
        For Each r In responses
            Dim f = Gelen(h).FirstOrDefault(Function(b) b.Eslesir(r.InvoiceId))
            If f Is Nothing Then Return New FlagResponse With {.IsSucceded = False, .Message = "No incoming invoice " & r.InvoiceId & "."}
            If f.Durum <> InvoiceStatus.WaitingForAprovement Then
                Return New FlagResponse With {.IsSucceded = False, .Message = "Invoice " & f.Numara & " does not wait for an answer (status " & CType(f.Durum, InvoiceStatus).ToString() & ")."}
            End If
            If r.ResponseStatus = DocumentResponseStatus.Declined AndAlso String.IsNullOrWhiteSpace(r.Reason) Then
                Return New FlagResponse With {.IsSucceded = False, .Message = "A declined invoice needs a reason."}
            End If
            bulunan.Add(f)
        Next
        ' The status is the document's own, so the sender's outbox shows the answer too.
        For i = 0 To responses.Length - 1
            Dim r = responses(i)
            Dim f = bulunan(i)
            If r.ResponseStatus = DocumentResponseStatus.Approved Then
                f.Durum = InvoiceStatus.Approved
                f.Mesaj = "Approved by the customer."
            Else
                f.Durum = InvoiceStatus.Declined
                f.Mesaj = "Declined by the customer: " & r.Reason
            End If
        Next
        Return New FlagResponse With {.IsSucceded = True, .Value = True, .Message = responses.Length & " answer(s) recorded."}
    End Function

    Public Function CancelEArchiveInvoice(h As Hesap, cancelInvoiceContext As EArchiveCancelInvoiceContext) As FlagResponse
        Dim id = If(cancelInvoiceContext Is Nothing, Nothing, cancelInvoiceContext.InvoiceId)
        Dim f = Giden(h).FirstOrDefault(Function(b) b.Eslesir(id))
        If f Is Nothing Then Return New FlagResponse With {.IsSucceded = False, .Message = "No outgoing invoice " & id & "."}
        If Not f.EArsiv Then Return New FlagResponse With {.IsSucceded = False, .Message = "Invoice " & f.Numara & " is an e-invoice; only e-archive invoices can be cancelled."}
        If f.Durum = InvoiceStatus.EArchivedCanceled Then Return New FlagResponse With {.IsSucceded = False, .Message = "Invoice " & f.Numara & " is already cancelled."}
        f.Durum = InvoiceStatus.EArchivedCanceled
        f.IptalTarihi = cancelInvoiceContext.CancelDate
        f.Mesaj = "Cancelled on " & cancelInvoiceContext.CancelDate.ToString("yyyy-MM-dd HH:mm") & "."
        Return New FlagResponse With {.IsSucceded = True, .Value = True, .Message = f.Mesaj}
    End Function

    Public Function ChangeInvoiceArchiveStatus(h As Hesap, invoiceIds As String(), isInbox As Boolean, isArchived As Boolean) As FlagResponse
        If invoiceIds Is Nothing OrElse invoiceIds.Length = 0 Then Return New FlagResponse With {.IsSucceded = False, .Message = "No invoice id was sent."}
        Dim kutu = If(isInbox, Gelen(h), Giden(h)).ToList()
        Dim bulunan As New List(Of Belge)
        For Each id In invoiceIds
            Dim f = kutu.FirstOrDefault(Function(b) b.Eslesir(id))
            If f Is Nothing Then Return New FlagResponse With {.IsSucceded = False, .Message = "No " & If(isInbox, "incoming", "outgoing") & " invoice " & id & "."}
            bulunan.Add(f)
        Next
        For Each f In bulunan
            If isInbox Then f.GelenArsiv = isArchived Else f.GidenArsiv = isArchived
        Next
        Return New FlagResponse With {.IsSucceded = True, .Value = True, .Message = bulunan.Count & " invoice(s) " & If(isArchived, "archived.", "taken out of the archive.")}
    End Function

    Public Function GetEInvoiceUsers(h As Hesap, pagination As PagedQueryContext) As SystemUsersResponse
        Dim liste = D.Hesaplar.OrderBy(Function(a) a.VknTckn).ToList()
        Dim boyut = If(pagination Is Nothing, 0, pagination.PageSize)
        Dim sayfa = If(pagination Is Nothing, 1, pagination.PageIndex)
        Dim ogeler = Durum.Sayfa(liste, sayfa, boyut).Select(Function(a) New SystemUser With {
            .Identifier = a.VknTckn, .PostboxAlias = a.AliciEtiket, .SenderboxAlias = a.GondericiEtiket, .Title = a.Unvan,
            .Type = a.Tip, .SystemCreateDate = a.SistemKayitTarihi.ToString("yyyy-MM-ddTHH:mm:ss"),
            .FirstCreateDate = a.IlkKayitTarihi.ToString("yyyy-MM-ddTHH:mm:ss"), .Enabled = True}).ToArray()
        Return New SystemUsersResponse With {.IsSucceded = True, .Value = New PagedResponseOfSystemUser With {.Items = ogeler}}
    End Function

    Public Function GetUserAliasses(h As Hesap, vknTckn As String) As UserAliassesResponse
        Dim a = D.HesapBul(vknTckn)
        If a Is Nothing Then Return New UserAliassesResponse With {.IsSucceded = True, .Message = "No registered user with VKN/TCKN " & vknTckn & "."}
        Dim tarih = a.SistemKayitTarihi.ToString("yyyy-MM-ddTHH:mm:ss")
        Return New UserAliassesResponse With {.IsSucceded = True, .Value = New UserAliasses With {
            .Definition = New SystemUserDefinition With {.CreateDateUtc = a.IlkKayitTarihi, .Identifier = a.VknTckn, .Title = a.Unvan, .Type = a.Tip, .SystemCreateDate = tarih},
            .ReceiverboxAliases = a.AliciEtiket.Split(" "c).Select(Function(e) New SystemUserAlias With {.Alias = e, .Type = 1, .SystemCreateDate = tarih, .Enabled = True}).ToArray(),
            .SenderboxAliases = a.GondericiEtiket.Split(" "c).Select(Function(e) New SystemUserAlias With {.Alias = e, .Type = 0, .SystemCreateDate = tarih, .Enabled = True}).ToArray()}}
    End Function
End Class
