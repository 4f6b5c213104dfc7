<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Rows that the tests put into the SQL Server stand-in, through the program's own connection
''' string.
''' </summary>
Module Veri
    ''' <summary>
    ''' Inserts one row from name and value pairs. Columns not named get 0, "" or a date by their
    ''' type, so that the program's conversions meet no NULL unless a test asks for one.
    ''' </summary>
    Sub Ekle(tablo As String, ParamArray degerler() As Object)
        Using baglanti As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            Dim bos As New DataTable
            Using da As New SqlDataAdapter("SELECT * FROM " & tablo & " WHERE 1=0", baglanti)
                da.Fill(bos)
            End Using
            Dim verilen As New Dictionary(Of String, Object)
            For i = 0 To degerler.Length - 1 Step 2
                verilen(CStr(degerler(i))) = degerler(i + 1)
            Next
            Using komut As New SqlCommand("", baglanti)
                For Each sutun As DataColumn In bos.Columns
                    Dim deger As Object
                    If verilen.ContainsKey(sutun.ColumnName) Then
                        deger = If(verilen(sutun.ColumnName), DBNull.Value)
                    ElseIf sutun.DataType Is GetType(String) Then
                        deger = ""
                    ElseIf sutun.DataType Is GetType(Date) Then
                        deger = New Date(2026, 12, 1)
                    Else
                        deger = 0
                    End If
                    komut.Parameters.AddWithValue("@" & sutun.ColumnName, deger)
                Next
                Dim adlar = bos.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)
                komut.CommandText = "INSERT INTO " & tablo & " (" & String.Join(", ", adlar) & ") VALUES (" & String.Join(", ", adlar.Select(Function(a) "@" & a)) & ")"
                komut.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The business's own record, which every document built by the program carries as its
    ''' supplier. It is inserted once per run.
    ''' </summary>
    Sub IsletmeyiHazirla()
        Static hazir As Boolean
        If hazir Then Return
        Ekle("ISLETMEBILGILERI", "UNVAN", "BELREZO TEST A.Ş.", "KIMLIKTURU", "1", "VERGIDAIRESIADI", "Kadıköy",
             "VERGIDAIRESIHESAPNO", "1234567890", "ULKE", "Türkiye", "SEHIR", "İstanbul", "MAHALLESEMTILCE", "Kadıköy",
             "BULVARCADDESOKAK", "Bağdat Caddesi", "BINANO", "12", "KAPINO", "3")
        hazir = True
    End Sub

    ''' <summary>
    ''' Starts Windows Forms on the test's thread, as the program does with its window before any
    ''' listing. The listings' download threads each make a SaveFileDialog, and Mono fails to make
    ''' the first ones when two threads make them at once.
    ''' </summary>
    Sub FormlariBaslat()
        Using New Windows.Forms.SaveFileDialog()
        End Using
    End Sub
End Module
