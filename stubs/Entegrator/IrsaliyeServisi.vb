' The e-despatch operations of the integrator stand-in (contract SIrsaliyeGartevia.IDespatchIntegration).
' Each method has the operation's name and parameters, after the calling account.
Imports System.Xml.Linq
Imports BelreZo.SIrsaliyeGartevia

''' <summary>
''' Imitates the e-despatch operations over documents kept in the shared Durum state, and each
''' public operation takes the calling account first. SendDespatch checks every despatch with
''' Denetle before Kaydet stores any of them, so one bad item refuses the whole batch. Kaydet fills
''' in a missing UUID and number and stores the re-serialised XML with status WaitingForApprovement.
''' Outbox and inbox views filter the same Belge list by sending account or by recipient VKN; Sec
''' narrows and sorts them, Durum.Sayfa pages them, and Doldur and Satirlar map them.
''' SendReceiptAdvice also checks every advice before writing any of them, then keeps the answered
''' lines on the document, so the sender's outbox lines show them. It sets Approved only when every
''' despatch line is answered with no rejected or short quantity. Every answer is built by Cevap,
''' which uses reflection to set Message where the response type has that property.
''' </summary>
Public Class IrsaliyeServisi
    ReadOnly D As Durum

    Sub New(d As Durum)
        Me.D = d
    End Sub

    Function Giden(h As Hesap) As IEnumerable(Of Belge)
        Return D.Irsaliyeler.Where(Function(f) f.Gonderen Is h)
    End Function

    Function Gelen(h As Hesap) As IEnumerable(Of Belge)
        Return D.Irsaliyeler.Where(Function(f) f.AliciVkn = h.VknTckn)
    End Function

    ''' <summary>Sets the answer's IsSucceded and, where the response type carries one, its Message; a refusal's message is also logged.</summary>
    Shared Function Cevap(Of T As {Response, New})(basarili As Boolean, mesaj As String) As T
        Dim r As New T With {.IsSucceded = basarili}
        Dim p = GetType(T).GetProperty("Message")
        If p IsNot Nothing Then p.SetValue(r, mesaj)
        If Not basarili Then Console.WriteLine("  refused: " & mesaj)
        Return r
    End Function

    Public Function SendDespatch(h As Hesap, despatches As DespatchInfo()) As DespatchIdentitiesResponse
        If despatches Is Nothing OrElse despatches.Length = 0 Then Return Cevap(Of DespatchIdentitiesResponse)(False, "No despatch was sent.")
        For i = 0 To despatches.Length - 1
            Dim hata = Denetle(despatches(i))
            If hata IsNot Nothing Then Return Cevap(Of DespatchIdentitiesResponse)(False, "Despatch " & (i + 1) & ": " & hata)
        Next
        Dim kayitlar = despatches.Select(Function(d) Kaydet(h, d)).ToList()
        Return Cevap(Of DespatchIdentitiesResponse)(True, kayitlar.Count & " despatch(es) received: " & String.Join(", ", kayitlar.Select(Function(k) k.Numara & " " & k.BelgeId)))
    End Function

    Function Denetle(bilgi As DespatchInfo) As String
        If bilgi Is Nothing OrElse bilgi.DespatchAdvice Is Nothing Then Return "the despatch advice is missing."
        Dim x = XElement.Parse(Yaz(bilgi.DespatchAdvice))
        Dim hata = SatirHatasi(x, "DespatchLine", "despatch")
        If hata IsNot Nothing Then Return hata
        If Tarih(x, "IssueDate") Is Nothing Then Return "IssueDate is missing."
        If Bul(x, "Shipment") Is Nothing Then Return "the Shipment is missing."
        Dim vkn = Metin(x, "DeliveryCustomerParty", "Party", "PartyIdentification", "ID")
        If vkn = "" Then Return "the delivery customer's VKN/TCKN is missing."
        If D.HesapBul(vkn) Is Nothing Then Return "the delivery customer " & vkn & " is not a registered e-despatch user."
        For Each satir In Hepsi(x, "DespatchLine")
            If Metin(satir, "ID") = "" Then Return "a DespatchLine has no ID."
            If Metin(satir, "DeliveredQuantity") = "" Then Return "line " & Metin(satir, "ID") & " has no DeliveredQuantity."
        Next
        If Metin(x, "UUID") <> "" AndAlso D.Irsaliyeler.Any(Function(f) String.Equals(f.Ettn, Metin(x, "UUID"), StringComparison.OrdinalIgnoreCase)) Then
            Return "a despatch with UUID " & Metin(x, "UUID") & " was already received."
        End If
        Return Nothing
    End Function

    Function Kaydet(h As Hesap, bilgi As DespatchInfo) As Belge
        Dim da = bilgi.DespatchAdvice
        Dim x = XElement.Parse(Yaz(da))
        Dim duzenleme = Tarih(x, "IssueDate").Value
        If da.UUID Is Nothing OrElse String.IsNullOrEmpty(da.UUID.Value) Then da.UUID = New UUIDType With {.Value = Guid.NewGuid().ToString()}
        If da.ID Is Nothing OrElse String.IsNullOrEmpty(da.ID.Value) Then
            da.ID = New IDType With {.Value = h.YeniNumara(h.IrsaliyeSeri, h.IrsaliyeSayac, duzenleme.Year)}
        End If
        Dim xml = Yaz(da)
        x = XElement.Parse(xml)
        Dim vkn = Metin(x, "DeliveryCustomerParty", "Party", "PartyIdentification", "ID")
        Dim f As New Belge With {
            .BelgeId = Guid.NewGuid().ToString(),
            .Numara = Metin(x, "ID"),
            .Ettn = Metin(x, "UUID"),
            .Gonderen = h,
            .SaticiVkn = Metin(x, "DespatchSupplierParty", "Party", "PartyIdentification", "ID"),
            .SaticiUnvan = Metin(x, "DespatchSupplierParty", "Party", "PartyName", "Name"),
            .AliciVkn = vkn,
            .AliciUnvan = Metin(x, "DeliveryCustomerParty", "Party", "PartyName", "Name"),
            .Alici = D.HesapBul(vkn),
            .Durum = DespatchStatus.WaitingForApprovement,
            .Mesaj = "Waiting for the receipt advice.",
            .OlusturmaTarihi = Date.UtcNow,
            .DuzenlemeTarihi = duzenleme,
            .SevkTarihi = If(Tarih(x, "Shipment", "Delivery", "Despatch", "ActualDespatchDate"), duzenleme),
            .Tur = Metin(x, "ProfileID"),
            .Xml = xml}
        If f.SaticiVkn = "" Then f.SaticiVkn = h.VknTckn
        If f.SaticiUnvan = "" Then f.SaticiUnvan = h.Unvan
        D.Irsaliyeler.Add(f)
        Return f
    End Function

    Function Sec(liste As IEnumerable(Of Belge), q As DespatchListQueryModel, gelen As Boolean) As List(Of Belge)
        Dim sonuc = liste.ToList()
        If q Is Nothing Then Return sonuc
        sonuc = sonuc.Where(Function(f) Durum.TarihUyar(f.DuzenlemeTarihi, q.ExecutionStartDate, q.ExecutionEndDate)).ToList()
        If q.DespatchIds IsNot Nothing AndAlso q.DespatchIds.Length > 0 Then sonuc = sonuc.Where(Function(f) q.DespatchIds.Any(Function(i) f.Eslesir(i))).ToList()
        If q.DespatchNumbers IsNot Nothing AndAlso q.DespatchNumbers.Length > 0 Then sonuc = sonuc.Where(Function(f) q.DespatchNumbers.Any(Function(n) n IsNot Nothing AndAlso n.Trim() = f.Numara)).ToList()
        If q.Statuses IsNot Nothing AndAlso q.Statuses.Length > 0 Then sonuc = sonuc.Where(Function(f) q.Statuses.Contains(f.Durum)).ToList()
        If q.IsArchived.HasValue Then sonuc = sonuc.Where(Function(f) If(gelen, f.GelenArsiv, f.GidenArsiv) = q.IsArchived.Value).ToList()
        If q.SortMode.HasValue AndAlso q.SortMode.Value = QuerySortMode.Ascending Then
            sonuc = sonuc.OrderBy(Function(f) f.OlusturmaTarihi).ToList()
        Else
            sonuc = sonuc.OrderByDescending(Function(f) f.OlusturmaTarihi).ToList()
        End If
        Return sonuc
    End Function

    Sub Doldur(o As DespatchListItemBase, f As Belge, gelen As Boolean)
        o.DespatchId = f.BelgeId
        o.DespatchNumber = f.Numara
        o.EnvelopeIdentifier = f.Ettn
        o.CreateDateUtc = f.OlusturmaTarihi
        o.IssueDate = f.DuzenlemeTarihi
        o.ActualDespatchDate = f.SevkTarihi
        o.StatusEnum = CType(f.Durum, DespatchStatus)
        o.StatusCode = f.Durum
        o.TargetTitle = If(gelen, f.SaticiUnvan, f.AliciUnvan)
        o.TargetTcknVkn = If(gelen, f.SaticiVkn, f.AliciVkn)
        o.TargetAlias = If(gelen, f.Gonderen.GondericiEtiket, If(f.Alici IsNot Nothing, f.Alici.AliciEtiket, ""))
        o.IsArchived = If(gelen, f.GelenArsiv, f.GidenArsiv)
        o.Message = f.Mesaj
        o.LineNumber = Hepsi(XElement.Parse(f.Xml), "DespatchLine").Count
    End Sub

    ''' <summary>The lines of a despatch with the quantities of its receipt advice, if any.</summary>
    Function Satirlar(Of T As {DespatchListItemLineBase, New})(f As Belge) As T()
        Dim liste As New List(Of T)
        For Each s In Hepsi(XElement.Parse(f.Xml), "DespatchLine")
            Dim miktar = Bul(s, "DeliveredQuantity")
            Dim o As New T With {
                .DespatchId = f.BelgeId,
                .DespatchLineId = Metin(s, "ID"),
                .Status = f.Durum,
                .UnitCode = If(miktar Is Nothing, "", CStr(miktar.Attribute("unitCode"))),
                .DeliveredQuantity = Sayi(s, "DeliveredQuantity"),
                .ItemName = Metin(s, "Item", "Name"),
                .SellerItemIdentification = Metin(s, "Item", "SellersItemIdentification", "ID"),
                .OrderLineReferenceId = Metin(s, "OrderLineReference", "LineID")}
            Dim c As Object = Nothing
            If f.Cevaplar.TryGetValue(o.DespatchLineId, c) Then
                Dim a = CType(c, ReceiptAdviceLineInfo)
                o.ReceivedQuantity = a.ReceivedQuantity
                o.RejectedQuantity = a.RejectedQuantity
                o.RejectReason = a.RejectReason
                o.RejectReasonCode = a.RejectReasonCode
                o.ShortQuantity = a.ShortQuantity
                o.OversupplyQuantity = a.OversupplyQuantity
                o.TimingComplaint = a.TimingComplaint
                o.OutstandingQuantity = a.ShortQuantity
            End If
            liste.Add(o)
        Next
        Return liste.ToArray()
    End Function

    Public Function GetOutboxDespatchList(h As Hesap, query As OutboxDespatchListQueryModel) As OutboxDespatchListResponse
        Dim liste = Sec(Giden(h), query, False)
        Dim sayfa = Durum.Sayfa(liste, If(query Is Nothing, 1, query.PageIndex), If(query Is Nothing, 0, query.PageSize))
        Dim r = Cevap(Of OutboxDespatchListResponse)(True, liste.Count & " despatch(es).")
        r.Value = New PagedResponseOfOutboxDespatchListItem With {.Items = sayfa.Select(Function(f)
                                                                                              Dim o As New OutboxDespatchListItem With {
                                                                                                  .ReceiptAdviceDate = f.CevapTarihi,
                                                                                                  .IsNewReceiptAdvice = f.CevapTarihi.HasValue,
                                                                                                  .Lines = Satirlar(Of OutboxDespatchListItemLine)(f)}
                                                                                              Doldur(o, f, False)
                                                                                              Return o
                                                                                          End Function).ToArray()}
        Return r
    End Function

    Public Function GetInboxDespatchList(h As Hesap, query As InboxDespatchListQueryModel) As InboxDespatchListResponse
        Dim liste = Sec(Gelen(h), query, True)
        Dim boyut = If(query Is Nothing, 0, query.PageSize)
        Dim no = If(query Is Nothing, 1, Math.Max(query.PageIndex, 1))
        Dim sayfa = Durum.Sayfa(liste, no, boyut)
        Dim r = Cevap(Of InboxDespatchListResponse)(True, liste.Count & " despatch(es).")
        r.Value = New PagedResponseOfInboxDespatchListItem With {
            .Items = sayfa.Select(Function(f)
                                      Dim o As New InboxDespatchListItem With {.IsNew = f.GelenYeni, .IsSeen = Not f.GelenYeni, .Lines = Satirlar(Of InboxDespatchListItemLine)(f)}
                                      Doldur(o, f, True)
                                      Return o
                                  End Function).ToArray(),
            .PageIndex = no, .PageSize = boyut, .TotalCount = liste.Count,
            .TotalPages = If(boyut > 0, CInt(Math.Ceiling(liste.Count / boyut)), 1)}
        Return r
    End Function

    Public Function GetInboxDespatch(h As Hesap, despatchId As String) As DespatchResponse
        Dim f = Gelen(h).FirstOrDefault(Function(b) b.Eslesir(despatchId))
        If f Is Nothing Then Return Cevap(Of DespatchResponse)(False, "No incoming despatch " & despatchId & ".")
        f.GelenYeni = False
        Dim r = Cevap(Of DespatchResponse)(True, "")
        r.Value = New DespatchInfo With {.DespatchAdvice = Oku(Of DespatchAdviceType)(f.Xml)}
        Return r
    End Function

    Function Veri(kutu As IEnumerable(Of Belge), q As DespatchQueryModel, yon As String) As DespatchesDataResponse
        Dim ids = If(q Is Nothing OrElse q.DespatchIds Is Nothing, New String() {}, q.DespatchIds)
        Dim liste = kutu.Where(Function(f) ids.Any(Function(i) f.Eslesir(i))).ToList()
        If liste.Count = 0 Then Return Cevap(Of DespatchesDataResponse)(False, "No " & yon & " despatch " & String.Join(", ", ids) & ".")
        Dim r = Cevap(Of DespatchesDataResponse)(True, "")
        r.Value = New PagedResponseOfDespatchData With {.Items = liste.Select(Function(f) New DespatchData With {.Data = f.XmlBaytlari}).ToArray()}
        Return r
    End Function

    Public Function GetInboxDespatchesData(h As Hesap, query As InboxDespatchQueryModel) As DespatchesDataResponse
        Return Veri(Gelen(h), query, "incoming")
    End Function

    Public Function GetOutboxDespatchesData(h As Hesap, query As OutboxDespatchQueryModel) As DespatchesDataResponse
        Return Veri(Giden(h), query, "outgoing")
    End Function

    Public Function SendReceiptAdvice(h As Hesap, receiptAdvices As ReceiptAdviceInfo()) As FlagResponse
        If receiptAdvices Is Nothing OrElse receiptAdvices.Length = 0 Then Return Cevap(Of FlagResponse)(False, "No receipt advice was sent.")
        Dim bulunan As New List(Of Belge)
        For Each a In receiptAdvices
            Dim f = Gelen(h).FirstOrDefault(Function(b) b.Eslesir(a.InboxDespatchId))
            If f Is Nothing Then Return Cevap(Of FlagResponse)(False, "No incoming despatch " & a.InboxDespatchId & ".")
            If f.Durum <> DespatchStatus.WaitingForApprovement Then Return Cevap(Of FlagResponse)(False, "Despatch " & f.Numara & " was already answered.")
            Dim satirIds = Hepsi(XElement.Parse(f.Xml), "DespatchLine").Select(Function(s) Metin(s, "ID")).ToList()
            If a.ReceiptAdviceLineInfos Is Nothing OrElse a.ReceiptAdviceLineInfos.Length = 0 Then Return Cevap(Of FlagResponse)(False, "The receipt advice for " & f.Numara & " has no lines.")
            For Each l In a.ReceiptAdviceLineInfos
                If Not satirIds.Contains(If(l.LineId, "").Trim()) Then Return Cevap(Of FlagResponse)(False, "Despatch " & f.Numara & " has no line " & l.LineId & ".")
                If l.ReceivedQuantity < 0 OrElse l.RejectedQuantity < 0 OrElse l.ShortQuantity < 0 OrElse l.OversupplyQuantity < 0 Then
                    Return Cevap(Of FlagResponse)(False, "Line " & l.LineId & " has a negative quantity.")
                End If
            Next
            bulunan.Add(f)
        Next
        ' The answer is kept on the document, so the sender's outbox lines show it too.
        For i = 0 To receiptAdvices.Length - 1
            Dim a = receiptAdvices(i)
            Dim f = bulunan(i)
            For Each l In a.ReceiptAdviceLineInfos
                f.Cevaplar(l.LineId.Trim()) = l
            Next
            Dim tam = f.Cevaplar.Values.Cast(Of ReceiptAdviceLineInfo)().All(Function(l) l.RejectedQuantity = 0 AndAlso l.ShortQuantity = 0) AndAlso
                      f.Cevaplar.Count = Hepsi(XElement.Parse(f.Xml), "DespatchLine").Count
            f.Durum = If(tam, DespatchStatus.Approved, DespatchStatus.PartialApproved)
            f.CevapTarihi = a.IssueDate
            f.Mesaj = If(tam, "Received in full", "Received in part") & " by " & a.DeliveryContactName & " on " & a.ActualDeliveryDate.ToString("yyyy-MM-dd") & If(String.IsNullOrEmpty(a.Note), ".", ": " & a.Note)
        Next
        Return Cevap(Of FlagResponse)(True, receiptAdvices.Length & " receipt advice(s) recorded.")
    End Function

    Public Function ChangeDespatchArchiveStatus(h As Hesap, despatchesId As String(), isInbox As Boolean, isArchived As Boolean) As FlagResponse
        If despatchesId Is Nothing OrElse despatchesId.Length = 0 Then Return Cevap(Of FlagResponse)(False, "No despatch id was sent.")
        Dim kutu = If(isInbox, Gelen(h), Giden(h)).ToList()
        Dim bulunan As New List(Of Belge)
        For Each id In despatchesId
            Dim f = kutu.FirstOrDefault(Function(b) b.Eslesir(id))
            If f Is Nothing Then Return Cevap(Of FlagResponse)(False, "No " & If(isInbox, "incoming", "outgoing") & " despatch " & id & ".")
            bulunan.Add(f)
        Next
        For Each f In bulunan
            If isInbox Then f.GelenArsiv = isArchived Else f.GidenArsiv = isArchived
        Next
        Return Cevap(Of FlagResponse)(True, bulunan.Count & " despatch(es) " & If(isArchived, "archived.", "taken out of the archive."))
    End Function

    Public Function GetEDespatchUsers(h As Hesap, pagination As PagedQueryContext) As SystemUsersResponse
        Dim liste = D.Hesaplar.OrderBy(Function(a) a.VknTckn).ToList()
        Dim ogeler = Durum.Sayfa(liste, If(pagination Is Nothing, 1, pagination.PageIndex), If(pagination Is Nothing, 0, pagination.PageSize)).Select(Function(a) New SystemUser With {
            .Identifier = a.VknTckn, .PostboxAlias = a.AliciEtiket, .SenderboxAlias = a.GondericiEtiket, .Title = a.Unvan,
            .Type = a.Tip, .SystemCreateDate = a.SistemKayitTarihi.ToString("yyyy-MM-ddTHH:mm:ss"),
            .FirstCreateDate = a.IlkKayitTarihi.ToString("yyyy-MM-ddTHH:mm:ss"), .Enabled = True}).ToArray()
        Dim r = Cevap(Of SystemUsersResponse)(True, "")
        r.Value = New PagedResponseOfSystemUser With {.Items = ogeler}
        Return r
    End Function

    Public Function GetUserAliasses(h As Hesap, vknTckn As String) As UserAliassesResponse
        Dim a = D.HesapBul(vknTckn)
        If a Is Nothing Then Return Cevap(Of UserAliassesResponse)(True, "No registered user with VKN/TCKN " & vknTckn & ".")
        Dim tarih = a.SistemKayitTarihi.ToString("yyyy-MM-ddTHH:mm:ss")
        Dim r = Cevap(Of UserAliassesResponse)(True, "")
        r.Value = New UserAliasses With {
            .Definition = New SystemUserDefinition With {.CreateDateUtc = a.IlkKayitTarihi, .Identifier = a.VknTckn, .Title = a.Unvan, .Type = a.Tip, .SystemCreateDate = tarih},
            .ReceiverboxAliases = a.AliciEtiket.Split(" "c).Select(Function(e) New SystemUserAlias With {.Alias = e}).ToArray(),
            .SenderboxAliases = a.GondericiEtiket.Split(" "c).Select(Function(e) New SystemUserAlias With {.Alias = e}).ToArray()}
        Return r
    End Function
End Class
