' Stand-in for SQL Server's TDS protocol (7.4): one client connection, its requests answered from SQLite.

Public Class Oturum
    Implements IDisposable

    Enum Tur
        NVarChar
        Int
        BigInt
        Float
        DateTime
        Bit
    End Enum

    ' SQL_Latin1_General_CP1_CI_AS
    Shared ReadOnly Harmanlama As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Shared ReadOnly Taban As New Date(1900, 1, 1)

    Private ReadOnly Akis As Stream
    Private Baglanti As SqliteConnection
    Private PaketNo As Byte = 1

    Sub New(akis As Stream)
        Me.Akis = akis
    End Sub

#Region "Paketler"
    Sub Calis()
        Do
            Dim tip, durum As Byte
            Dim veri = MesajOku(tip, durum)
            If veri Is Nothing Then Exit Do
            If (durum And &H8) <> 0 Then Sifirla()
            Dim y As New Yazici
            Select Case tip
                Case &H12 : OnGiris(y)
                Case &H10 : Giris(y, veri)
                Case &H1 : Toplu(y, Encoding.Unicode.GetString(veri, BaslikBoyu(veri), veri.Length - BaslikBoyu(veri)), Nothing, False)
                Case &H3 : Rpc(y, veri)
                Case &H6 : y.Done(&HFD, &H20, 0, 0)
                Case Else
                    y.Hata("Desteklenmeyen paket tipi " & tip)
                    y.Done(&HFD, 2, 0, 0)
            End Select
            Gonder(y.Ms.ToArray())
        Loop
    End Sub

    ''' <summary>Reads one message (packets up to end-of-message); Nothing when the client has gone.</summary>
    Function MesajOku(ByRef tip As Byte, ByRef durum As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim baslik(7) As Byte
        Do
            If Not TamOku(baslik) Then Return Nothing
            If ms.Length = 0 Then tip = baslik(0) : durum = baslik(1)
            Dim govde(baslik(2) * 256 + baslik(3) - 9) As Byte
            If Not TamOku(govde) Then Return Nothing
            ms.Write(govde, 0, govde.Length)
            If (baslik(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Function TamOku(b As Byte()) As Boolean
        Dim n = 0
        While n < b.Length
            Dim k = Akis.Read(b, n, b.Length - n)
            If k <= 0 Then Return False
            n += k
        End While
        Return True
    End Function

    ''' <summary>Sends a reply (type 4) in packets of at most 4096 bytes.</summary>
    Sub Gonder(veri As Byte())
        Dim i = 0
        Do
            Dim n = Math.Min(4088, veri.Length - i)
            Dim son = i + n >= veri.Length
            Dim boy = n + 8
            Dim baslik As Byte() = {4, CByte(If(son, 1, 0)), CByte(boy >> 8), CByte(boy And &HFF), 0, 52, PaketNo, 0}
            PaketNo = CByte((PaketNo + 1) Mod 256)
            Akis.Write(baslik, 0, 8)
            Akis.Write(veri, i, n)
            i += n
            If son Then Exit Do
        Loop
        Akis.Flush()
    End Sub

    Shared Function BaslikBoyu(veri As Byte()) As Integer
        Return BitConverter.ToInt32(veri, 0) ' ALL_HEADERS
    End Function
#End Region

#Region "Oturum açma"
    ''' <summary>Reset-connection bit (a pooled connection reused): a transaction left open is rolled back.</summary>
    Sub Sifirla()
        ' Only the open transaction is touched here; SQL Server's reset also clears the session's
        ' other state, such as SET options and temporary tables.
        Try
            Using cmd = Baglanti.CreateCommand()
                cmd.CommandText = "ROLLBACK"
                cmd.ExecuteNonQuery()
            End Using
        Catch
        End Try
    End Sub

    Sub OnGiris(y As Yazici)
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, MARS, terminator; then their data.
        y.W.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                              11, 0, &HB, &HB8, 0, 0, 2, 0, 0})
    End Sub

    Sub Giris(y As Yazici, veri As Byte())
        ' No user name or password is read or checked, so every login succeeds, unlike SQL Server,
        ' which rejects bad credentials; whatever database the client names, the one SQLite file
        ' DbDosya is opened.
        Dim paket = BitConverter.ToInt32(veri, 8)
        Dim vt = Encoding.Unicode.GetString(veri, BitConverter.ToUInt16(veri, 68), BitConverter.ToUInt16(veri, 70) * 2)
        If vt = "" Then vt = "VELVETIX"
        Baglanti = New SqliteConnection("Data Source=" & DbDosya)
        Baglanti.Open()
        y.Ortam(1, vt, "master")
        y.W.Write(CByte(&HE3)) : y.W.Write(CUShort(8)) : y.W.Write(CByte(7)) : y.W.Write(CByte(5)) : y.W.Write(Harmanlama) : y.W.Write(CByte(0))
        Dim ad = "Microsoft SQL Server"
        y.W.Write(CByte(&HAD)) : y.W.Write(CUShort(10 + ad.Length * 2))
        y.W.Write(New Byte() {1, &H74, 0, 0, 4}) : y.Yazi1(ad) : y.W.Write(New Byte() {11, 0, &HB, &HB8})
        y.Ortam(4, paket.ToString(), "4096")
        y.Done(&HFD, 0, 0, 0)
    End Sub
#End Region

#Region "İstekler"
    ''' <summary>RPC: sp_executesql (id 10) with the statement, the declarations and the values.</summary>
    Sub Rpc(y As Yazici, veri As Byte())
        Dim o As New Okuyucu(veri, BaslikBoyu(veri))
        Dim adBoy = o.U16()
        Dim ad = If(adBoy = &HFFFF, If(o.U16() = 10, "sp_executesql", "?"), o.Metin(adBoy))
        o.U16()
        Dim prm As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim sira As New List(Of Object)
        Try
            While o.Konum < veri.Length
                Dim pAd = o.Metin(o.Bir())
                o.Bir()
                Dim deger = o.Deger()
                sira.Add(deger)
                If pAd <> "" Then prm(pAd) = deger
            End While
        Catch ex As Exception
            y.Hata(ex.Message) : y.Done(&HFE, 2, 0, 0)
            Return
        End Try
        ' Only sp_executesql is run, and any other stored procedure gets this error, whereas SQL
        ' Server runs any procedure that exists.
        If Not ad.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse sira.Count = 0 Then
            y.Hata("Desteklenmeyen yordam " & ad) : y.Done(&HFE, 2, 0, 0)
            Return
        End If
        Toplu(y, CStr(sira(0)), prm, True)
    End Sub

    ''' <summary>Runs the statements of a batch; each gives its result set or row count.</summary>
    Sub Toplu(y As Yazici, sql As String, prm As Dictionary(Of String, Object), rpc As Boolean)
        Dim donus As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
        For Each ifade In Bol(sql)
            Try
                Dim ara As New Yazici
                Calistir(ara, ifade, prm, donus)
                ara.Ms.WriteTo(y.Ms)
            Catch ex As Exception
                ' The first failing statement ends the whole batch, unlike SQL Server, where many
                ' run-time errors end only that statement and the rest of the batch still runs.
                Console.Error.WriteLine("Hata: " & ex.Message & " | " & ifade)
                y.Hata(ex.Message)
                y.Done(If(rpc, CByte(&HFE), donus), 2, 0, 0)
                Return
            End Try
        Next
        If rpc Then
            y.W.Write(CByte(&H79)) : y.W.Write(0)
            y.Done(&HFE, 0, 0, 0)
        Else
            y.Done(&HFD, 0, 0, 0)
        End If
    End Sub

    Sub Calistir(y As Yazici, ifade As String, prm As Dictionary(Of String, Object), donus As Byte)
        ' Every SET statement is acknowledged without being run, unlike SQL Server, where options
        ' such as SET NOCOUNT ON change later replies.
        If Regex.IsMatch(ifade, "^\s*SET\s", RegexOptions.IgnoreCase) Then
            y.Done(donus, 1, 0, 0)
            Return
        End If
        Dim fiil = Regex.Match(ifade, "^\s*(\w+)").Groups(1).Value.ToUpperInvariant()
        Dim komut = If(fiil = "INSERT", &HC3, If(fiil = "DELETE", &HC4, If(fiil = "UPDATE", &HC5, &HC1)))
        Using cmd = Baglanti.CreateCommand()
            cmd.CommandText = Cevir(ifade, prm)
            If prm IsNot Nothing Then
                For Each p In prm
                    Dim v = p.Value
                    ' Decimal parameters are bound as doubles, so values beyond about 15
                    ' significant digits lose precision, unlike SQL Server's exact decimal.
                    If TypeOf v Is Decimal Then v = CDbl(v)
                    cmd.Parameters.AddWithValue(p.Key, If(v, DBNull.Value))
                Next
            End If
            Using r = cmd.ExecuteReader()
                If r.FieldCount = 0 Then
                    y.Done(donus, 1 Or &H10, komut, Math.Max(r.RecordsAffected, 0))
                    Return
                End If
                Dim n = r.FieldCount
                Dim bildirilen(n - 1) As String
                For i = 0 To n - 1
                    Try
                        bildirilen(i) = r.GetDataTypeName(i).ToUpperInvariant()
                    Catch
                        bildirilen(i) = ""
                    End Try
                Next
                Dim satirlar As New List(Of Object())
                While r.Read()
                    Dim v(n - 1) As Object
                    r.GetValues(v)
                    satirlar.Add(v)
                End While
                Dim turler(n - 1) As Tur
                For i = 0 To n - 1
                    Dim k = i
                    turler(i) = TurBul(bildirilen(i), satirlar.Select(Function(s) s(k)).Where(Function(v) Not IsDBNull(v)))
                Next
                y.W.Write(CByte(&H81)) : y.W.Write(CUShort(n))
                For i = 0 To n - 1
                    y.W.Write(0) : y.W.Write(CUShort(1))
                    Select Case turler(i)
                        Case Tur.NVarChar : y.W.Write(CByte(&HE7)) : y.W.Write(CUShort(8000)) : y.W.Write(Harmanlama)
                        Case Tur.Int : y.W.Write(New Byte() {&H26, 4})
                        Case Tur.BigInt : y.W.Write(New Byte() {&H26, 8})
                        Case Tur.Float : y.W.Write(New Byte() {&H6D, 8})
                        Case Tur.DateTime : y.W.Write(New Byte() {&H6F, 8})
                        Case Tur.Bit : y.W.Write(New Byte() {&H68, 1})
                    End Select
                    y.Yazi1(r.GetName(i))
                Next
                For Each s In satirlar
                    y.W.Write(CByte(&HD1))
                    For i = 0 To n - 1
                        y.Hucre(turler(i), s(i))
                    Next
                Next
                y.Done(donus, 1 Or &H10, &HC1, satirlar.Count)
            End Using
        End Using
    End Sub

    ''' <summary>The column's TDS type: its declared SQLite type, else the type of its values.</summary>
    Shared Function TurBul(bildirilen As String, degerler As IEnumerable(Of Object)) As Tur
        ' The type is picked per result set from the declared SQLite type and, for INT, from the
        ' values returned. The same column can therefore come back as int in one reply and bigint
        ' in another, and DECIMAL or NUMERIC columns come back as float. SQL Server takes the type
        ' from the column definition.
        Dim t As Tur
        If bildirilen.Contains("INT") Then
            t = Tur.Int
        ElseIf bildirilen.Contains("BIT") OrElse bildirilen.Contains("BOOL") Then
            t = Tur.Bit
        ElseIf bildirilen.Contains("DATE") OrElse bildirilen.Contains("TIME") Then
            t = Tur.DateTime
        ElseIf {"REAL", "FLOA", "DOUB", "NUM", "DEC"}.Any(Function(k) bildirilen.Contains(k)) Then
            t = Tur.Float
        ElseIf bildirilen = "" OrElse bildirilen = "BLOB" Then
            Dim ilk = degerler.FirstOrDefault()
            t = If(TypeOf ilk Is Long, Tur.Int, If(TypeOf ilk Is Double, Tur.Float, Tur.NVarChar))
        Else
            t = Tur.NVarChar
        End If
        If t = Tur.Int AndAlso degerler.Any(Function(v) Convert.ToInt64(v, CultureInfo.InvariantCulture) > Integer.MaxValue OrElse Convert.ToInt64(v, CultureInfo.InvariantCulture) < Integer.MinValue) Then t = Tur.BigInt
        Return t
    End Function
#End Region

#Region "Yazıcı"
    ''' <summary>Builds the tokens of a reply.</summary>
    Class Yazici
        Public Ms As New MemoryStream
        Public W As New BinaryWriter(Ms)

        Sub Yazi1(s As String)
            W.Write(CByte(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
        End Sub

        Sub Ortam(tip As Byte, yeni As String, eski As String)
            W.Write(CByte(&HE3)) : W.Write(CUShort(3 + (yeni.Length + eski.Length) * 2))
            W.Write(tip) : Yazi1(yeni) : Yazi1(eski)
        End Sub

        Sub Done(tok As Byte, durum As Integer, komut As Integer, sayi As Long)
            W.Write(tok) : W.Write(CUShort(durum)) : W.Write(CUShort(komut)) : W.Write(sayi)
        End Sub

        Sub Hata(mesaj As String)
            Dim sunucu = "VELVETIX"
            W.Write(CByte(&HAA)) : W.Write(CUShort(4 + 1 + 1 + 2 + mesaj.Length * 2 + 1 + sunucu.Length * 2 + 1 + 4))
            W.Write(50000) : W.Write(CByte(1)) : W.Write(CByte(16))
            W.Write(CUShort(mesaj.Length)) : W.Write(Encoding.Unicode.GetBytes(mesaj))
            Yazi1(sunucu) : W.Write(CByte(0)) : W.Write(1)
        End Sub

        Sub Hucre(t As Tur, v As Object)
            Dim ci = CultureInfo.InvariantCulture
            If v Is Nothing OrElse IsDBNull(v) Then
                If t = Tur.NVarChar Then W.Write(CUShort(&HFFFF)) Else W.Write(CByte(0))
                Return
            End If
            Select Case t
                Case Tur.NVarChar
                    Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, ci))
                    W.Write(CUShort(b.Length)) : W.Write(b)
                Case Tur.Int : W.Write(CByte(4)) : W.Write(Convert.ToInt32(v, ci))
                Case Tur.BigInt : W.Write(CByte(8)) : W.Write(Convert.ToInt64(v, ci))
                Case Tur.Float : W.Write(CByte(8)) : W.Write(Convert.ToDouble(v, ci))
                Case Tur.Bit : W.Write(CByte(1)) : W.Write(CByte(If(Convert.ToInt64(v, ci) <> 0, 1, 0)))
                Case Tur.DateTime
                    Dim d = Convert.ToDateTime(v, ci)
                    Dim gun = (d.Date - Taban).Days
                    Dim zaman = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                    If zaman >= 25920000 Then gun += 1 : zaman = 0
                    W.Write(CByte(8)) : W.Write(gun) : W.Write(CUInt(zaman))
            End Select
        End Sub
    End Class
#End Region

#Region "Okuyucu"
    ''' <summary>Reads the parameters of an RPC request.</summary>
    Class Okuyucu
        Private ReadOnly V As Byte()
        Public Konum As Integer

        Sub New(v As Byte(), konum As Integer)
            Me.V = v : Me.Konum = konum
        End Sub

        Function Bir() As Byte
            Konum += 1 : Return V(Konum - 1)
        End Function
        Function U16() As Integer
            Konum += 2 : Return BitConverter.ToUInt16(V, Konum - 2)
        End Function
        Function Bayt(n As Integer) As Byte()
            Dim b = V.Skip(Konum).Take(n).ToArray()
            Konum += n : Return b
        End Function
        Function Metin(karakter As Integer) As String
            Return Encoding.Unicode.GetString(Bayt(karakter * 2))
        End Function

        ''' <summary>A parameter's TYPE_INFO and value: NVARCHAR/VARCHAR, INTN, BITN, FLTN, DATETIMN, DECIMALN/NUMERICN.</summary>
        Function Deger() As Object
            Dim tip = Bir()
            Select Case tip
                Case &HE7, &HA7
                    Dim azami = U16()
                    Bayt(5)
                    Dim b As Byte()
                    If azami = &HFFFF Then
                        If BitConverter.ToInt64(Bayt(8), 0) = -1 Then Return Nothing
                        Dim ms As New MemoryStream
                        Do
                            Dim parca = BitConverter.ToInt32(Bayt(4), 0)
                            If parca = 0 Then Exit Do
                            ms.Write(Bayt(parca), 0, parca)
                        Loop
                        b = ms.ToArray()
                    Else
                        Dim boy = U16()
                        If boy = &HFFFF Then Return Nothing
                        b = Bayt(boy)
                    End If
                    Return If(tip = &HE7, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b))
                Case &H26, &H68, &H6D, &H6F
                    Bir()
                    Dim boy = Bir()
                    If boy = 0 Then Return Nothing
                    Dim b = Bayt(boy)
                    If tip = &H68 Then Return b(0) <> 0
                    If tip = &H6D Then Return If(boy = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    If tip = &H6F Then
                        If boy = 4 Then Return Taban.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return Taban.AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(Math.Round(BitConverter.ToUInt32(b, 4) * 10000000.0 / 300)))
                    End If
                    Select Case boy
                        Case 1 : Return CInt(b(0))
                        Case 2 : Return CInt(BitConverter.ToInt16(b, 0))
                        Case 4 : Return BitConverter.ToInt32(b, 0)
                        Case Else : Return BitConverter.ToInt64(b, 0)
                    End Select
                Case &H6A, &H6C
                    Bir() : Bir()
                    Dim olcek = Bir()
                    Dim boy = Bir()
                    If boy = 0 Then Return Nothing
                    Dim b = Bayt(boy)
                    Dim m(11) As Byte
                    Array.Copy(b, 1, m, 0, Math.Min(12, boy - 1))
                    Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), b(0) = 0, olcek)
                Case Else
                    ' Other parameter types, such as uniqueidentifier, varbinary, date or
                    ' datetime2, end the request with this error, whereas SQL Server accepts them.
                    Throw New NotSupportedException("Desteklenmeyen parametre tipi &H" & Hex(tip))
            End Select
        End Function
    End Class
#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        Baglanti?.Dispose()
    End Sub
End Class
