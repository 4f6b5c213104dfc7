' Stand-in for the integrator's services: one program that serves, over https on localhost, the
' e-invoice SOAP service (SFaturaGartevia.IIntegration) at /Services/Integration and the
' e-despatch SOAP service (SIrsaliyeGartevia.IDespatchIntegration) at /Services/DespatchIntegration,
' the called operations only, on accounts read from a data file (hesaplar.xml) and with all
' documents, answers and flags kept in memory while it runs.
' Usage: Entegrator.exe [--port N] hesaplar.xml   (default port 8443; Mono's HttpListener takes the
' certificate from $XDG_CONFIG_HOME/.mono/httplistener/PORT.cer and PORT.pvk, made by sertifika.sh)
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.ServiceModel
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' Runs an HTTPS listener that serves the e-invoice and e-despatch contracts over SOAP, using one
''' pool thread per request, for the accounts loaded from the file named on the command line. Each
''' request is routed by its path to a SoapServisi. It gets a 401 with a Basic challenge when
''' Durum.Dogrula finds no account for its Authorization header, and it is refused unless it is a
''' POST. SoapServisi maps each operation's SOAPAction to the public method of the same name on the
''' service object, and builds XmlSerializer mappings for the wrapped request and response on first
''' use. It passes the calling account as the first argument. Calls run one at a time under a single
''' lock, because both services share one in-memory Durum. Failures come back as SOAP faults with
''' status 500.
''' </summary>
Module Program
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Kilit As New Object
    Dim Servisler As New Dictionary(Of String, SoapServisi)(StringComparer.OrdinalIgnoreCase)

    Function Main(args As String()) As Integer
        CultureInfo.DefaultThreadCurrentCulture = CultureInfo.InvariantCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim port As Integer = 8443
        Dim dosya As String = Nothing
        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "--port" Then
                port = Integer.Parse(args(i + 1))
                i += 1
            Else
                dosya = args(i)
            End If
            i += 1
        End While
        If dosya Is Nothing Then
            Console.Error.WriteLine("usage: Entegrator.exe [--port N] hesaplar.xml")
            Return 2
        End If

        Dim durum As New Durum(Hesap.Yukle(dosya))
        Servisler("/Services/Integration") = New SoapServisi(GetType(BelreZo.SFaturaGartevia.IIntegration), New FaturaServisi(durum))
        Servisler("/Services/DespatchIntegration") = New SoapServisi(GetType(BelreZo.SIrsaliyeGartevia.IDespatchIntegration), New IrsaliyeServisi(durum))

        Dim dinleyici As New HttpListener()
        dinleyici.Prefixes.Add("https://localhost:" & port & "/Services/")
        dinleyici.AuthenticationSchemes = AuthenticationSchemes.Anonymous
        dinleyici.Start()
        Console.WriteLine("Entegrator listening on https://localhost:" & port & "/Services/ with " & durum.Hesaplar.Count & " accounts")
        While True
            Dim ctx = dinleyici.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() Isle(ctx, durum))
        End While
        Return 0
    End Function

    Sub Isle(ctx As HttpListenerContext, durum As Durum)
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Try
            Dim istek = ctx.Request
            Dim govde As Byte()
            Using ms As New MemoryStream()
                istek.InputStream.CopyTo(ms)
                govde = ms.ToArray()
            End Using
            Dim yol = istek.Url.AbsolutePath.TrimEnd("/"c)
            Dim servis As SoapServisi = Nothing
            If Not Servisler.TryGetValue(yol, servis) Then
                Yanitla(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("no service at " & yol))
                Return
            End If
            ' Basic authentication: without a known user name and password the answer is a challenge.
            Dim hesap = durum.Dogrula(istek.Headers("Authorization"))
            If hesap Is Nothing Then
                ctx.Response.AddHeader("WWW-Authenticate", "Basic realm=""Entegrator""")
                Yanitla(ctx, 401, "text/plain", Encoding.UTF8.GetBytes("Unauthorized"))
                Return
            End If
            If istek.HttpMethod <> "POST" Then
                Yanitla(ctx, 405, "text/plain", Encoding.UTF8.GetBytes("POST only"))
                Return
            End If
            Dim eylem = If(istek.Headers("SOAPAction"), "").Trim().Trim(""""c)
            Dim kod As Integer = 200
            Dim cevap As Byte()
            SyncLock Kilit
                cevap = servis.Cagir(eylem, govde, hesap, kod)
            End SyncLock
            Console.WriteLine(Date.Now.ToString("HH:mm:ss") & " " & hesap.KullaniciAdi & " " & eylem & " -> " & kod)
            Yanitla(ctx, kod, "text/xml; charset=utf-8", cevap)
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try
                Yanitla(ctx, 500, "text/plain", Encoding.UTF8.GetBytes(ex.Message))
            Catch
            End Try
        End Try
    End Sub

    Sub Yanitla(ctx As HttpListenerContext, kod As Integer, tur As String, veri As Byte())
        ctx.Response.StatusCode = kod
        ctx.Response.ContentType = tur
        ' Each answer closes its connection: a kept-alive one sometimes stalls the client's next call.
        ctx.Response.KeepAlive = False
        ctx.Response.ContentLength64 = veri.Length
        ctx.Response.OutputStream.Write(veri, 0, veri.Length)
        ctx.Response.OutputStream.Close()
    End Sub

    ''' <summary>
    ''' Serves one contract: finds the operation by SOAPAction, reads the wrapped parameters with
    ''' the XmlSerializer mapping the client builds from the same contract, calls the method of the
    ''' same name on the service object and writes its result back in the wrapped response element.
    ''' </summary>
    Class SoapServisi
        ReadOnly Nesne As Object
        ReadOnly Ns As String
        ReadOnly Islemler As New Dictionary(Of String, Islem)

        Class Islem
            Public Ad As String
            Public Metot As MethodInfo
            Public Uygulama As MethodInfo
            Public Istek As XmlSerializer
            Public Cevap As XmlSerializer
        End Class

        Sub New(sozlesme As Type, nesne As Object)
            Me.Nesne = nesne
            Dim sa = CType(sozlesme.GetCustomAttributes(GetType(ServiceContractAttribute), False)(0), ServiceContractAttribute)
            Ns = If(sa.Namespace, "http://tempuri.org/")
            Dim tipler As New List(Of Type) From {sozlesme}
            tipler.AddRange(sozlesme.GetInterfaces())
            For Each t In tipler
                For Each m In t.GetMethods()
                    If GetType(Tasks.Task).IsAssignableFrom(m.ReturnType) Then Continue For
                    Dim oc = CType(m.GetCustomAttributes(GetType(OperationContractAttribute), False).FirstOrDefault(), OperationContractAttribute)
                    If oc Is Nothing Then Continue For
                    Dim uyg = nesne.GetType().GetMethod(m.Name)
                    If uyg Is Nothing Then Continue For
                    Islemler(oc.Action) = New Islem With {.Ad = If(oc.Name, m.Name), .Metot = m, .Uygulama = uyg}
                Next
            Next
        End Sub

        Sub Hazirla(op As Islem)
            If op.Istek IsNot Nothing Then Return
            Dim imp As New XmlReflectionImporter(Ns)
            For Each kt As ServiceKnownTypeAttribute In op.Metot.GetCustomAttributes(GetType(ServiceKnownTypeAttribute), False)
                If kt.Type IsNot Nothing Then imp.IncludeType(kt.Type)
            Next
            Dim uyeler As New List(Of XmlReflectionMember)
            For Each p In op.Metot.GetParameters()
                uyeler.Add(New XmlReflectionMember With {.MemberName = p.Name, .MemberType = p.ParameterType, .XmlAttributes = New XmlAttributes(p)})
            Next
            Dim istek = imp.ImportMembersMapping(op.Ad, Ns, uyeler.ToArray(), True)
            Dim sonuc As New XmlReflectionMember With {.MemberName = op.Ad & "Result", .MemberType = op.Metot.ReturnType,
                .XmlAttributes = New XmlAttributes(op.Metot.ReturnTypeCustomAttributes)}
            Dim cevap = imp.ImportMembersMapping(op.Ad & "Response", Ns, {sonuc}, True)
            Dim ser = XmlSerializer.FromMappings(New XmlMapping() {istek, cevap})
            op.Istek = ser(0)
            op.Cevap = ser(1)
        End Sub

        Function Cagir(eylem As String, govde As Byte(), hesap As Hesap, ByRef kod As Integer) As Byte()
            Dim op As Islem = Nothing
            If Not Islemler.TryGetValue(eylem, op) Then
                kod = 500
                Return Hata("a:ActionNotSupported", "The operation " & eylem & " is not served here.")
            End If
            Try
                Hazirla(op)
                Dim belge As New XmlDocument()
                belge.PreserveWhitespace = True
                belge.Load(New MemoryStream(govde))
                Dim ym As New XmlNamespaceManager(belge.NameTable)
                ym.AddNamespace("s", SoapNs)
                Dim sarma = belge.SelectSingleNode("/s:Envelope/s:Body/*", ym)
                Dim degerler = CType(op.Istek.Deserialize(New XmlNodeReader(sarma)), Object())
                Dim parametreler = op.Metot.GetParameters()
                Dim arg(parametreler.Length) As Object
                arg(0) = hesap
                For i = 0 To parametreler.Length - 1
                    arg(i + 1) = If(degerler IsNot Nothing AndAlso i < degerler.Length, degerler(i), Nothing)
                Next
                Dim sonuc = op.Uygulama.Invoke(Nesne, arg)
                Using ms As New MemoryStream()
                    Using w = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                        w.WriteStartElement("s", "Envelope", SoapNs)
                        w.WriteStartElement("s", "Body", SoapNs)
                        op.Cevap.Serialize(w, New Object() {sonuc})
                        w.WriteEndElement()
                        w.WriteEndElement()
                    End Using
                    kod = 200
                    Return ms.ToArray()
                End Using
            Catch ex As Exception
                Dim ic = If(TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
                Console.Error.WriteLine(ic.ToString())
                kod = 500
                Return Hata("s:Server", ic.Message)
            End Try
        End Function

        Shared Function Hata(kodu As String, mesaj As String) As Byte()
            Using ms As New MemoryStream()
                Using w = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                    w.WriteStartElement("s", "Envelope", SoapNs)
                    w.WriteStartElement("s", "Body", SoapNs)
                    w.WriteStartElement("s", "Fault", SoapNs)
                    w.WriteStartElement("faultcode")
                    w.WriteAttributeString("xmlns", "a", Nothing, "http://schemas.microsoft.com/ws/2005/05/addressing/none")
                    w.WriteString(kodu)
                    w.WriteEndElement()
                    w.WriteElementString("faultstring", mesaj)
                    w.WriteEndElement()
                    w.WriteEndElement()
                    w.WriteEndElement()
                End Using
                Return ms.ToArray()
            End Using
        End Function
    End Class
End Module
