' Stand-in for the prepaid-credit service (the second provider's SOAP service, contract
' VelmeVoGartevia.InvoiceEntegrationServiceSoap). It serves GetPrepaidDetailTotalDaily only (SOAP 1.1)
' over https at https://localhost:8444/webservice/InvoiceEntegrationService.asmx. It checks the
' request's token against the accounts in a ledger file, and answers the account's credit ledger
' as daily totals (loaded, used), filtered by tax number and partner code when given, and paged.
' Usage: Kontor.exe [--port N] kontor.xml   (default port 8444; Mono's HttpListener takes the
' certificate from $XDG_CONFIG_HOME/.mono/httplistener/PORT.cer and PORT.pvk, made by sertifika.sh)
' Ledger file:
'   <kontor>
'     <hesap UserName="..." Password="..." CoId="2342">
'       <kayit tarih="2024-05-02" vkn="1234567801" ortak="P01" yuklenen="500" />
'       <kayit tarih="2024-05-03" vkn="1234567801" ortak="P01" kullanilan="30" />
'     </hesap>
'   </kontor>
' The file is read again on every request, so a change to it shows in the next answer.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization
Imports BelreZo.VelmeVoGartevia

''' <summary>
''' Main reads the arguments and loads the ledger file once, so a malformed file stops it at start.
''' It then hands each HttpListener request to a thread-pool thread running Isle. Isle answers 404
''' for other paths and 405 for methods other than POST, and answers a fault when the SOAPAction or
''' the param element does not match. Otherwise it deserializes param, and GunlukToplamlar builds
''' the result, reading PageIndex as zero-based. Yanit and Hata wrap a result or a fault in a SOAP
''' envelope through Zarf, and Yanitla writes it and closes the response. Any exception becomes a
''' 500 fault carrying its message.
''' </summary>
Module Program
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const ServisNs As String = "http://tempuri.org/"
    Const Islem As String = "GetPrepaidDetailTotalDaily"
    Const Yol As String = "/webservice/InvoiceEntegrationService.asmx"

    ReadOnly IstekOkuyucu As New XmlSerializer(GetType(ServiceRequestOfRequestForPrepaidDetailTotal), New XmlRootAttribute("param") With {.Namespace = ServisNs})
    ReadOnly YanitYazici As New XmlSerializer(GetType(ServiceResultOfListOfResultForPrepaidDetailTotal), New XmlRootAttribute(Islem & "Result") With {.Namespace = ServisNs})

    Dim DefterDosyasi As String

    Function Main(args As String()) As Integer
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim port As Integer = 8444
        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "--port" AndAlso i + 1 < args.Length Then
                port = Integer.Parse(args(i + 1))
                i += 1
            Else
                DefterDosyasi = args(i)
            End If
            i += 1
        End While
        If DefterDosyasi Is Nothing OrElse Not File.Exists(DefterDosyasi) Then
            Console.Error.WriteLine("usage: Kontor.exe [--port N] kontor.xml")
            Return 2
        End If
        XDocument.Load(DefterDosyasi)

        Dim dinleyici As New HttpListener()
        dinleyici.Prefixes.Add("https://localhost:" & port & "/webservice/")
        dinleyici.Start()
        Console.WriteLine("Kontor: https://localhost:" & port & Yol & " (" & DefterDosyasi & ")")
        While True
            Dim ctx = dinleyici.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Isle(ctx))
        End While
        Return 0
    End Function

    Sub Isle(ctx As HttpListenerContext)
        Try
            Dim istek = ctx.Request
            If Not String.Equals(istek.Url.AbsolutePath.TrimEnd("/"c), Yol, StringComparison.OrdinalIgnoreCase) Then
                Yanitla(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("not found"))
                Return
            End If
            If istek.HttpMethod <> "POST" Then
                Yanitla(ctx, 405, "text/plain", Encoding.UTF8.GetBytes("POST only"))
                Return
            End If
            Dim zarf As New XmlDocument()
            Using akis = istek.InputStream
                zarf.Load(akis)
            End Using
            Dim ns As New XmlNamespaceManager(zarf.NameTable)
            ns.AddNamespace("s", SoapNs)
            ns.AddNamespace("t", ServisNs)
            Dim eylem = If(istek.Headers("SOAPAction"), "").Trim().Trim(""""c)
            Dim param = zarf.SelectSingleNode("/s:Envelope/s:Body/t:" & Islem & "/t:param", ns)
            If eylem <> ServisNs & Islem OrElse param Is Nothing Then
                Yanitla(ctx, 500, "text/xml; charset=utf-8", Hata("Bu hizmet yalnızca " & Islem & " işlemini karşılar: " & eylem))
                Return
            End If
            Dim talep As ServiceRequestOfRequestForPrepaidDetailTotal
            Using okuyucu As New XmlNodeReader(param)
                talep = CType(IstekOkuyucu.Deserialize(okuyucu), ServiceRequestOfRequestForPrepaidDetailTotal)
            End Using
            Dim sonuc = GunlukToplamlar(talep)
            Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " " & Islem & " CoId=" & If(talep.Token Is Nothing, "-", talep.Token.CoId.ToString()) & " -> " & sonuc.Result & " " & sonuc.Message)
            Yanitla(ctx, 200, "text/xml; charset=utf-8", Yanit(sonuc))
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try
                Yanitla(ctx, 500, "text/xml; charset=utf-8", Hata(ex.Message))
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Checks the token against the accounts in the ledger file and sums the account's entries by
    ''' day (filtered by TaxNo and PartnerCode when they are not empty), sorted by date and paged.
    ''' </summary>
    Function GunlukToplamlar(talep As ServiceRequestOfRequestForPrepaidDetailTotal) As ServiceResultOfListOfResultForPrepaidDetailTotal
        Dim sonuc As New ServiceResultOfListOfResultForPrepaidDetailTotal()
        sonuc.PageIndex = talep.PageIndex
        Dim jeton = talep.Token
        If jeton Is Nothing Then
            sonuc.Result = False
            sonuc.Message = "Token gönderilmedi."
            Return sonuc
        End If
        Dim belge = XDocument.Load(DefterDosyasi)
        Dim hesap = belge.Root.Elements("hesap").FirstOrDefault(
            Function(h) CStr(h.Attribute("UserName")) = jeton.UserName AndAlso
                        CStr(h.Attribute("Password")) = jeton.Password AndAlso
                        CInt(h.Attribute("CoId")) = jeton.CoId)
        If hesap Is Nothing Then
            sonuc.Result = False
            sonuc.Message = "Kullanıcı adı, şifre veya firma kodu hatalı."
            Return sonuc
        End If

        Dim vkn = If(talep.Value Is Nothing, "", If(talep.Value.TaxNo, ""))
        Dim ortak = If(talep.Value Is Nothing, "", If(talep.Value.PartnerCode, ""))
        Dim kayitlar = hesap.Elements("kayit").Where(
            Function(k) (vkn = "" OrElse CStr(k.Attribute("vkn")) = vkn) AndAlso
                        (ortak = "" OrElse CStr(k.Attribute("ortak")) = ortak))
        Dim gunler = kayitlar.GroupBy(Function(k) DateTime.ParseExact(CStr(k.Attribute("tarih")), "yyyy-MM-dd", CultureInfo.InvariantCulture)).
            OrderBy(Function(g) g.Key).
            Select(Function(g) New ResultForPrepaidDetailTotal() With {
                .PrepaidDate = g.Key,
                .LoadedQty = g.Sum(Function(k) If(CType(k.Attribute("yuklenen"), Integer?), 0)),
                .UsedQty = g.Sum(Function(k) If(CType(k.Attribute("kullanilan"), Integer?), 0))}).ToList()

        Dim sayfa = gunler
        If talep.PageSize > 0 Then
            sonuc.TotalPage = CInt(Math.Ceiling(gunler.Count / talep.PageSize))
            sayfa = gunler.Skip(Math.Max(talep.PageIndex, 0) * talep.PageSize).Take(talep.PageSize).ToList()
        Else
            sonuc.TotalPage = If(gunler.Count > 0, 1, 0)
        End If
        sonuc.Result = True
        sonuc.Message = "İşlem başarılı."
        sonuc.Value = sayfa.ToArray()
        Return sonuc
    End Function

    Function Yanit(sonuc As ServiceResultOfListOfResultForPrepaidDetailTotal) As Byte()
        Return Zarf(Sub(w)
                        w.WriteStartElement(Islem & "Response", ServisNs)
                        YanitYazici.Serialize(w, sonuc)
                        w.WriteEndElement()
                    End Sub)
    End Function

    Function Hata(mesaj As String) As Byte()
        Return Zarf(Sub(w)
                        w.WriteStartElement("Fault", SoapNs)
                        w.WriteElementString("faultcode", "", "soap:Client")
                        w.WriteElementString("faultstring", "", mesaj)
                        w.WriteEndElement()
                    End Sub)
    End Function

    Function Zarf(govde As Action(Of XmlWriter)) As Byte()
        Using bellek As New MemoryStream()
            Using w = XmlWriter.Create(bellek, New XmlWriterSettings() With {.Encoding = New UTF8Encoding(False)})
                w.WriteStartDocument()
                w.WriteStartElement("soap", "Envelope", SoapNs)
                w.WriteStartElement("Body", SoapNs)
                govde(w)
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
            Return bellek.ToArray()
        End Using
    End Function

    Sub Yanitla(ctx As HttpListenerContext, kod As Integer, tur As String, veri As Byte())
        ctx.Response.StatusCode = kod
        ctx.Response.ContentType = tur
        ctx.Response.ContentLength64 = veri.Length
        ctx.Response.OutputStream.Write(veri, 0, veri.Length)
        ctx.Response.OutputStream.Close()
    End Sub
End Module
