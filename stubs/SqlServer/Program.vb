' Stand-in for SQL Server: the start of a TDS listener on 127.0.0.1 that keeps the company database in SQLite.
' Run as: dotnet SqlServer.dll <port> [dbfile]
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

#Region "Başlat"
    Public DbDosya As String
    ''' <summary>Columns declared TEXT in any table: a '+' next to one joins strings.</summary>
    Public MetinKolonlar As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("Kullanım: SqlServer <port> [dbfile]")
            Return 1
        End If
        Dim port As Integer = Integer.Parse(args(0))
        DbDosya = Path.GetFullPath(If(args.Length > 1, args(1), Path.Combine(AppContext.BaseDirectory, "VELVETIX.db")))
        If Not File.Exists(DbDosya) Then VeritabaniOlustur()
        KolonlariOku()

        Dim dinleyici As New TcpListener(IPAddress.Loopback, port)
        dinleyici.Start()
        Console.WriteLine("SqlServer dinliyor 127.0.0.1:" & port & " (" & DbDosya & ")")
        Do
            Dim istemci As TcpClient = dinleyici.AcceptTcpClient()
            Dim t As New Thread(Sub() Calistir(istemci))
            t.IsBackground = True
            t.Start()
        Loop
    End Function

    Sub Calistir(istemci As TcpClient)
        Try
            Using istemci
                istemci.NoDelay = True
                Using o As New Oturum(istemci.GetStream())
                    o.Calis()
                End Using
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("Bağlantı: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Veritabanı"
    ''' <summary>Creates the database from the schema (src/Sema.sql) and the sample rows (ornek.sql).</summary>
    Sub VeritabaniOlustur()
        Using c As New SqliteConnection("Data Source=" & DbDosya)
            c.Open()
            For Each dosya In {"Sema.sql", "ornek.sql"}
                Using cmd = c.CreateCommand()
                    cmd.CommandText = File.ReadAllText(Path.Combine(AppContext.BaseDirectory, dosya), Encoding.UTF8)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Sub KolonlariOku()
        Using c As New SqliteConnection("Data Source=" & DbDosya)
            c.Open()
            Dim tablolar As New List(Of String)
            Using cmd = c.CreateCommand()
                cmd.CommandText = "SELECT name FROM sqlite_master WHERE type='table'"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        tablolar.Add(r.GetString(0))
                    End While
                End Using
            End Using
            For Each t In tablolar
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "PRAGMA table_info(""" & t & """)"
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            ' Only column names are kept, pooled over every table, so a name
                            ' declared TEXT in any one table counts as text everywhere; SQL Server
                            ' instead treats + as string concatenation according to the types in
                            ' each expression.
                            If r.GetString(2).ToUpperInvariant().Contains("TEXT") Then MetinKolonlar.Add(r.GetString(1))
                        End While
                    End Using
                End Using
            Next
        End Using
    End Sub
#End Region

End Module
