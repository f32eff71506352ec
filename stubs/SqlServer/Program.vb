' Stand-in for SQL Server, which no registry serves; not SQL Server itself. It listens on
' 127.0.0.1, speaks as much TDS 7.4 as the program's SqlClient uses (pre-login, login, SQL
' batches and sp_executesql calls) and does the work on SQLite: on first start it creates the
' database file from the T-SQL schema, translating the T-SQL that the program sends.
' Usage: SqlServer <schema.sql> <database file> [port, 1433]
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Data.Sqlite

Module Program
    Private db As SqliteConnection
    Private ReadOnly kilit As New Object
    Private ReadOnly harmanlama As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Const PaketBoyu As Integer = 4096

    Sub Main(args As String())
        Dim yeni As Boolean = Not File.Exists(args(1))
        db = New SqliteConnection("Data Source=" & args(1))
        db.Open()
        If yeni Then
            For Each parca As String In Regex.Split(File.ReadAllText(args(0)), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If parca.Trim() <> "" Then
                    Using cmd As SqliteCommand = db.CreateCommand()
                        cmd.CommandText = Cevir(parca)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            Next
        End If
        Dim dinleyici As New TcpListener(IPAddress.Loopback, If(args.Length > 2, Integer.Parse(args(2)), 1433))
        dinleyici.Start()
        Console.WriteLine("listening")
        Do
            Dim istemci As TcpClient = dinleyici.AcceptTcpClient()
            Dim t As New Threading.Thread(AddressOf Hizmet) With {.IsBackground = True}
            t.Start(istemci)
        Loop
    End Sub

    ''' <summary>Translates the T-SQL that the program sends into SQLite's dialect.</summary>
    Function Cevir(ByVal sql As String) As String
        Dim dmy As Boolean = Regex.IsMatch(sql, "^\s*set\s+dateformat\s+dmy\b", RegexOptions.IgnoreCase)
        If dmy Then sql = Regex.Replace(sql, "^\s*set\s+dateformat\s+dmy\s*", "", RegexOptions.IgnoreCase)
        ' Odd pieces are the quoted literals, even pieces the text between them.
        Dim parcalar As String() = Regex.Split(sql, "('(?:[^']|'')*')")
        For i As Integer = 0 To parcalar.Length - 1
            Dim p As String = parcalar(i)
            If i Mod 2 = 1 Then
                If dmy Then p = Regex.Replace(p, "^'(\d{1,2})\.(\d{1,2})\.(\d{4})'$", Function(m) "'" & m.Groups(3).Value & "-" & m.Groups(2).Value.PadLeft(2, "0"c) & "-" & m.Groups(1).Value.PadLeft(2, "0"c) & "'")
            Else
                ' + beside a string literal joins strings.
                If i > 0 Then p = Regex.Replace(p, "^\s*\+", " ||")
                If i < parcalar.Length - 1 Then p = Regex.Replace(Regex.Replace(p, "\+\s*$", "|| "), "(?<!\w)N$", "")
                p = Regex.Replace(p, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
                p = Regex.Replace(p, "\bint\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s+PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            End If
            parcalar(i) = p
        Next
        sql = String.Concat(parcalar)
        ' CONVERT(int, x) becomes CAST(x AS INTEGER).
        Dim m2 As Match = Regex.Match(sql, "\bCONVERT\s*\(\s*int\s*,", RegexOptions.IgnoreCase)
        While m2.Success
            Dim bas As Integer = m2.Index + m2.Length, j As Integer = bas, derinlik As Integer = 1
            While derinlik > 0
                If sql(j) = "("c Then derinlik += 1
                If sql(j) = ")"c Then derinlik -= 1
                j += 1
            End While
            ' SQLite's CAST does not fail on text that is not a number: CAST('12a' AS INTEGER)
            ' gives 12 and CAST('abc' AS INTEGER) gives 0. SQL Server's CONVERT(int, ...) raises a
            ' conversion error on both.
            sql = sql.Substring(0, m2.Index) & "CAST(" & sql.Substring(bas, j - 1 - bas) & " AS INTEGER)" & sql.Substring(j)
            m2 = Regex.Match(sql, "\bCONVERT\s*\(\s*int\s*,", RegexOptions.IgnoreCase)
        End While
        Return sql
    End Function

    Sub Hizmet(ByVal baglanti As Object)
        Using istemci As TcpClient = CType(baglanti, TcpClient)
            Dim s As NetworkStream = istemci.GetStream()
            Try
                Do
                    Dim tip As Byte
                    Dim veri As Byte() = MesajOku(s, tip)
                    If veri Is Nothing Then Exit Do
                    Select Case tip
                        Case &H12 : MesajYaz(s, OnGiris())
                        ' The login record is never read, so any user name and password are
                        ' accepted and the session always reports database apartman; SQL Server
                        ' checks the credentials and opens the database the login asks for.
                        Case &H10 : MesajYaz(s, Giris())
                        Case &H1 : MesajYaz(s, Toplu(veri))
                        Case &H3 : MesajYaz(s, Rpc(veri))
                        Case &H6 : MesajYaz(s, Bitti(&HFD, &H20, 0))
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    Function MesajOku(ByVal s As Stream, ByRef tip As Byte) As Byte()
        Dim ms As New MemoryStream()
        Do
            Dim baslik As Byte() = Oku(s, 8)
            If baslik Is Nothing Then Return Nothing
            tip = baslik(0)
            Dim govde As Byte() = Oku(s, baslik(2) * 256 + baslik(3) - 8)
            If govde Is Nothing Then Return Nothing
            ms.Write(govde, 0, govde.Length)
            If (baslik(1) And 1) = 1 Then Return ms.ToArray()
        Loop
    End Function

    Function Oku(ByVal s As Stream, ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim konum As Integer = 0
        While konum < n
            Dim k As Integer = s.Read(b, konum, n - konum)
            If k = 0 Then Return Nothing
            konum += k
        End While
        Return b
    End Function

    Sub MesajYaz(ByVal s As Stream, ByVal veri As Byte())
        Dim konum As Integer = 0, no As Integer = 1
        Do
            Dim n As Integer = Math.Min(PaketBoyu - 8, veri.Length - konum)
            Dim paket(n + 7) As Byte
            paket(0) = &H4
            paket(1) = If(konum + n >= veri.Length, CByte(1), CByte(0))
            paket(2) = CByte((n + 8) >> 8) : paket(3) = CByte((n + 8) And &HFF)
            paket(6) = CByte(no And &HFF)
            Array.Copy(veri, konum, paket, 8, n)
            s.Write(paket, 0, paket.Length)
            konum += n : no += 1
        Loop While konum < veri.Length
    End Sub

    ''' <summary>Answers pre-login: version, encryption not supported, no instance, no MARS.</summary>
    Function OnGiris() As Byte()
        Return {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF,
                11, 0, 0, 0, 0, 0, 2, 0, 0, 0, 0, 0, 0}
    End Function

    Function Giris() As Byte()
        Dim ms As New MemoryStream(), w As New BinaryWriter(ms)
        Dim ortam = Sub(tur As Byte, yeni As Byte(), eski As Byte())
                        w.Write(CByte(&HE3)) : w.Write(CUShort(1 + yeni.Length + eski.Length)) : w.Write(tur) : w.Write(yeni) : w.Write(eski)
                    End Sub
        ortam(1, BVarchar("apartman"), BVarchar("master"))
        ortam(7, New Byte() {5}.Concat(harmanlama).ToArray(), {0})
        ortam(4, BVarchar(PaketBoyu.ToString()), BVarchar(PaketBoyu.ToString()))
        Dim ad As Byte() = BVarchar("Microsoft SQL Server")
        w.Write(CByte(&HAD)) : w.Write(CUShort(1 + 4 + ad.Length + 4)) : w.Write(CByte(1))
        w.Write(New Byte() {&H74, 0, 0, 4}) : w.Write(ad) : w.Write(New Byte() {11, 0, 11, &HB8})
        w.Write(Bitti(&HFD, 0, 0))
        Return ms.ToArray()
    End Function

    Function BVarchar(ByVal s As String) As Byte()
        Dim b As Byte() = Encoding.Unicode.GetBytes(s)
        Dim sonuc(b.Length) As Byte
        sonuc(0) = CByte(s.Length)
        b.CopyTo(sonuc, 1)
        Return sonuc
    End Function

    ''' <summary>A DONE token; SqlClient counts the rows of one whose command is not a SELECT (0xC1).</summary>
    Function Bitti(ByVal token As Byte, ByVal durum As UShort, ByVal sayi As Long, Optional ByVal komut As UShort = &HC1) As Byte()
        Dim ms As New MemoryStream(), w As New BinaryWriter(ms)
        w.Write(token) : w.Write(durum) : w.Write(komut) : w.Write(sayi)
        Return ms.ToArray()
    End Function

    Function Toplu(ByVal veri As Byte()) As Byte()
        Dim bas As Integer = BitConverter.ToInt32(veri, 0)
        Return Calistir(Encoding.Unicode.GetString(veri, bas, veri.Length - bas), New Dictionary(Of String, Object), False)
    End Function

    ''' <summary>Runs sp_executesql: the statement, the declarations, then the named values.</summary>
    Function Rpc(ByVal veri As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(veri))
        r.ReadBytes(BitConverter.ToInt32(veri, 0))
        ' Only sp_executesql is run; any other procedure call gets error 2812, where SQL Server
        ' would execute the named procedure.
        If r.ReadUInt16() <> &HFFFF Then Return Hata("Only sp_executesql is served.", 2812, True)
        r.ReadUInt16() : r.ReadUInt16()
        Dim degerler As New List(Of KeyValuePair(Of String, Object))
        Dim verilmeyen As String = Nothing
        Try
            While r.BaseStream.Position < r.BaseStream.Length
                Dim ad As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
                ' Status 0x02: the parameter was given no value, which SQL Server refuses.
                If (r.ReadByte() And &H2) <> 0 AndAlso verilmeyen Is Nothing Then verilmeyen = ad
                degerler.Add(New KeyValuePair(Of String, Object)(ad, Deger(r)))
            End While
        Catch ex As NotSupportedException
            Return Hata(ex.Message, 50000, True)
        End Try
        If verilmeyen IsNot Nothing Then
            Return Hata("The parameterized query '(" & CStr(degerler(1).Value) & ")" & CStr(degerler(0).Value) & "' expects the parameter '" & verilmeyen & "', which was not supplied.", 8178, True)
        End If
        Dim tanimli As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In Regex.Matches(If(degerler.Count > 1, CStr(degerler(1).Value), ""), "(?:^|,)\s*(@\w+)")
            If Not tanimli.Add(m.Groups(1).Value) Then
                Return Hata("The variable name '" & m.Groups(1).Value & "' has already been declared. Variable names must be unique within a query batch or stored procedure.", 134, True)
            End If
        Next
        Dim parametreler As New Dictionary(Of String, Object)
        For i As Integer = 2 To degerler.Count - 1
            parametreler(degerler(i).Key) = degerler(i).Value
        Next
        Return Calistir(CStr(degerler(0).Value), parametreler, True)
    End Function

    ''' <summary>Reads one parameter's TYPE_INFO and value; NULL comes back as Nothing.</summary>
    Function Deger(ByVal r As BinaryReader) As Object
        Dim tip As Byte = r.ReadByte()
        Select Case tip
            Case &HE7
                Dim uzunluk As UShort = r.ReadUInt16()
                r.ReadBytes(5)
                If uzunluk = &HFFFF Then
                    If r.ReadUInt64() = ULong.MaxValue Then Return Nothing
                    Dim ms As New MemoryStream()
                    Do
                        Dim parca As Integer = r.ReadInt32()
                        If parca = 0 Then Exit Do
                        ms.Write(r.ReadBytes(parca), 0, parca)
                    Loop
                    Return Encoding.Unicode.GetString(ms.ToArray())
                End If
                Dim n As UShort = r.ReadUInt16()
                If n = &HFFFF Then Return Nothing
                Return Encoding.Unicode.GetString(r.ReadBytes(n))
            Case &H26, &H6D, &H6E
                r.ReadByte()
                Dim n As Byte = r.ReadByte()
                If n = 0 Then Return Nothing
                If tip = &H6D Then Return If(n = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                If tip = &H6E Then
                    ' Money comes back as a Double, so amounts are then stored as binary floating
                    ' values, unlike SQL Server's exact money type.
                    If n = 4 Then Return r.ReadInt32() / 10000.0
                    Dim yuksek As Long = r.ReadInt32()
                    Return ((yuksek << 32) Or r.ReadUInt32()) / 10000.0
                End If
                Select Case n
                    Case 1 : Return CLng(r.ReadByte())
                    Case 2 : Return CLng(r.ReadInt16())
                    Case 4 : Return CLng(r.ReadInt32())
                    Case Else : Return r.ReadInt64()
                End Select
            Case &H28
                If r.ReadByte() = 0 Then Return Nothing
                Dim b As Byte() = r.ReadBytes(3)
                Return New DateTime(1, 1, 1).AddDays(CInt(b(0)) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)).ToString("yyyy-MM-dd")
            Case Else
                Throw New NotSupportedException("Parameter type 0x" & tip.ToString("X2") & " is not served.")
        End Select
    End Function

    Function Calistir(ByVal sql As String, ByVal parametreler As Dictionary(Of String, Object), ByVal rpc As Boolean) As Byte()
        Dim ms As New MemoryStream(), w As New BinaryWriter(ms)
        Dim ara As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
        Try
            ' One SQLite connection and one lock serve every client, so sessions run one batch at
            ' a time and share all state, unlike SQL Server's separate concurrent sessions.
            SyncLock kilit
                Using cmd As SqliteCommand = db.CreateCommand()
                    cmd.CommandText = Cevir(sql)
                    For Each p In parametreler
                        cmd.Parameters.AddWithValue(p.Key, If(p.Value, DBNull.Value))
                    Next
                    Using okuyucu As SqliteDataReader = cmd.ExecuteReader()
                        Do
                            If okuyucu.FieldCount > 0 Then w.Write(Sonuc(okuyucu, ara))
                        Loop While okuyucu.NextResult()
                        If okuyucu.RecordsAffected >= 0 Then w.Write(Bitti(ara, &H11, okuyucu.RecordsAffected, &HC3))
                    End Using
                End Using
            End SyncLock
        Catch ex As Exception
            ' Every SQLite failure is reported as error number 50000 with class 16, instead of the
            ' specific number SQL Server gives for that error.
            Return Hata(ex.Message, 50000, rpc)
        End Try
        If rpc Then
            w.Write(CByte(&H79)) : w.Write(0)
            w.Write(Bitti(&HFE, 0, 0))
        Else
            w.Write(Bitti(&HFD, 0, 0))
        End If
        Return ms.ToArray()
    End Function

    ''' <summary>
    ''' One result set: the rows are read first, so that each column gets SQL Server's type from its
    ''' values (whole numbers as int, others as float, dates as date) or, with none, its declaration.
    ''' </summary>
    Function Sonuc(ByVal okuyucu As SqliteDataReader, ByVal ara As Byte) As Byte()
        Dim n As Integer = okuyucu.FieldCount
        Dim satirlar As New List(Of Object())
        Dim bildirilenler(n - 1) As String
        For i As Integer = 0 To n - 1
            bildirilenler(i) = okuyucu.GetDataTypeName(i).ToLowerInvariant()
        Next
        While okuyucu.Read()
            Dim satir(n - 1) As Object
            okuyucu.GetValues(satir)
            satirlar.Add(satir)
        End While
        Dim tipler(n - 1) As String
        For i As Integer = 0 To n - 1
            Dim bildirilen As String = bildirilenler(i)
            Dim tip As String = Nothing
            For Each satir As Object() In satirlar
                Dim d As Object = satir(i)
                If TypeOf d Is Double Then
                    tip = "float"
                ElseIf TypeOf d Is Long AndAlso tip <> "float" Then
                    tip = "int"
                ElseIf TypeOf d Is String AndAlso tip Is Nothing Then
                    tip = If(bildirilen.StartsWith("date"), "date", "nvarchar")
                End If
            Next
            If tip Is Nothing Then
                tip = If(bildirilen.StartsWith("int"), "int", If(bildirilen.StartsWith("float") OrElse bildirilen.StartsWith("real"), "float", If(bildirilen.StartsWith("date"), "date", "nvarchar")))
            End If
            tipler(i) = tip
        Next
        Dim ms As New MemoryStream(), w As New BinaryWriter(ms)
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For i As Integer = 0 To n - 1
            w.Write(0) : w.Write(CUShort(1))
            Select Case tipler(i)
                Case "int" : w.Write(New Byte() {&H26, 4})
                Case "float" : w.Write(New Byte() {&H6D, 8})
                Case "date" : w.Write(CByte(&H28))
                Case Else : w.Write(CByte(&HE7)) : w.Write(CUShort(8000)) : w.Write(harmanlama)
            End Select
            w.Write(BVarchar(okuyucu.GetName(i)))
        Next
        For Each satir As Object() In satirlar
            w.Write(CByte(&HD1))
            For i As Integer = 0 To n - 1
                Dim d As Object = satir(i)
                Dim tarih As DateTime
                If tipler(i) = "nvarchar" Then
                    If d Is DBNull.Value Then
                        w.Write(CUShort(&HFFFF))
                    Else
                        ' Text longer than 4000 characters is cut to 4000, while SQL Server
                        ' returns the whole value of an nvarchar(max) column.
                        Dim b As Byte() = Encoding.Unicode.GetBytes(Left(Convert.ToString(d, Globalization.CultureInfo.InvariantCulture), 4000))
                        w.Write(CUShort(b.Length)) : w.Write(b)
                    End If
                ElseIf d Is DBNull.Value OrElse (tipler(i) = "date" AndAlso Not DateTime.TryParse(CStr(d), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, tarih)) Then
                    ' Stored text that does not parse as a date is sent as NULL; SQL Server cannot
                    ' hold such a value in a date column at all.
                    w.Write(CByte(0))
                ElseIf tipler(i) = "int" Then
                    w.Write(CByte(4)) : w.Write(CInt(d))
                ElseIf tipler(i) = "float" Then
                    w.Write(CByte(8)) : w.Write(CDbl(d))
                Else
                    Dim gun As Integer = CInt((tarih.Date - New DateTime(1, 1, 1)).TotalDays)
                    w.Write(New Byte() {3, CByte(gun And &HFF), CByte((gun >> 8) And &HFF), CByte((gun >> 16) And &HFF)})
                End If
            Next
        Next
        w.Write(Bitti(ara, &H11, satirlar.Count))
        Return ms.ToArray()
    End Function

    ''' <summary>An ERROR token, which SqlClient raises as SqlException with the message.</summary>
    Function Hata(ByVal mesaj As String, ByVal numara As Integer, ByVal rpc As Boolean) As Byte()
        Dim ms As New MemoryStream(), w As New BinaryWriter(ms)
        Dim sunucu As Byte() = BVarchar("apartman")
        w.Write(CByte(&HAA)) : w.Write(CUShort(4 + 1 + 1 + 2 + mesaj.Length * 2 + sunucu.Length + 1 + 4))
        w.Write(numara) : w.Write(CByte(1)) : w.Write(CByte(16))
        w.Write(CUShort(mesaj.Length)) : w.Write(Encoding.Unicode.GetBytes(mesaj))
        w.Write(sunucu) : w.Write(CByte(0)) : w.Write(1)
        w.Write(Bitti(If(rpc, CByte(&HFE), CByte(&HFD)), 2, 0))
        Return ms.ToArray()
    End Function
End Module
