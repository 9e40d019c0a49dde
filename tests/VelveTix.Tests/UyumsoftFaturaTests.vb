Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports Xunit

''' <summary>
''' Uyumsoft fatura işleri FrmListFatura üzerinden (GridViewFatList). Örnek posta: gelen 101 onay
''' bekler (8), 102 alındı, 103 alındı ve arşivde, 104 onaylı (7); giden 301 e-Arşiv, 302 onay
''' bekler, 303 alındı.
''' </summary>
Public Class UyumsoftFaturaTests
    ''' <summary>
    ''' The full ETTNs are matched exactly against FATFISACIKLAMA1, while Listele and Sonlar keep
    ''' only the last three characters, so the suffixes 101 to 303 serve as the short ids in
    ''' expected strings; G constants are used with Yon.Gelen forms and C constants with Yon.Giden
    ''' forms.
    ''' </summary>
    Private Const G101 = "a1b2c3d4-0001-4a00-8000-000000000101"
    Private Const G102 = "a1b2c3d4-0002-4a00-8000-000000000102"
    Private Const G103 = "a1b2c3d4-0003-4a00-8000-000000000103"
    Private Const C301 = "c1b2c3d4-0001-4c00-8000-000000000301"
    Private Const C302 = "c1b2c3d4-0002-4c00-8000-000000000302"
    Private Const C303 = "c1b2c3d4-0003-4c00-8000-000000000303"

#Region " Yardımcılar "
    Private Shared Function Fatura(y As Yon) As FrmListFatura
        ' Each call builds a new form for one direction and shows it before any button is clicked,
        ' so separate forms in one test keep separate filters and grids.
        Dim f As New FrmListFatura(y)
        f.Show()
        Return f
    End Function

    ''' <summary>Listeler ve ETTN'lerin son üç hanesini sırayla verir ("101,104").</summary>
    Private Shared Function Listele(f As FrmListFatura) As String
        ' Listing must produce nothing in the sequence Yap returns, so a filter combination that
        ' raises a dialog fails here instead of passing as an empty list.
        Assert.Empty(Yap(Sub() f.btnListele.PerformClick()))
        Return Sonlar(f.GridViewFatList)
    End Function

    Private Shared Function Sonlar(g As GridView) As String
        ' Takes the last three characters of each row's FATFISACIKLAMA1, sorts them as strings and
        ' joins them with commas, so rows ending 0104 and 0101 give "101,104" whatever the grid
        ' order, and an empty grid gives "".
        Return String.Join(",", Enumerable.Range(0, g.DataRowCount).Select(Function(i) Right(CStr(g.GetRowCellValue(i, "FATFISACIKLAMA1")), 3)).OrderBy(Function(x) x))
    End Function

    Private Shared Function Satir(f As FrmListFatura, ettn As String) As Integer
        ' First throws when no row carries the ETTN, so a missing invoice fails the test at once;
        ' the returned data row index is then used directly as a row handle.
        Return Enumerable.Range(0, f.GridViewFatList.DataRowCount).First(Function(i) CStr(f.GridViewFatList.GetRowCellValue(i, "FATFISACIKLAMA1")) = ettn)
    End Function

    ''' <summary>ETTN'lerin satırlarını seçer, ilkine odaklanır.</summary>
    Private Shared Sub Sec(f As FrmListFatura, ParamArray ettnler() As String)
        ' All row indices are resolved before focus changes, so every lookup sees the same grid.
        Dim r = ettnler.Select(Function(e) Satir(f, e)).ToArray
        ' The first ETTN gets focus; tests that check focus afterwards depend on this starting
        ' point.
        f.GridViewFatList.FocusedRowHandle = r(0)
        For Each x In r
            f.GridViewFatList.SelectRow(x)
        Next
        ' Checks that exactly the requested rows are selected, with nothing left from earlier
        ' focus or selection; a repeated ETTN would make the expected list longer than the
        ' selection and fail.
        Assert.Equal(r.OrderBy(Function(x) x), f.GridViewFatList.GetSelectedRows())
    End Sub

    Private Shared Function Durum(ettn As String) As String
        ' Reads the state from the mailbox through Entegrator.Posta.Bul rather than from the grid,
        ' so assertions see what the form actually sent.
        Return Entegrator.Posta.Bul(ettn).Durum
    End Function
#End Region

#Region " Liste "
    <Fact>
    Public Sub DurumVeArsivKutusuYoneGoreListeler()
        UI(Sub()
               ' Tümü yalnız arşivde olmayanları, arşiv kutusu yalnız arşivdekileri getirir.
               Dim beklenen As New Dictionary(Of Yon, String()) From {
                   {Yon.Gelen, {"104", "101", "", "101,102,104", "103"}},
                   {Yon.Giden, {"", "302", "", "301,302,303", ""}}}
               ' Index 0 to 3 of each expected array pairs with radio values 7, 8, 9 and 9999 with
               ' the archive box off; index 4 is 9999 with the archive box on, e.g. Gelen index 0
               ' gives "104" and index 4 gives "103".
               For Each y In beklenen.Keys
                   Dim f = Fatura(y)
                   ' A new form must open with 9999 already chosen in radioDurum.
                   Assert.Equal(9999, f.UserFiltre1.radioDurum.EditValue)
                   Dim degerler = {7, 8, 9, 9999}
                   For i = 0 To 4
                       f.UserFiltre1.chkArsiv.Checked = (i = 4)
                       ' Math.Min clamps index 4 to the last radio value, so the archive pass
                       ' reuses 9999.
                       f.UserFiltre1.radioDurum.EditValue = degerler(Math.Min(i, 3))
                       ' Putting direction and index on both sides makes a failed comparison name
                       ' the case that broke.
                       Assert.Equal($"{y} {i}: {beklenen(y)(i)}", $"{y} {i}: {Listele(f)}")
                       ' Arşivle / Arşivden Çıkar listelenen kutuya göre görünür.
                       Assert.Equal(i = 4, f.btnArsivdenCikar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always)
                       Assert.Equal(i <> 4, f.btnArsivle.Visibility = DevExpress.XtraBars.BarItemVisibility.Always)
                   Next
               Next
               ' Karşı taraf yöne göre: gelende gönderici, gidende alıcı; e-Arşiv işaretlenir.
               Dim g = Fatura(Yon.Giden)
               ' The returned suffixes are not needed here; listing only fills the grid for the
               ' cell checks.
               Listele(g)
               Dim v = g.GridViewFatList
               Dim r = Satir(g, C301)
               ' One tuple checks seven cells of 301 together: number, counterparty VKN and title,
               ' the "E-Arşiv" marker in FATFISOZKOD3, date, a KDV base of 360 and zero discount.
               Assert.Equal(("VLX2026000000012", "11111111110", "AHMET YILMAZ", "E-Arşiv", #12/4/2026#, 360D, 0D),
                            (v.GetRowCellValue(r, "FATFISEVRAKNO1"), v.GetRowCellValue(r, "FATFISVERHESNO"), v.GetRowCellValue(r, "FATFISCARUNVAN"), v.GetRowCellValue(r, "FATFISOZKOD3"), v.GetRowCellValue(r, "FATFISTAR"),
                             v.GetRowCellValue(r, "FATFISKDVMATRAHI"), v.GetRowCellValue(r, "FATFISGENINDTOP")))
               ' 302 is not e-Arşiv, so the same column must not carry the marker.
               Assert.NotEqual("E-Arşiv", v.GetRowCellValue(Satir(g, C302), "FATFISOZKOD3"))
               Dim a = Fatura(Yon.Gelen)
               ' Radio 7 leaves only 104 in the incoming list (see index 0 above), which is why
               ' row 0 can be read directly.
               a.UserFiltre1.radioDurum.EditValue = 7
               Listele(a)
               ' 104: KDV matrahı 735,00 (belgenin KDV alt toplamı), iskonto 15,00.
               Assert.Equal(("1111111111", "Onaylandı", "Fatura kabul edildi.", 735D, 15D),
                            (a.GridViewFatList.GetRowCellValue(0, "FATFISVERHESNO"), a.GridViewFatList.GetRowCellValue(0, "FATFISONAYKOD"), a.GridViewFatList.GetRowCellValue(0, "FATFISONAYNOT"),
                             a.GridViewFatList.GetRowCellValue(0, "FATFISKDVMATRAHI"), a.GridViewFatList.GetRowCellValue(0, "FATFISGENINDTOP")))
           End Sub)
    End Sub

    <Fact>
    Public Sub SuzgeclerTarihVknUnvanNumara()
        UI(Sub()
               ' Each tuple is direction, start, end, VKN or TC, title, document number and
               ' expected suffixes; Nothing leaves a date bound open, and some bounds carry a time
               ' of day so the filter is checked inside a single day.
               Dim denemeler = {
                   (Yon.Gelen, CObj(#12/2/2026#), CObj(#12/5/2026#), "", "", "", "101,102"),
                   (Yon.Gelen, CObj(#12/5/2026 3:00:00 PM#), Nothing, "", "", "", "102,104"),
                   (Yon.Gelen, Nothing, CObj(#12/5/2026 9:00:00 AM#), "", "", "", "101,102"),
                   (Yon.Gelen, Nothing, Nothing, "1111111111", "", "", "101,104"),
                   (Yon.Gelen, Nothing, Nothing, "1234567890", "", "", ""),
                   (Yon.Gelen, Nothing, Nothing, "", "demir", "", "101,104"),
                   (Yon.Gelen, Nothing, Nothing, "1111111111", "kablo", "", ""),
                   (Yon.Gelen, Nothing, Nothing, "", "", "DMR2026000000115", "104"),
                   (Yon.Giden, Nothing, Nothing, "3333333333", "", "", "303"),
                   (Yon.Giden, Nothing, Nothing, "", "yıldız", "", "302"),
                   (Yon.Giden, CObj(#12/5/2026#), Nothing, "", "", "VLX", "302,303")}
               For Each d In denemeler
                   Dim f = Fatura(d.Item1)
                   ' Assigning Nothing clears the date editor, which is how an open bound is
                   ' expressed.
                   f.UserFiltre1.txtBasTar.EditValue = d.Item2
                   f.UserFiltre1.txtBitTar.EditValue = d.Item3
                   f.UserFiltre1.txtTc.Text = d.Item4
                   f.UserFiltre1.txtUnvan.Text = d.Item5
                   f.UserFiltre1.txtEvrakNo.Text = d.Item6
                   ' The whole tuple is part of both strings, so a failure shows every filter
                   ' value of that case.
                   Assert.Equal($"{d}: {d.Item7}", $"{d}: {Listele(f)}")
                   ' Each case disposes its form so the eleven cases do not leave forms open.
                   f.Dispose()
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub TemizleSuzgecleriVeListeyiSifirlar()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               With f.UserFiltre1
                   .txtBasTar.EditValue = #12/9/2026#
                   .txtBitTar.EditValue = #12/9/2026#
                   .txtTc.Text = "2222222222"
                   .txtUnvan.Text = "kablo"
                   .txtEvrakNo.Text = "KBL"
                   .chkArsiv.Checked = True
                   .radioDurum.EditValue = 7
               End With
               ' With every filter set, including the archive box and radio 7, nothing matches.
               Assert.Equal("", Listele(f))
               f.UserFiltre1.txtBasTar.EditValue = Nothing
               f.UserFiltre1.txtBitTar.EditValue = Nothing
               f.UserFiltre1.chkArsiv.Checked = False
               f.UserFiltre1.radioDurum.EditValue = 9999
               ' Only the dates, archive box and radio are reset here; the VKN, "kablo" and "KBL"
               ' texts still apply and leave 102 alone.
               Assert.Equal("102", Listele(f))
               ' Temizle resets all filters and empties the grid without listing again, which the
               ' next assertion checks through DataRowCount 0.
               f.btnTemizle.PerformClick()
               With f.UserFiltre1
                   ' The three text boxes are concatenated so one tuple slot proves all of them
                   ' are empty.
                   Assert.Equal((Nothing, Nothing, "", False, 9999, 0), (.txtBasTar.EditValue, .txtBitTar.EditValue, .txtTc.Text & .txtUnvan.Text & .txtEvrakNo.Text, .chkArsiv.Checked, .radioDurum.EditValue, f.GridViewFatList.DataRowCount))
               End With
               ' The default list leaves out 103 because it is archived.
               Assert.Equal("101,102,104", Listele(f))
           End Sub)
    End Sub
#End Region

#Region " Yanıt, e-Arşiv İptal, Satır Menüsü "
    <Fact>
    Public Sub OnayVeRedAciklamayla_BosAciklamaVeIkinciYanitReddedilir()
        ' (düğme, açıklama, yeni durum, radyo, mesaj, ikinci yanıt düğmesi)
        For Each c In {("Red", "Eksik teslim", "Red", 9, "1 Adet Fatura Reddedildi ...", "Onay"), ("Onay", "", "Kabul", 7, "1 Adet Fatura Onaylandı ...", "Red")}
            ' Each case runs in its own UI block with new forms, so the second case does not see
            ' the first case's form.
            UI(Sub()
                   Dim f = Fatura(Yon.Gelen)
                   ' Picks the button by name so the later second reply can use the opposite
                   ' button.
                   Dim dugme = Function(ad As String) If(ad = "Onay", f.btnOnayla, f.btnReddet)
                   Listele(f)
                   Sec(f, G101)
                   ' Only the Red case tests an empty note; the Onay case is sent with an empty
                   ' note and expects an empty YanitNot.
                   If c.Item1 = "Red" Then
                       ' Boş açıklama ya da vazgeçilen pencere hiçbir şeyi değiştirmez.
                       Assert.Equal({"Açıklama"}, Yap(Sub() f.btnReddet.PerformClick(), Yaz("")))
                       Assert.Equal({"Açıklama"}, Yap(Sub() f.btnReddet.PerformClick(), Iptal))
                       Assert.Equal("Bekliyor", Durum(G101))
                   End If
                   ' Red must answer the note prompt and then confirm; Onay only confirms.
                   Dim cevaplar = If(c.Item1 = "Red", {Yaz(c.Item2), Tamam}, {Tamam})
                   ' The last item is the result message, after any prompts.
                   Assert.Equal(c.Item5, Yap(Sub() dugme(c.Item1).PerformClick(), cevaplar).Last)
                   Dim b = Entegrator.Posta.Bul(G101)
                   Assert.Equal((c.Item3, c.Item2), (b.Durum, b.YanitNot))
                   ' Yeni durumunun radyosunda, açıklamasıyla listelenir.
                   f.UserFiltre1.radioDurum.EditValue = c.Item4
                   Assert.Contains("101", Listele(f))
                   Assert.Equal(c.Item2, f.GridViewFatList.GetRowCellValue(Satir(f, G101), "FATFISONAYNOT"))
                   ' İkinci yanıt servisin reddini fatura numarasıyla gösterir, durum değişmez.
                   Sec(f, G101)
                   ' The second reply also answers a note prompt and a confirmation in case they
                   ' are asked; only the final message is checked.
                   Dim m = Yap(Sub() dugme(c.Item6).PerformClick(), Yaz("tekrar"), Tamam)
                   Assert.StartsWith("Fatura yanıtlanamaz", m.Last)
                   Assert.EndsWith("Fatura No : DMR2026000000101", m.Last)
                   ' The refused second reply must leave the first outcome in place.
                   Assert.Equal(c.Item3, Durum(G101))
               End Sub)
        Next
    End Sub

    <Fact>
    Public Sub EArsivIptalYalnizEArsivde()
        UI(Sub()
               Dim f = Fatura(Yon.Giden)
               Listele(f)
               ' Seçimde e-Arşiv olmayan varsa hiçbiri iptal edilmez, o satıra odaklanılır.
               Sec(f, C301, C302)
               ' No confirmation is asked when the selection mixes kinds; the only result is the
               ' e-Arşiv warning.
               Assert.Equal({"Sadece E-Arşiv Faturalar İptal Edilebilir ..."}, Yap(Sub() f.btnEArsivIptal.PerformClick()))
               ' Focus moves to the offending row C302, and neither invoice changes state.
               Assert.Equal((Satir(f, C302), "Alindi", "Bekliyor"), (f.GridViewFatList.FocusedRowHandle, Durum(C301), Durum(C302)))
               Sec(f, C301)
               ' With only the e-Arşiv row selected, one confirmation cancels it.
               Assert.Equal({"1 Adet Fatura İptal Edildi ..."}, Yap(Sub() f.btnEArsivIptal.PerformClick(), Tamam))
               Assert.Equal("Iptal", Durum(C301))
               Dim m = Yap(Sub() f.btnEArsivIptal.PerformClick(), Tamam, Tamam)
               ' A repeat click yields the service's refusal with the invoice number and then the
               ' prompt to select an invoice, so two Tamam answers are given.
               Assert.Equal({"Fatura zaten iptal edilmiş" & vbCrLf & "Fatura No : VLX2026000000012", "Lütfen Fatura Seçiniz ..."}, m)
               ' Servis hata verirse hata gösterilir.
               Dim hata = ServisHatasi(C301)
               Assert.Equal({hata}, Yap(Sub() f.btnEArsivIptal.PerformClick(), Tamam))
           End Sub)
    End Sub

    ''' <summary>Satıra sağ tıklar, açılan satır menüsünü döndürür.</summary>
    Private Shared Function SagTik(f As FrmListFatura, ettn As String) As ContextMenuStrip
        ' The right-click goes to the DataGridView hosted inside GridControl1, not to the GridView
        ' used elsewhere.
        Dim t = f.GridControl1.Controls.OfType(Of DataGridView).First
        ' Takes the cell of the first visible column in the ETTN's row; Satir's index is used as a
        ' DataGridView row index, so both must list rows in the same order.
        Dim r = t.GetCellDisplayRectangle(t.Columns.Cast(Of DataGridViewColumn).First(Function(k) k.Visible).Index, Satir(f, ettn), False)
        ' OnMouseUp is protected, so it is called by reflection with a right-button event three
        ' pixels inside the cell to simulate releasing a right click there.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New MouseEventArgs(MouseButtons.Right, 1, r.X + 3, r.Y + 3, 0)})
        ' The menu is read from PopupMenu1's private field "_menu"; renaming that field makes
        ' GetField return Nothing and this line fails.
        Return DirectCast(f.PopupMenu1.GetType.GetField("_menu", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.PopupMenu1), ContextMenuStrip)
    End Function

    <Fact>
    Public Sub SatirMenusuYoneGoreOnayRedIptalSunar()
        UI(Sub()
               ' Each tuple is direction, ETTN, visible menu texts, item to click and expected
               ' mailbox state.
               For Each d In {(Yon.Gelen, G101, "Onay,Red", "Onay", "Kabul"), (Yon.Giden, C301, "E-Arşiv İptal", "E-Arşiv İptal", "Iptal")}
                   Dim f = Fatura(d.Item1)
                   Listele(f)
                   Dim menu = SagTik(f, d.Item2)
                   ' The right-click must also focus the clicked row, since the menu acts on it.
                   Assert.Equal(Satir(f, d.Item2), f.GridViewFatList.FocusedRowHandle)
                   Dim ogeler = menu.Items.OfType(Of ToolStripMenuItem).ToList
                   ' Only Available items count, so an incoming invoice shows Onay and Red and an
                   ' outgoing one only E-Arşiv İptal.
                   Assert.Equal(d.Item3, String.Join(",", ogeler.Where(Function(o) o.Available).Select(Function(o) o.Text)))
                   Yap(Sub() ogeler.First(Function(o) o.Text = d.Item4).PerformClick(), Tamam)
                   ' The menu is closed before the next direction's form is used.
                   menu.Close()
                   Assert.Equal(d.Item5, Durum(d.Item2))
               Next
           End Sub)
    End Sub
#End Region

#Region " Arşiv, Kontör, Aktar "
    <Fact>
    Public Sub ArsivleVeArsivdenCikarYonunKutusunda()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               Listele(f)
               Sec(f, G102)
               ' One confirmation archives the selected invoice in the mailbox.
               Assert.Equal({"1 Adet Fatura Arşivlendi ..."}, Yap(Sub() f.btnArsivle.PerformClick(), Tamam))
               Assert.True(Entegrator.Posta.Bul(G102).Arsiv)
               ' Sonlar rather than Listele proves the grid was refreshed by archiving itself: 102
               ' is gone.
               Assert.Equal("101,104", Sonlar(f.GridViewFatList))
               f.UserFiltre1.chkArsiv.Checked = True
               ' The archive box holds the newly archived 102 beside 103.
               Assert.Equal("102,103", Listele(f))
               Sec(f, G103)
               Assert.Equal({"1 Adet Fatura Arşivden Çıkarıldı ..."}, Yap(Sub() f.btnArsivdenCikar.PerformClick(), Tamam))
               Assert.False(Entegrator.Posta.Bul(G103).Arsiv)
               ' The restored 103 leaves the archive list at once, again without relisting.
               Assert.Equal("102", Sonlar(f.GridViewFatList))
               ' Giden faturalar giden kutusunda arşivlenir.
               Dim g = Fatura(Yon.Giden)
               Listele(g)
               Sec(g, C303)
               Assert.Equal({"1 Adet Fatura Arşivlendi ..."}, Yap(Sub() g.btnArsivle.PerformClick(), Tamam))
               Assert.True(Entegrator.Posta.Bul(C303).Arsiv)
               ' The outgoing list drops 303 after archiving.
               Assert.Equal("301,302", Sonlar(g.GridViewFatList))
               ' Servis hata verirse hata gösterilir.
               Sec(g, C302)
               ' The error set up by ServisHatasi for C302 must come back as the only message.
               Dim hata = ServisHatasi(C302)
               Assert.Equal({hata}, Yap(Sub() g.btnArsivle.PerformClick(), Tamam))
           End Sub)
    End Sub

    <Fact>
    Public Sub KalanKontorUyumsoftSabitMesajVerir()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               ' The message is expected without listing or selecting anything first.
               Assert.Equal({"Kontörün Kalmadı ObredexTechi Ara..."}, Yap(Sub() f.btnKalanKontorMiktari.PerformClick()))
           End Sub)
    End Sub

    <Fact>
    Public Sub FaturaAktarStokEslestirmeyiBelgeSatirlariylaAcar()
        UI(Sub()
               Dim f = Fatura(Yon.Gelen)
               Listele(f)
               Sec(f, G102)
               ' Transfer stops with the stock-matching warning and opens the matching form.
               Assert.Equal({"Stoklar Eşleştirilemedi Lütfen Stokları Eşleştiriniz ..."}, Yap(Sub() f.btnFaturaAktar.PerformClick(), Tamam))
               Dim s = Acik(Of FrmStokEslestirme)()
               Assert.NotNull(s)
               Dim v = s.GridViewStokEslesme
               ' Tedarikçi kodları STKKOD'da; kartı olan eşleşir, olmayan boş kalır.
               Assert.Equal({("STK003", "STK003"), ("TDR-999", "")},
                            {0, 1}.Select(Function(i) (CStr(v.GetRowCellValue(i, "STKKOD")), CStr(v.GetRowCellValue(i, "FATHARSTKKOD")).Trim)))
               Assert.Equal("KABLO KANALI 40X40", v.GetRowCellValue(1, "STKCINSI"))
               ' Liste temizlenip yeniden getirilir.
               Assert.Equal("101,102,104", Sonlar(f.GridViewFatList))
           End Sub)
    End Sub
#End Region
End Class
