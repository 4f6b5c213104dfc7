Namespace Obredex
    Public Class Convert
        ''' <summary>
        ''' The Description attribute text of an enum value, or its name when it has none.
        ''' </summary>
        Public Function EnumToDescriptionStr(Deger As [Enum]) As String
            Dim alan = Deger.GetType().GetField(Deger.ToString())
            Dim aciklama = CType(Attribute.GetCustomAttribute(alan, GetType(ComponentModel.DescriptionAttribute)), ComponentModel.DescriptionAttribute)
            Return If(aciklama IsNot Nothing, aciklama.Description, Deger.ToString())
        End Function

        ''' <summary>
        ''' A date value as text, or "" for Nothing and DBNull.
        ''' </summary>
        Public Function DateToSting(Deger As Object) As String
            If Deger Is Nothing OrElse IsDBNull(Deger) Then Return ""
            Return CDate(Deger).ToString()
        End Function
    End Class
End Namespace
