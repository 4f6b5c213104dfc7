' UBL XML of the documents the integrator stand-in keeps: written from the program's own proxy types
' with XmlSerializer, read back with XDocument (by local names) or XmlSerializer.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization

Public Module Ubl
    ReadOnly Serilestiriciler As New Dictionary(Of Type, XmlSerializer)

    Function Serilestirici(t As Type) As XmlSerializer
        SyncLock Serilestiriciler
            Dim s As XmlSerializer = Nothing
            If Not Serilestiriciler.TryGetValue(t, s) Then
                s = New XmlSerializer(t)
                Serilestiriciler(t) = s
            End If
            Return s
        End SyncLock
    End Function

    ''' <summary>The UBL document as XML text, with the usual cac/cbc/ext prefixes.</summary>
    Public Function Yaz(belge As Object) As String
        Dim ns As New XmlSerializerNamespaces()
        ns.Add("cac", "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")
        ns.Add("cbc", "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")
        ns.Add("ext", "urn:oasis:names:specification:ubl:schema:xsd:CommonExtensionComponents-2")
        Using ms As New MemoryStream()
            Using w = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .Indent = True})
                Serilestirici(belge.GetType()).Serialize(w, belge, ns)
            End Using
            Return New UTF8Encoding(False).GetString(ms.ToArray())
        End Using
    End Function

    Public Function Oku(Of T)(xml As String) As T
        Using r As New StringReader(xml)
            Return CType(Serilestirici(GetType(T)).Deserialize(r), T)
        End Using
    End Function

    ''' <summary>The first element reached from e by the given local names, one step per name, or Nothing.</summary>
    Public Function Bul(e As XElement, ParamArray adlar() As String) As XElement
        Dim simdiki = e
        For Each ad In adlar
            If simdiki Is Nothing Then Return Nothing
            simdiki = simdiki.Elements().FirstOrDefault(Function(x) x.Name.LocalName = ad)
        Next
        Return simdiki
    End Function

    Public Function Metin(e As XElement, ParamArray adlar() As String) As String
        Dim x = Bul(e, adlar)
        Return If(x Is Nothing, "", x.Value.Trim())
    End Function

    Public Function Sayi(e As XElement, ParamArray adlar() As String) As Decimal
        Dim d As Decimal
        Decimal.TryParse(Metin(e, adlar), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d)
        Return d
    End Function

    Public Function Tarih(e As XElement, ParamArray adlar() As String) As Date?
        Dim d As Date
        If Date.TryParse(Metin(e, adlar), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    Public Function Hepsi(e As XElement, ad As String) As List(Of XElement)
        Return e.Elements().Where(Function(x) x.Name.LocalName = ad).ToList()
    End Function

    ''' <summary>Why a document's lines are refused: it has no satir element, or its LineCountNumeric
    ''' differs from their number. Nothing where they are in order.</summary>
    Public Function SatirHatasi(x As XElement, satir As String, belge As String) As String
        Dim satirlar = Hepsi(x, satir).Count
        If satirlar = 0 Then Return "the " & belge & " has no " & satir & "."
        Dim sayim = Metin(x, "LineCountNumeric")
        If sayim <> "" AndAlso Sayi(x, "LineCountNumeric") <> satirlar Then
            Return "LineCountNumeric (" & sayim & ") differs from the number of " & satir & " elements (" & satirlar & ")."
        End If
        Return Nothing
    End Function
End Module
