' Stand-in for the EDM e-invoice / e-despatch web services: what their two faces (EdmFatura.vb,
' EdmIrsaliye.vb) share over the mailbox store (Posta).
Imports System.Globalization
Imports Entegrator

Namespace ObredexEntegratorEDM
    Friend Module EdmOrtak
        ' Nötr durumun Türkçe açıklaması (STATUS_DESCRIPTION)
        Private ReadOnly Aciklamalar As New Dictionary(Of String, String) From {
            {"Alindi", "Alındı"}, {"Bekliyor", "Yanıt Bekleniyor"}, {"Kabul", "Kabul Edildi"}, {"Red", "Reddedildi"},
            {"KismiKabul", "Kısmi Kabul Edildi"}, {"Iptal", "İptal Edildi"}, {"Taslak", "Taslak"}, {"Hata", "Hatalı"}}

        Friend Function Aciklama(durum As String) As String
            Dim s As String = Nothing
            Return If(Aciklamalar.TryGetValue(durum, s), s, durum)
        End Function

        ''' <summary>Nötr durumun EDM sözcüğü, yöne göre tablodan.</summary>
        Friend Function Sozcuk(b As Belge, gelen As Dictionary(Of String, String), giden As Dictionary(Of String, String)) As String
            Dim s As String = Nothing
            Return If(If(b.Yon = "Giden", giden, gelen).TryGetValue(b.Durum, s), s, b.Durum)
        End Function

        ''' <summary>
        ''' Arama anahtarı: ETTN verilince yalnız o belge; yoksa yönün belgeleri tarih, numara, karşı
        ''' tarafın VKN'si ve ünvanı (içerir) ile süzülür. Boş/Nothing süzgeç açıktır.
        ''' </summary>
        Friend Function Ara(tur As String, yon As String, bas As Date?, bit As Date?, no As String, vkn As String, unvan As String, ettn As String) As List(Of Belge)
            If Not String.IsNullOrEmpty(ettn) Then
                Dim b = Posta.Bul(ettn)
                Return If(b IsNot Nothing AndAlso b.Tur = tur, New List(Of Belge) From {b}, New List(Of Belge))
            End If
            Dim tr = CultureInfo.GetCultureInfo("tr-TR")
            Return Posta.Belgeler(If(yon = "OUT", "Giden", "Gelen"), tur).Where(Function(b)
                Dim karsiVkn = If(b.Yon = "Giden", b.AliciVkn, b.GondericiVkn)
                Dim karsiUnvan = If(b.Yon = "Giden", b.AliciUnvan, b.GondericiUnvan)
                Return (Not bas.HasValue OrElse b.Tarih >= bas.Value.Date) AndAlso (Not bit.HasValue OrElse b.Tarih <= bit.Value.Date) AndAlso
                    (String.IsNullOrEmpty(no) OrElse b.No.IndexOf(no, StringComparison.OrdinalIgnoreCase) >= 0) AndAlso
                    (String.IsNullOrEmpty(vkn) OrElse karsiVkn = vkn) AndAlso
                    (String.IsNullOrEmpty(unvan) OrElse karsiUnvan.ToUpper(tr).Contains(unvan.ToUpper(tr)))
            End Function).ToList
        End Function

        ''' <summary>Belgenin kökündeki bir alanı (InvoiceTypeCode, DespatchAdviceTypeCode).</summary>
        Friend Function Alan(b As Belge, ad As String) As String
            Dim e = XDocument.Load(New IO.MemoryStream(b.Xml)).Root.Elements.FirstOrDefault(Function(x) x.Name.LocalName = ad)
            Return If(e Is Nothing, "", e.Value.Trim)
        End Function

        ''' <summary>İstenen içerik: "PDF", "HTML" (UTF-8) ya da saklanan XML dosyası.</summary>
        Friend Function Icerik(b As Belge, tip As String) As Byte()
            Select Case tip
                Case "PDF" : Return Posta.Pdf(b)
                Case "HTML" : Return Text.Encoding.UTF8.GetBytes(Posta.Html(b))
                Case Else : Return b.Xml
            End Select
        End Function

        ''' <summary>Yanıtlanacak belge: gelen ve yanıt bekleyen olmalı, yoksa servis hata verir.</summary>
        Friend Function Yanitlanacak(ettn As String, tur As String) As Belge
            Dim b = Posta.Bul(ettn)
            If b Is Nothing OrElse b.Tur <> tur Then Throw New Exception("Belge bulunamadı : " & ettn)
            If b.Yon <> "Gelen" OrElse b.Durum <> "Bekliyor" Then Throw New Exception("Belge yanıt beklemiyor : " & b.No & " (" & Aciklama(b.Durum) & ")")
            Return b
        End Function

        ''' <summary>Kayıtlı kullanıcılar: belge türüne kayıtlı olanlar, VKN verilince yalnız o VKN.</summary>
        Friend Function Kayitlilar(vkn As String, irsaliye As Boolean) As List(Of Kullanici)
            Return Posta.Kullanicilar().Where(Function(k) If(irsaliye, k.Irsaliye, k.Fatura) AndAlso (String.IsNullOrEmpty(vkn) OrElse k.Vkn = vkn)).ToList
        End Function
    End Module
End Namespace
