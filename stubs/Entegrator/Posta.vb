' Stand-in for the integrator's mailbox (the e-documents the Uyumsoft and EDM web services keep):
' one folder with Gelen\ and Giden\ UBL-TR files, durum.xml (state), kullanicilar.xml, kontor.txt.
Imports System.IO
Imports System.Text

Namespace Entegrator

    ''' <summary>One document line.</summary>
    Public Class Satir
        Public SaticiKod, Ad, Birim As String
        Public Miktar, Fiyat, KdvOran, Tutar As Decimal
    End Class

    ''' <summary>One UBL-TR document file, Klasor\Gelen|Giden\ETTN.xml, with its state.</summary>
    Public Class Belge
        Public Ettn, No, Profil, Tur, Yon, ParaBirimi As String
        Public Tarih As Date
        Public GondericiVkn, GondericiUnvan, GondericiEtiket, GondericiAdres, AliciVkn, AliciUnvan, AliciEtiket, AliciAdres As String
        Public MalToplam, KdvToplam, GenelToplam, KdvMatrah, IndirimToplam As Decimal
        Public Satirlar As New List(Of Satir)
        Public Xml As Byte()
        Public Durum As String
        Public YanitNot As String = ""
        Public Arsiv, Okundu As Boolean
        Public Teslim As New List(Of Decimal)
    End Class

    ''' <summary>A registered e-document user.</summary>
    Public Class Kullanici
        Public Vkn, Unvan, Etiket, Tip As String
        Public KayitTar, EtiketTar As Date
        Public Aktif, Fatura, Irsaliye As Boolean
    End Class

    ''' <summary>
    ''' Each call rereads the XML and text files under Klasor, and Kaydet writes state back to
    ''' durum.xml on disk. Because of this, a document's status, read flag and delivered quantities
    ''' are whatever those files hold at that moment. The integrator services keep that data on
    ''' their own servers and return it only through their web service calls.
    ''' </summary>
    Public Module Posta
        ''' <summary>The mailbox folder (setting EntegratorKlasor); a relative one is taken from the program's folder.</summary>
        Public Klasor As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Configuration.ConfigurationManager.AppSettings("EntegratorKlasor"))

#Region "Belgeler"
        ''' <summary>Documents of one direction ("Gelen"/"Giden") and type ("Invoice"/"DespatchAdvice"), by date.</summary>
        Public Function Belgeler(yon As String, tur As String) As List(Of Belge)
            Dim liste As New List(Of Belge)
            Dim dizin = Path.Combine(Klasor, yon)
            If Not Directory.Exists(dizin) Then Return liste
            Dim durumlar = DurumOku()
            Dim kullar = Kullanicilar()
            For Each dosya In Directory.GetFiles(dizin, "*.xml")
                Dim b = Oku(dosya, yon, durumlar, kullar)
                If b.Tur = tur Then liste.Add(b)
            Next
            Return liste.OrderBy(Function(x) x.Tarih).ToList
        End Function

        ''' <summary>The document with this ETTN in either direction; Nothing when none.</summary>
        Public Function Bul(ettn As String) As Belge
            If String.IsNullOrEmpty(ettn) Then Return Nothing
            For Each yon In {"Gelen", "Giden"}
                Dim dosya = Path.Combine(Klasor, yon, ettn & ".xml")
                If File.Exists(dosya) Then Return Oku(dosya, yon, DurumOku(), Kullanicilar())
            Next
            Return Nothing
        End Function

        Private Function Alt(e As XElement, ParamArray adlar() As String) As XElement
            For Each ad In adlar
                If e Is Nothing Then Return Nothing
                e = e.Elements.FirstOrDefault(Function(x) x.Name.LocalName = ad)
            Next
            Return e
        End Function

        Private Function Yazi(e As XElement, ParamArray adlar() As String) As String
            Dim x = Alt(e, adlar)
            Return If(x Is Nothing, "", x.Value.Trim)
        End Function

        Private Function Sayi(e As XElement, ParamArray adlar() As String) As Decimal
            Dim s = Yazi(e, adlar)
            Return If(s = "", 0D, Decimal.Parse(s, Globalization.CultureInfo.InvariantCulture))
        End Function

        Private Function Oku(dosya As String, yon As String, durumlar As Dictionary(Of String, XElement), kullar As List(Of Kullanici)) As Belge
            Dim b As New Belge With {.Yon = yon, .Xml = File.ReadAllBytes(dosya)}
            Dim kok = XDocument.Load(New MemoryStream(b.Xml)).Root
            b.Tur = kok.Name.LocalName
            b.Ettn = Yazi(kok, "UUID")
            b.No = Yazi(kok, "ID")
            b.Profil = Yazi(kok, "ProfileID")
            b.ParaBirimi = Yazi(kok, "DocumentCurrencyCode")
            b.Tarih = Date.ParseExact(Yazi(kok, "IssueDate"), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            Dim fatura = b.Tur = "Invoice"
            Dim gon = Alt(kok, If(fatura, "AccountingSupplierParty", "DespatchSupplierParty"), "Party")
            Dim ali = Alt(kok, If(fatura, "AccountingCustomerParty", "DeliveryCustomerParty"), "Party")
            b.GondericiVkn = Yazi(gon, "PartyIdentification", "ID") : b.GondericiUnvan = Yazi(gon, "PartyName", "Name") : b.GondericiAdres = Adres(gon)
            b.AliciVkn = Yazi(ali, "PartyIdentification", "ID") : b.AliciUnvan = Yazi(ali, "PartyName", "Name") : b.AliciAdres = Adres(ali)
            b.GondericiEtiket = Etiket(kullar, b.GondericiVkn) : b.AliciEtiket = Etiket(kullar, b.AliciVkn)
            For Each s In kok.Elements.Where(Function(x) x.Name.LocalName = If(fatura, "InvoiceLine", "DespatchLine"))
                Dim miktar = Alt(s, If(fatura, "InvoicedQuantity", "DeliveredQuantity"))
                Dim fiyat = s.Descendants.FirstOrDefault(Function(x) x.Name.LocalName = "PriceAmount")
                Dim satir As New Satir With {.SaticiKod = Yazi(s, "Item", "SellersItemIdentification", "ID"), .Ad = Yazi(s, "Item", "Name"),
                    .Birim = If(miktar Is Nothing, "", CStr(miktar.Attribute("unitCode"))),
                    .Miktar = Sayi(s, miktar.Name.LocalName), .Fiyat = If(fiyat Is Nothing, 0D, Decimal.Parse(fiyat.Value, Globalization.CultureInfo.InvariantCulture)),
                    .KdvOran = Sayi(s, "TaxTotal", "TaxSubtotal", "Percent"), .Tutar = Sayi(s, "LineExtensionAmount")}
                If satir.Tutar = 0 Then satir.Tutar = satir.Miktar * satir.Fiyat
                b.Satirlar.Add(satir)
            Next
            If fatura Then
                b.MalToplam = Sayi(kok, "LegalMonetaryTotal", "LineExtensionAmount")
                b.KdvToplam = Sayi(kok, "TaxTotal", "TaxAmount")
                b.GenelToplam = Sayi(kok, "LegalMonetaryTotal", "PayableAmount")
                ' KDV base: the document's KDV (0015) subtotals; allowances: 0 where there are none.
                b.KdvMatrah = Alt(kok, "TaxTotal").Elements.Where(Function(x) x.Name.LocalName = "TaxSubtotal" AndAlso Yazi(x, "TaxCategory", "TaxScheme", "TaxTypeCode") = "0015").Sum(Function(x) Sayi(x, "TaxableAmount"))
                b.IndirimToplam = Sayi(kok, "LegalMonetaryTotal", "AllowanceTotalAmount")
            Else
                ' A despatch carries no totals: they come from its lines.
                b.MalToplam = b.Satirlar.Sum(Function(x) x.Tutar)
                b.KdvToplam = b.Satirlar.Sum(Function(x) Math.Round(x.Tutar * x.KdvOran / 100, 2))
                b.GenelToplam = b.MalToplam + b.KdvToplam
            End If
            ' State: durum.xml, or the default of the profile.
            Dim d As XElement = Nothing
            If durumlar.TryGetValue(b.Ettn, d) Then
                b.Durum = CStr(d.Attribute("durum"))
                b.YanitNot = If(CStr(d.Attribute("not")), "")
                b.Arsiv = CStr(d.Attribute("arsiv")) = "1"
                b.Okundu = CStr(d.Attribute("okundu")) = "1"
                b.Teslim = d.Elements("teslim").Select(Function(x) Decimal.Parse(x.Value, Globalization.CultureInfo.InvariantCulture)).ToList
            Else
                b.Durum = If(Not fatura OrElse b.Profil = "TICARIFATURA", "Bekliyor", "Alindi")
            End If
            Return b
        End Function

        Private Function Adres(p As XElement) As String
            Dim a = Alt(p, "PostalAddress")
            If a Is Nothing Then Return ""
            Return String.Join(" ", {Yazi(a, "StreetName"), Yazi(a, "BuildingNumber"), Yazi(a, "CitySubdivisionName"), Yazi(a, "CityName")}.Where(Function(x) x <> "")).Trim
        End Function

        Private Function Etiket(kullar As List(Of Kullanici), vkn As String) As String
            Dim k = kullar.FirstOrDefault(Function(x) x.Vkn = vkn)
            Return If(k Is Nothing, "", k.Etiket)
        End Function
#End Region

#Region "Durum"
        Private Function DurumDosya() As String
            Return Path.Combine(Klasor, "durum.xml")
        End Function

        Private Function DurumOku() As Dictionary(Of String, XElement)
            Dim s As New Dictionary(Of String, XElement)
            If File.Exists(DurumDosya) Then
                For Each e In XDocument.Load(DurumDosya).Root.Elements("belge")
                    s(CStr(e.Attribute("ettn"))) = e
                Next
            End If
            Return s
        End Function

        ''' <summary>Keeps the state of b (Durum, YanitNot, Arsiv, Okundu, Teslim) in durum.xml.</summary>
        Public Sub Kaydet(b As Belge)
            Dim doc = If(File.Exists(DurumDosya), XDocument.Load(DurumDosya), New XDocument(New XElement("durum")))
            doc.Root.Elements("belge").Where(Function(x) CStr(x.Attribute("ettn")) = b.Ettn).Remove()
            doc.Root.Add(New XElement("belge", New XAttribute("ettn", b.Ettn), New XAttribute("durum", b.Durum),
                New XAttribute("not", If(b.YanitNot, "")), New XAttribute("arsiv", If(b.Arsiv, "1", "0")), New XAttribute("okundu", If(b.Okundu, "1", "0")),
                b.Teslim.Select(Function(x) New XElement("teslim", x.ToString(Globalization.CultureInfo.InvariantCulture)))))
            doc.Save(DurumDosya)
        End Sub
#End Region

#Region "Kullanıcılar, kontör"
        Public Function Kullanicilar() As List(Of Kullanici)
            Dim dosya = Path.Combine(Klasor, "kullanicilar.xml")
            If Not File.Exists(dosya) Then Return New List(Of Kullanici)
            Return XDocument.Load(dosya).Root.Elements("kullanici").Select(Function(e) New Kullanici With {
                .Vkn = CStr(e.Attribute("vkn")), .Unvan = CStr(e.Attribute("unvan")), .Etiket = CStr(e.Attribute("etiket")), .Tip = CStr(e.Attribute("tip")),
                .KayitTar = CDate(e.Attribute("kayit")), .EtiketTar = CDate(e.Attribute("etiketTar")),
                .Aktif = CStr(e.Attribute("aktif")) = "1", .Fatura = CStr(e.Attribute("fatura")) = "1", .Irsaliye = CStr(e.Attribute("irsaliye")) = "1"}).ToList
        End Function

        ''' <summary>Remaining credit, kontor.txt.</summary>
        Public Function Kontor() As Integer
            Return CInt(File.ReadAllText(Path.Combine(Klasor, "kontor.txt")).Trim)
        End Function
#End Region

#Region "Görünüm"
        Private Function Alanlar(b As Belge) As List(Of String())
            Return New List(Of String()) From {
                {New String() {"Belge No", b.No}}, {New String() {"ETTN", b.Ettn}}, {New String() {"Senaryo", b.Profil}},
                {New String() {"Tarih", b.Tarih.ToString("dd.MM.yyyy")}},
                {New String() {"Gönderici", b.GondericiVkn & " " & b.GondericiUnvan}}, {New String() {"Alıcı", b.AliciVkn & " " & b.AliciUnvan}},
                {New String() {"Alıcı Adresi", b.AliciAdres}}, {New String() {"Mal Toplamı", b.MalToplam.ToString("N2")}},
                {New String() {"KDV", b.KdvToplam.ToString("N2")}}, {New String() {"Genel Toplam", b.GenelToplam.ToString("N2") & " " & b.ParaBirimi}}}
        End Function

        Private Function SatirYazi(s As Satir) As String()
            Return {s.SaticiKod, s.Ad, s.Miktar.ToString("N2"), s.Birim, s.Fiyat.ToString("N2"), s.KdvOran.ToString("N0"), s.Tutar.ToString("N2")}
        End Function

        ''' <summary>A plain HTML table of the fields and lines.</summary>
        Public Function Html(b As Belge) As String
            Dim h = Function(s As String) Net.WebUtility.HtmlEncode(s)
            Dim sb As New StringBuilder("<html><head><meta charset=""utf-8""><title>" & h(b.No) & "</title></head><body><table border=""1"">")
            For Each a In Alanlar(b)
                sb.Append("<tr><th>" & h(a(0)) & "</th><td>" & h(a(1)) & "</td></tr>")
            Next
            sb.Append("</table><br><table border=""1""><tr><th>Kod</th><th>Ad</th><th>Miktar</th><th>Birim</th><th>Fiyat</th><th>KDV %</th><th>Tutar</th></tr>")
            For Each s In b.Satirlar
                sb.Append("<tr>" & String.Concat(SatirYazi(s).Select(Function(x) "<td>" & h(x) & "</td>")) & "</tr>")
            Next
            Return sb.Append("</table></body></html>").ToString
        End Function

        ''' <summary>A one-page PDF 1.4 with Helvetica text lines.</summary>
        Public Function Pdf(b As Belge) As Byte()
            Dim satirlar = Alanlar(b).Select(Function(a) a(0) & ": " & a(1)).ToList
            satirlar.Add("")
            For Each s In b.Satirlar
                satirlar.Add(String.Join("  ", SatirYazi(s)))
            Next
            Dim icerik As New StringBuilder("BT /F1 10 Tf 40 800 Td 14 TL" & vbLf)
            For Each s In satirlar
                icerik.Append("(" & PdfYazi(s) & ") Tj T*" & vbLf)
            Next
            icerik.Append("ET")
            Dim nesneler = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>",
                "<< /Length " & icerik.Length & " >>" & vbLf & "stream" & vbLf & icerik.ToString & vbLf & "endstream"}
            Dim dosya As New StringBuilder("%PDF-1.4" & vbLf)
            Dim yerler As New List(Of Integer)
            For i = 0 To nesneler.Length - 1
                yerler.Add(dosya.Length)
                dosya.Append((i + 1) & " 0 obj" & vbLf & nesneler(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref = dosya.Length
            dosya.Append("xref" & vbLf & "0 " & (nesneler.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each y In yerler
                dosya.Append(y.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            dosya.Append("trailer" & vbLf & "<< /Size " & (nesneler.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return Encoding.ASCII.GetBytes(dosya.ToString)
        End Function

        ' Helvetica's standard encoding has no Turkish letters: they are written as their plain forms.
        Private Function PdfYazi(s As String) As String
            Dim tr = "çÇğĞıİöÖşŞüÜ", duz = "cCgGiIoOsSuU"
            Dim sb As New StringBuilder
            For Each c In If(s, "")
                Dim i = tr.IndexOf(c)
                If i >= 0 Then c = duz(i)
                If c = "("c OrElse c = ")"c OrElse c = "\"c Then sb.Append("\"c)
                sb.Append(If(AscW(c) < 128, c, "?"c))
            Next
            Return sb.ToString
        End Function
#End Region

    End Module

End Namespace
