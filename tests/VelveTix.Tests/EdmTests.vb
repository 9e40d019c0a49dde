Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports Xunit

''' <summary>
''' EDM işleri: fatura ve irsaliye listeleri, yanıt, okundu, kontör, görüntüleyici, kullanıcılar.
''' Örnek posta: gelen 101 yanıt bekler, 102 alındı, 103 arşivde, 104 kabul; giden 301 e-Arşiv,
''' 302 yanıt bekler, 303 alındı; irsaliyeler 201, 202 gelen, 401 giden.
''' </summary>
Public Class EdmTests
    ''' <summary>
    ''' Each ETTN ends in the three-digit sample number from the summary, because Sonlar keeps only
    ''' the last three characters when it builds the expected strings.
    ''' </summary>
    Private Const E101 = "a1b2c3d4-0001-4a00-8000-000000000101"
    Private Const E102 = "a1b2c3d4-0002-4a00-8000-000000000102"
    Private Const E103 = "a1b2c3d4-0003-4a00-8000-000000000103"
    Private Const E104 = "a1b2c3d4-0004-4a00-8000-000000000104"
    Private Const E201 = "b1b2c3d4-0001-4b00-8000-000000000201"

#Region " Yardımcılar "
    ''' <summary>
    ''' Sets the shared integrator type to Edm before the form is constructed. Tests that build
    ''' other forms directly, such as the viewer, irsaliye and user lists, set it themselves.
    ''' </summary>
    Private Shared Function Fatura(y As Yon) As FrmListFatura
        ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm
        Dim f As New FrmListFatura(y)
        f.Show()
        Return f
    End Function

    ''' <summary>Listeler ve ETTN'lerin son üç hanesini sırayla verir ("101,104").</summary>
    Private Shared Function Listele(f As FrmListFatura) As String
        ' Yap returns the texts of the windows it answered, so an empty result means listing
        ' opened no message box.
        Assert.Empty(Yap(Sub() f.btnListele.PerformClick()))
        Return Sonlar(f.GridViewFaturaListesi, "FATFISETTN")
    End Function

    Private Shared Function Sonlar(g As GridView, alan As String) As String
        ' Keeps the last three characters of the field in every data row, sorts them and joins
        ' them with commas. For example, rows ending 0104 and 0101 give "101,104", and an empty
        ' grid gives "".
        Return String.Join(",", Enumerable.Range(0, g.DataRowCount).Select(Function(i) Right(CStr(g.GetRowCellValue(i, alan)), 3)).OrderBy(Function(x) x))
    End Function

    ''' <summary>ETTN'in satırına odaklanıp yalnız onu seçer.</summary>
    Private Shared Sub Sec(g As GridView, alan As String, ettn As String)
        ' First throws when no listed row has the ETTN, so Listele must have filled the grid
        ' beforehand.
        Dim r = Enumerable.Range(0, g.DataRowCount).First(Function(i) CStr(g.GetRowCellValue(i, alan)) = ettn)
        g.FocusedRowHandle = r
        g.SelectRow(r)
        ' Confirms the selection holds just this row, so the button pressed next acts on one
        ' document.
        Assert.Equal({r}, g.GetSelectedRows())
    End Sub

    ''' <summary>Açılan görüntüleyicinin önizlemesindeki sayfa sayısını alıp kapatır.</summary>
    Private Shared Function Sayfa(sonuc As List(Of Integer)) As Func(Of Form, Boolean)
        ' Windows other than the viewer return False, so Yap does not advance and offers this
        ' answer again on its next tick. The viewer's PictureBox count is recorded as its page
        ' count, then the viewer is closed.
        Return Function(f)
                   If Not TypeOf f Is FrmEGoruntuleyici Then Return False
                   sonuc.Add(Tum(f).OfType(Of PictureBox).Count)
                   f.Close()
                   Return True
               End Function
    End Function
#End Region

#Region " Fatura Listesi "
    <Fact>
    Public Sub FaturaDurumlariRadyoSirasinaVeYoneGore()
        UI(Sub()
               ' One expected string per radio index: Gelen has nine choices and Giden eight. For
               ' example, Gelen index 1 lists only 101, the document that is waiting for an
               ' answer.
               Dim beklenen As New Dictionary(Of Yon, String()) From {
                   {Yon.Gelen, {"102,103", "101", "104", "", "", "", "", "", "101,102,103,104"}},
                   {Yon.Giden, {"", "301,302,303", "302", "301,303", "", "", "", "301,302,303"}}}
               For Each y In beklenen.Keys
                   Dim f = Fatura(y)
                   ' The form opens on the last choice. For Gelen that is index 8, which lists all
                   ' four documents.
                   Assert.Equal(beklenen(y).Length - 1, f.UserFiltre1.radioDurum.SelectedIndex)
                   For i = 0 To beklenen(y).Length - 1
                       f.UserFiltre1.radioDurum.SelectedIndex = i
                       ' Both sides carry the direction and index, so a failing case names itself
                       ' in the assertion message.
                       Assert.Equal($"{y} {i}: {beklenen(y)(i)}", $"{y} {i}: {Listele(f)}")
                   Next
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub FaturaSuzgecleriTarihVknUnvanNumara()
        UI(Sub()
               ' Fields are direction, start date, end date, VKN, title, document number and
               ' expected result. CObj makes the date elements Object, so Nothing clears the
               ' editor instead of becoming the minimum date.
               Dim denemeler = {
                   (Yon.Gelen, CObj(#12/5/2026#), CObj(#12/8/2026#), "", "", "", "102,103"),
                   (Yon.Gelen, Nothing, Nothing, "1111111111", "", "", "101,104"),
                   (Yon.Gelen, Nothing, Nothing, "", "kablo", "", "102"),
                   (Yon.Gelen, Nothing, Nothing, "1111111111", "kablo", "", ""),
                   (Yon.Gelen, Nothing, Nothing, "", "", "DMR2026000000115", "104"),
                   (Yon.Giden, Nothing, Nothing, "4444444444", "", "", "302"),
                   (Yon.Giden, Nothing, Nothing, "", "anadolu", "", "303")}
               For Each d In denemeler
                   ' A new form for every case keeps filter values from one case out of the next.
                   Dim f = Fatura(d.Item1)
                   f.UserFiltre1.txtBasTar.EditValue = d.Item2
                   f.UserFiltre1.txtBitTar.EditValue = d.Item3
                   f.UserFiltre1.txtTc.Text = d.Item4
                   f.UserFiltre1.txtUnvan.Text = d.Item5
                   f.UserFiltre1.txtEvrakNo.Text = d.Item6
                   Assert.Equal($"{d}: {d.Item7}", $"{d}: {Listele(f)}")
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub TemizleSuzgecleriTumuneDondurur_DisaVerVeTemizleEkrandakiIzgarada()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               f.UserFiltre1.txtBasTar.EditValue = #12/9/2026#
               f.UserFiltre1.txtTc.Text = "2222222222"
               f.UserFiltre1.txtUnvan.Text = "kablo"
               f.UserFiltre1.txtEvrakNo.Text = "KBL"
               ' Every filter is set at once, so the list comes out empty before Temizle runs.
               f.UserFiltre1.radioDurum.SelectedIndex = 2
               Assert.Equal("", Listele(f))
               f.btnTemizle.PerformClick()
               Assert.Null(f.UserFiltre1.txtBasTar.EditValue)
               Assert.Equal("", f.UserFiltre1.txtTc.Text & f.UserFiltre1.txtUnvan.Text & f.UserFiltre1.txtEvrakNo.Text)
               ' After Temizle the status choice is back on index 8, the same default asserted
               ' when a Gelen list opens.
               Assert.Equal(8, f.UserFiltre1.radioDurum.SelectedIndex)
               Assert.Equal("101,102,103,104", Listele(f))
               ' EDM ızgarası Uyumsoft ızgarasının yerinde görünür; Dışa Ver ve Temizle onun üzerinde.
               Assert.Same(f.GridControl2, Ekranda(f))
               DisaVer(f.btnDisaVer, f.GridViewFaturaListesi, "FATFISETTN")
               ' With rows listed, Temizle also empties the grid.
               f.btnTemizle.PerformClick()
               Assert.Equal(0, f.GridViewFaturaListesi.DataRowCount)
           End Sub)
    End Sub
#End Region

#Region " Yanıt, Okundu, Kontör "
    <Fact>
    Public Sub KabulVeRedAciklamasiylaGider_BeklemeyeneYanitHataVerir()
        ' UI runs once per case, and each call copies a fresh sample mailbox, so 101 waits for an
        ' answer again in the second case. Fields are the button, the note, the expected status
        ' and the radio index where that status is listed.
        For Each c In {("btnOnayla", "Uygundur", "Kabul", 2), ("btnReddet", "Eksik teslim", "Red", 3)}
            UI(Sub()
                   Dim f = Fatura(Yon.Gelen)
                   Dim dugme = If(c.Item1 = "btnOnayla", f.btnOnayla, f.btnReddet)
                   Listele(f)
                   Sec(f.GridViewFaturaListesi, "FATFISETTN", E101)
                   ' Yaz types the note into the prompt and presses OK, then Tamam closes the
                   ' result message, which is the last text seen.
                   Assert.Equal("Yanıt Başarıyla Gönderildi ...", Yap(Sub() dugme.PerformClick(), Yaz(c.Item2), Tamam).Last)
                   Dim b = Entegrator.Posta.Bul(E101)
                   Assert.Equal((c.Item3, c.Item2), (b.Durum, b.YanitNot))
                   ' Listede yeni durumunun konumunda, açıklamasıyla görünür.
                   f.UserFiltre1.radioDurum.SelectedIndex = c.Item4
                   Assert.Contains("101", Listele(f))
                   Sec(f.GridViewFaturaListesi, "FATFISETTN", E101)
                   Assert.Equal(c.Item2, f.GridViewFaturaListesi.GetFocusedRowCellValue("FATFISUYGYANITACIK"))
                   ' Artık yanıt beklemiyor: ikinci yanıt servisin hatasını gösterir, durum değişmez.
                   Dim m = Yap(Sub() f.btnReddet.PerformClick(), Yaz("tekrar"), Tamam)
                   Assert.Contains("yanıt beklemiyor", m.Last)
                   Assert.Equal(c.Item3, Entegrator.Posta.Bul(E101).Durum)
               End Sub)
        Next
    End Sub

    <Fact>
    Public Sub OkunduVeOkunmadiIsaretlenir()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               Listele(f)
               Sec(f.GridViewFaturaListesi, "FATFISETTN", E102)
               ' The first Tamam confirms the question and the second closes the success message.
               Assert.Equal("İşlem Başarıyla Tamamlandı ...", Yap(Sub() f.btnOkunduOlarakIsaretle.PerformClick(), Tamam, Tamam).Last)
               Assert.True(Entegrator.Posta.Bul(E102).Okundu)
               ' Lists again before selecting E103, so the grid is refreshed after the change to
               ' E102.
               Listele(f)
               Sec(f.GridViewFaturaListesi, "FATFISETTN", E103)
               Yap(Sub() f.btnOkunmadiOlarakIsaretle.PerformClick(), Tamam, Tamam)
               Assert.False(Entegrator.Posta.Bul(E103).Okundu)
               ' Soruya vazgeçilirse işaret değişmez.
               Sec(f.GridViewFaturaListesi, "FATFISETTN", E102)
               ' Cancelling the question leads to the selection prompt instead of a success
               ' message, and the flag keeps its earlier value.
               Assert.Equal("Lütfen İşlem Yapmak İçin Seçim Yapınız ...", Yap(Sub() f.btnOkunmadiOlarakIsaretle.PerformClick(), Iptal, Tamam).Last)
               Assert.True(Entegrator.Posta.Bul(E102).Okundu)
               Listele(f)
               Sec(f.GridViewFaturaListesi, "FATFISETTN", E102)
               ' After another listing, the grid's read-flag column shows the flag that was
               ' stored.
               Assert.Equal(True, f.GridViewFaturaListesi.GetFocusedRowCellValue("FATFISOKUNDUFLAG"))
           End Sub)
    End Sub

    <Fact>
    Public Sub KalanKontorServistenGelir()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               ' Only one message box is expected, so the button asks no confirmation before
               ' showing the balance.
               Assert.Equal({"Kalan Kontor Miktarınız : 1250"}, Yap(Sub() f.btnKalanKontorMiktari.PerformClick()))
               ' The balance comes from kontor.txt in this test's mailbox copy. Writing 37 there
               ' changes the next answer, which shows it is read again on each click.
               IO.File.WriteAllText(IO.Path.Combine(Posta, "kontor.txt"), "37")
               Assert.Equal({"Kalan Kontor Miktarınız : 37"}, Yap(Sub() f.btnKalanKontorMiktari.PerformClick()))
           End Sub)
    End Sub
#End Region

#Region " Görüntüleyici "
    <Fact>
    Public Sub FaturaListedenGoruntulenirPdfSayfasiGorunur()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               Listele(f)
               Dim sayfalar As New List(Of Integer)
               ' Selection and click run inside Yap, so Sayfa can answer the viewer that the click
               ' opens.
               Yap(Sub()
                       Sec(f.GridViewFaturaListesi, "FATFISETTN", E104)
                       f.secGoruntule.RaiseButtonClick(New ButtonPressedEventArgs(f.secGoruntule.Buttons(0)))
                   End Sub, Sayfa(sayfalar))
               ' Exactly one viewer must have opened, and it must show at least one page.
               Assert.Single(sayfalar)
               Assert.True(sayfalar(0) >= 1)
           End Sub)
    End Sub

    <Fact>
    Public Sub GoruntuleyiciPdfHtmlXmlVeTumunuKaydeder()
        UI(Sub()
               ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm
               ' The XML marker depends on the document type: an e-Fatura must hold an Invoice
               ' element, an e-İrsaliye a DespatchAdvice.
               For Each b In {(FrmEGoruntuleyici.BelgeType.EFatura, E104, "<Invoice"), (FrmEGoruntuleyici.BelgeType.EIrsaliye, E201, "<DespatchAdvice")}
                   Dim v As New FrmEGoruntuleyici(FrmEGoruntuleyici.EntegratorType.Edm, b.Item1, b.Item2, Yon.Gelen)
                   v.Show()
                   Dim kok = IO.Path.Combine(Posta, b.Item1.ToString)
                   Dim icerik = {("pdf", "%PDF"), ("html", "<html"), ("xml", b.Item3)}
                   For Each d In {(v.btnPdfKaydet, 0), (v.btnHtmlKaydet, 1), (v.btnXmlKaydet, 2)}
                       ' For example, EFatura with the PDF button gives "EFatura-tek.pdf" in the
                       ' mailbox folder.
                       Dim yol = kok & "-tek." & icerik(d.Item2).Item1
                       ' Dosya fills the save dialog. Iptal then declines the offer to open the
                       ' file, and that question is the last text seen.
                       Assert.Equal(icerik(d.Item2).Item1 & " Açılsın Mı ...", Yap(Sub() d.Item1.PerformClick(), Dosya(yol), Iptal).Last)
                       Assert.Contains(icerik(d.Item2).Item2, IO.File.ReadAllText(yol))
                   Next
                   ' Tümünü Kaydet gets a path without an extension and writes one file per
                   ' extension beside it, checked below.
                   Yap(Sub() v.btnTumunuKaydet.PerformClick(), Dosya(kok))
                   For Each i In icerik
                       Assert.Contains(i.Item2, IO.File.ReadAllText(kok & "." & i.Item1))
                   Next
                   ' The PDF must also start with the PDF signature, not just contain it.
                   Assert.StartsWith("%PDF", IO.File.ReadAllText(kok & ".pdf"))
               Next
           End Sub)
    End Sub
#End Region

#Region " İrsaliye Listesi ve Kullanıcılar "
    <Fact>
    Public Sub IrsaliyeListesiDurumlarlaVeGoruntuleme()
        UI(Sub()
               ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm
               Dim beklenen As New Dictionary(Of Yon, String()) From {
                   {Yon.Gelen, {"201,202", "", "", "", "", "201,202"}},
                   {Yon.Giden, {"", "", "401", "", "", "", "401", "401"}}}
               For Each y In beklenen.Keys
                   Dim f As New FrmListIrsaliye(y)
                   f.Show()
                   Dim r = f.UserFiltre1.radioDurum
                   ' The default choice is the last one and is described as "Tümü".
                   Assert.Equal(("Tümü", r.Properties.Items.Count - 1), (r.Properties.Items(r.SelectedIndex).Description, r.SelectedIndex))
                   For i = 0 To beklenen(y).Length - 1
                       r.SelectedIndex = i
                       Assert.Empty(Yap(Sub() f.btnListele.PerformClick()))
                       Assert.Equal($"{y} {i}: {beklenen(y)(i)}", $"{y} {i}: {Sonlar(f.GridViewIrsaliyeListesi, "IRSFISETTN")}")
                   Next
               Next
               Dim g As New FrmListIrsaliye(Yon.Gelen)
               g.Show()
               ' The document number filter "KBL" leaves only 202 among incoming despatch advices.
               g.UserFiltre1.txtEvrakNo.Text = "KBL"
               g.btnListele.PerformClick()
               Assert.Equal("202", Sonlar(g.GridViewIrsaliyeListesi, "IRSFISETTN"))
               Assert.Same(g.GridControl2, Ekranda(g))
               DisaVer(g.btnDisaVer, g.GridViewIrsaliyeListesi, "IRSFISETTN")
               Dim sayfalar As New List(Of Integer)
               Yap(Sub()
                       ' Focuses row 0, the only row left after filtering, before opening the
                       ' viewer.
                       g.GridViewIrsaliyeListesi.FocusedRowHandle = 0
                       g.secGoruntule.RaiseButtonClick(New ButtonPressedEventArgs(g.secGoruntule.Buttons(0)))
                   End Sub, Sayfa(sayfalar))
               Assert.Single(sayfalar)
               Assert.True(sayfalar(0) >= 1)
               g.btnTemizle.PerformClick()
               Assert.Equal(0, g.GridViewIrsaliyeListesi.DataRowCount)
           End Sub)
    End Sub

    <Fact>
    Public Sub KullaniciListeleriVknIleVeTumu()
        UI(Sub()
               ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm
               ' Fields are list type, VKN filter and expected row count. 3333333333 is an
               ' e-Fatura user but not an e-İrsaliye user, so its two cases expect 1 and 0.
               For Each d In {(FisTipi.Fatura, "", 5), (FisTipi.Fatura, "3333333333", 1), (FisTipi.Irsaliye, "", 4), (FisTipi.Irsaliye, "3333333333", 0), (FisTipi.Irsaliye, "4444444444", 1)}
                   Dim f As New FrmListKullanici(d.Item1)
                   f.Show()
                   f.txtKulTcVkn.Text = d.Item2
                   f.btnListele.PerformClick()
                   ' Comparing whole tuples as text makes a failure show the case together with
                   ' the actual count.
                   Assert.Equal($"{d}", $"{(d.Item1, d.Item2, f.GridViewKulList.DataRowCount)}")
                   ' When a filter leaves one row, that row must carry the filtered VKN.
                   If d.Item2 <> "" AndAlso d.Item3 = 1 Then Assert.Equal(d.Item2, f.GridViewKulList.GetRowCellValue(0, "KULVKN"))
               Next
               Dim k As New FrmListKullanici(FisTipi.Fatura)
               k.Show()
               k.btnListele.PerformClick()
               Assert.Same(k.GridControl1, Ekranda(k))
               ' Kayıt ve etiket tarihleri sütunlarına bağlanır.
               For Each alan In {"KULEIRSKAYITTAR", "KULETIKETOLUSTURMATAR"}
                   Assert.NotNull(k.GridViewKulList.Columns(alan))
               Next
               ' The first row's registration date must match the sample data, showing the column
               ' is bound and not just present.
               Assert.Equal(#3/1/2019#, k.GridViewKulList.GetRowCellValue(0, "KULEIRSKAYITTAR"))
           End Sub)
    End Sub
#End Region
End Class
