' Stand-in for SQL Server's T-SQL dialect: the plain rewrites that let the code's statements run on SQLite.

Module Ceviri

    ReadOnly MetinFonksiyonlari As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"UPPER", "LOWER", "LTRIM", "RTRIM", "TRIM", "REPLACE", "SUBSTRING", "SUBSTR"}

#Region "Bölme"
    ''' <summary>Splits a batch into statements at ';' outside string literals.</summary>
    Function Bol(sql As String) As List(Of String)
        Dim liste As New List(Of String)
        Dim tirnak As Boolean = False
        Dim bas As Integer = 0
        For i As Integer = 0 To sql.Length - 1
            If sql(i) = "'"c Then tirnak = Not tirnak
            If sql(i) = ";"c AndAlso Not tirnak Then
                liste.Add(sql.Substring(bas, i - bas))
                bas = i + 1
            End If
        Next
        liste.Add(sql.Substring(bas))
        Return liste.Where(Function(s) s.Trim() <> "").ToList()
    End Function
#End Region

#Region "Çeviri"
    ''' <summary>T-SQL → SQLite: db.. prefix, WITH(NOLOCK), GETDATE(), SCOPE_IDENTITY(), TOP n, string '+'.</summary>
    Function Cevir(sql As String, prm As Dictionary(Of String, Object)) As String
        Dim ic = RegexOptions.IgnoreCase
        Dim s = Regex.Replace(sql, "\b\w+\.(dbo)?\.(?=\w)", "", ic)
        s = Regex.Replace(s, "WITH\s*\(\s*NOLOCK\s*\)", "", ic)
        ' SQLite's local time comes as text to the whole second, whereas SQL Server's GETDATE
        ' keeps fractions of a second.
        s = Regex.Replace(s, "\bGETDATE\s*\(\s*\)", "datetime('now','localtime')", ic)
        s = Regex.Replace(s, "\bSCOPE_IDENTITY\s*\(\s*\)|@@IDENTITY", "last_insert_rowid()", ic)
        Dim m = Regex.Match(s, "\bTOP\s*\(?\s*(\d+|@\w+)\s*\)?", ic)
        ' Only the first TOP is moved, to the very end of the statement, so a TOP inside a
        ' subquery limits the outer query, unlike SQL Server.
        If m.Success Then s = s.Remove(m.Index, m.Length).TrimEnd() & " LIMIT " & m.Groups(1).Value
        Return ArtiCevir(s, prm)
    End Function

    ''' <summary>A '+' with a string operand on either side becomes '||'.</summary>
    Function ArtiCevir(s As String, prm As Dictionary(Of String, Object)) As String
        Dim sb As New StringBuilder
        Dim tirnak As Boolean = False
        For i As Integer = 0 To s.Length - 1
            Dim c = s(i)
            If c = "'"c Then tirnak = Not tirnak
            ' A '+' whose operands are not recognised here as text stays numeric addition in
            ' SQLite, whereas SQL Server concatenates any two string operands.
            If c = "+"c AndAlso Not tirnak AndAlso (MetinMi(Sol(s, i), prm) OrElse MetinMi(Sag(s, i), prm)) Then
                sb.Append("||")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    Function Kelime(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "."c
    End Function

    ''' <summary>The operand left of position i: "'" for a literal, "NAME(" for a call, else the word.</summary>
    Function Sol(s As String, i As Integer) As String
        Dim j = i - 1
        While j >= 0 AndAlso Char.IsWhiteSpace(s(j)) : j -= 1 : End While
        If j < 0 Then Return ""
        If s(j) = "'"c Then Return "'"
        Dim sonek = ""
        If s(j) = ")"c Then
            Dim derinlik = 0
            Do
                If s(j) = ")"c Then derinlik += 1
                If s(j) = "("c Then derinlik -= 1
                j -= 1
            Loop While j >= 0 AndAlso derinlik > 0
            While j >= 0 AndAlso Char.IsWhiteSpace(s(j)) : j -= 1 : End While
            sonek = "("
        End If
        Dim son = j
        While j >= 0 AndAlso Kelime(s(j)) : j -= 1 : End While
        Return s.Substring(j + 1, son - j) & sonek
    End Function

    Function Sag(s As String, i As Integer) As String
        Dim j = i + 1
        While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
        If j >= s.Length Then Return ""
        If s(j) = "'"c Then Return "'"
        Dim bas = j
        While j < s.Length AndAlso Kelime(s(j)) : j += 1 : End While
        Dim kelimeSon = j
        While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
        Return s.Substring(bas, kelimeSon - bas) & If(j < s.Length AndAlso s(j) = "("c, "(", "")
    End Function

    Function MetinMi(t As String, prm As Dictionary(Of String, Object)) As Boolean
        If t = "'" Then Return True
        If t.EndsWith("(") Then Return MetinFonksiyonlari.Contains(t.TrimEnd("("c))
        If t.StartsWith("@") Then Return prm IsNot Nothing AndAlso prm.ContainsKey(t) AndAlso TypeOf prm(t) Is String
        Return t <> "" AndAlso MetinKolonlar.Contains(t.Substring(t.LastIndexOf("."c) + 1))
    End Function
#End Region

End Module
