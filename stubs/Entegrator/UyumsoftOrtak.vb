' Stand-in for the Uyumsoft e-invoice / e-despatch web services: what their two faces
' (UyumsoftFatura.vb, UyumsoftIrsaliye.vb) share over the mailbox store (Posta).
Imports System.Globalization
Imports Entegrator

Namespace ObredexEntegratorUyumsoft
    Friend Module UyumsoftOrtak
        ' Neutral state -> Uyumsoft status code and text
        Private ReadOnly FaturaKod As New Dictionary(Of String, Integer) From {
            {"Kabul", 7}, {"Bekliyor", 8}, {"Red", 9}, {"Alindi", 3}, {"Iptal", 6}, {"Taslak", 1}, {"Hata", 5}}
        Private ReadOnly IrsaliyeKod As New Dictionary(Of String, Integer) From {
            {"Taslak", 100}, {"Alindi", 300}, {"Kabul", 1000}, {"KismiKabul", 1010}, {"Bekliyor", 1100}, {"Red", 1200}, {"Hata", 2000}}
        Private ReadOnly Yazilar As New Dictionary(Of Integer, String) From {
            {1, "Taslak"}, {3, "Alındı"}, {5, "Hata"}, {6, "İptal Edildi"}, {7, "Onaylandı"}, {8, "Onay Bekleniyor"}, {9, "Reddedildi"},
            {100, "Kuyrukta"}, {300, "GİB'e Gönderildi"}, {1000, "Onaylandı"}, {1010, "Kısmi Onaylandı"}, {1100, "Onay Bekliyor"}, {1200, "Reddedildi"}, {2000, "Hata"}}

        Friend Function Kod(b As Belge) As Integer
            Return If(b.Tur = "Invoice", FaturaKod, IrsaliyeKod)(b.Durum)
        End Function

        Friend Function Yazi(kod As Integer) As String
            Return Yazilar(kod)
        End Function

        ''' <summary>The document of this box ("Gelen" inbox, "Giden" outbox) and type; Nothing when none.</summary>
        Friend Function Kutudan(id As String, kutu As String, tur As String) As Belge
            Dim b = Posta.Bul(id)
            Return If(b IsNot Nothing AndAlso b.Yon = kutu AndAlso b.Tur = tur, b, Nothing)
        End Function

        ''' <summary>List query: dates inclusive, counterparty VKN and title, number, status code, archived; Nothing is open.</summary>
        Friend Function Listele(kutu As String, tur As String, bas As Date?, bit As Date?, vkn As String, unvan As String, no As String, durum As Integer?, arsiv As Boolean?) As List(Of Belge)
            Return Posta.Belgeler(kutu, tur).Where(Function(b)
                Dim karsiVkn = If(kutu = "Giden", b.AliciVkn, b.GondericiVkn)
                Dim karsiUnvan = If(kutu = "Giden", b.AliciUnvan, b.GondericiUnvan)
                Return (Not bas.HasValue OrElse b.Tarih >= bas.Value.Date) AndAlso (Not bit.HasValue OrElse b.Tarih <= bit.Value.Date) AndAlso
                    (String.IsNullOrEmpty(vkn) OrElse karsiVkn = vkn) AndAlso
                    (String.IsNullOrEmpty(unvan) OrElse Katla(karsiUnvan).Contains(Katla(unvan))) AndAlso
                    (String.IsNullOrEmpty(no) OrElse b.No.IndexOf(no, StringComparison.OrdinalIgnoreCase) >= 0) AndAlso
                    (Not durum.HasValue OrElse Kod(b) = durum.Value) AndAlso (Not arsiv.HasValue OrElse b.Arsiv = arsiv.Value)
            End Function).ToList
        End Function

        ' Turkish upper case with dotted and dotless I as one letter: "demir", "DEMIR" and "DEMİR" match.
        Private Function Katla(s As String) As String
            Return s.ToUpper(CultureInfo.GetCultureInfo("tr-TR")).Replace("İ"c, "I"c)
        End Function

        ''' <summary>Registered users of one service (e-Fatura or e-İrsaliye), one VKN or all.</summary>
        Friend Function Kullanicilar(vkn As String, irsaliye As Boolean) As List(Of Kullanici)
            Return Posta.Kullanicilar.Where(Function(k) If(irsaliye, k.Irsaliye, k.Fatura) AndAlso (String.IsNullOrEmpty(vkn) OrElse k.Vkn = vkn)).ToList
        End Function
    End Module
End Namespace
