Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexIrsaliyeForms
Imports Xunit

''' <summary>
''' Uyumsoft işleri: irsaliye listesi, temizle, arşiv, irsaliye yanıtı, görüntüleyicide kaydetme,
''' kayıtlı kullanıcılar. Örnek posta: gelen irsaliyeler 201 (03.12, DMR…201), 202 (07.12, KBL…078)
''' yanıt bekler; giden 401 (VLX…021, alıcı 4444444444); faturalar gelen 104, giden 302.
''' </summary>
Public Class UyumsoftIrsaliyeTests
    ''' <summary>
    ''' E201 is used with incoming forms and E401 with outgoing ones.
    ''' </summary>
    Private Const E201 = "b1b2c3d4-0001-4b00-8000-000000000201"
    Private Const E401 = "d1b2c3d4-0001-4d00-8000-000000000401"

#Region " Yardımcılar "
    Private Shared Function Irsaliye(y As Yon) As FrmListIrsaliye
        ' Each call opens a new despatch list for one direction; forms are shown before use and
        ' several can be open at once.
        Dim f As New FrmListIrsaliye(y)
        f.Show()
        Return f
    End Function

    ''' <summary>Listeler; ETTN'lerin son üç hanesini sırayla verir ("201,202").</summary>
    Private Shared Function Listele(f As FrmListIrsaliye) As String
        ' Listing must raise no message, so a filter that triggers a dialog fails here.
        Assert.Empty(Yap(Sub() f.btnListele.PerformClick()))
        Dim g = f.GridViewIrsList
        ' Keeps the last three characters of IRSFISACIKLAMA1 per row, sorted as strings; two rows
        ' ending 0202 and 0201 give "201,202", and an empty grid gives "".
        Return String.Join(",", Enumerable.Range(0, g.DataRowCount).Select(Function(i) Right(CStr(g.GetRowCellValue(i, "IRSFISACIKLAMA1")), 3)).OrderBy(Function(x) x))
    End Function

    ''' <summary>ETTN'in satırına odaklanıp yalnız onu seçer.</summary>
    Private Shared Sub Sec(g As GridView, ettn As String)
        ' First throws if the ETTN is not listed, so the test fails at the lookup.
        Dim r = Enumerable.Range(0, g.DataRowCount).First(Function(i) CStr(g.GetRowCellValue(i, "IRSFISACIKLAMA1")) = ettn)
        g.FocusedRowHandle = r
        g.SelectRow(r)
        ' Exactly one row must be selected after this, so leftovers from earlier focus fail here.
        Assert.Equal({r}, g.GetSelectedRows())
    End Sub

    ''' <summary>Açılan kalem ekranının teslim sütunu ("180,150").</summary>
    Private Shared Function Teslim(k As FrmListIrsaliyeKalem) As String
        ' Convert.ToString turns an empty cell into "", so two rows with no delivery quantity give
        ' ",".
        Return String.Join(",", Enumerable.Range(0, k.GridViewKalem.DataRowCount).Select(Function(i) Convert.ToString(k.GridViewKalem.GetRowCellValue(i, "TESLIM"))))
    End Function

    ''' <summary>Kaydet penceresinin önerdiği adı alır, klasördeki o ada (ek ile) kaydeder.</summary>
    Private Shared Function Adla(klasor As String, ek As String, adlar As List(Of String)) As Func(Of Form, Boolean)
        Return Function(f)
                   ' Searches the whole dialog for an editable box whose type is exactly ComboBox,
                   ' skipping derived combo types.
                   Dim c = Tum(f).OfType(Of ComboBox).FirstOrDefault(Function(x) x.DropDownStyle <> ComboBoxStyle.DropDownList AndAlso x.GetType Is GetType(ComboBox))
                   ' A window without such a box is left untouched and False is returned.
                   If c Is Nothing Then Return False
                   ' The suggested name is recorded before it is changed, so tests can compare
                   ' what the dialog proposed.
                   adlar.Add(c.Text)
                   ' The name is turned into a full path in the test folder; an empty ek keeps it
                   ' without extension, as the save-all case uses.
                   c.Text = IO.Path.Combine(klasor, c.Text & ek)
                   Return Dugme(f, "Save", "Kaydet")
               End Function
    End Function
#End Region

#Region " Liste "
    <Fact>
    Public Sub ListeTumuIleAcilirDurumTarihVeNumaraSuzer()
        UI(Sub()
               ' (yön, durum, başlangıç, bitiş, numara, beklenen)
               Dim denemeler = {
                   (Yon.Gelen, 9999, CObj(Nothing), CObj(Nothing), "", "201,202"),
                   (Yon.Gelen, 1100, Nothing, Nothing, "", "201,202"),
                   (Yon.Gelen, 1000, Nothing, Nothing, "", ""),
                   (Yon.Gelen, 9999, CObj(#12/5/2026#), Nothing, "", "202"),
                   (Yon.Gelen, 9999, Nothing, CObj(#12/5/2026#), "", "201"),
                   (Yon.Gelen, 9999, Nothing, Nothing, "kbl", "202"),
                   (Yon.Giden, 9999, Nothing, Nothing, "", "401"),
                   (Yon.Giden, 300, Nothing, Nothing, "", "")}
               For Each d In denemeler
                   Dim f = Irsaliye(d.Item1)
                   Dim r = f.UserFiltre1.radioDurum
                   ' Every new form must open on 9999 with the "Tümü" description selected.
                   Assert.Equal((9999, "Tümü"), (CInt(r.EditValue), r.Properties.Items(r.SelectedIndex).Description))
                   r.EditValue = d.Item2
                   f.UserFiltre1.txtBasTar.EditValue = d.Item3
                   f.UserFiltre1.txtBitTar.EditValue = d.Item4
                   f.UserFiltre1.txtEvrakNo.Text = d.Item5
                   ' Only the last slot differs between the two strings, so a failure prints the
                   ' whole case with the actual result in place of the expected one.
                   Assert.Equal($"{d}", $"{(d.Item1, d.Item2, d.Item3, d.Item4, d.Item5, Listele(f))}")
               Next
               ' Karşı taraf yöne göre: gelende gönderen, gidende alıcı.
               Dim gelen = Irsaliye(Yon.Gelen)
               Listele(gelen)
               Sec(gelen.GridViewIrsList, E201)
               ' On an incoming despatch IRSFISVERHESNO holds the sender's VKN and IRSFISONAYKOD
               ' reads "Onay Bekliyor".
               Assert.Equal({"DMR2026000000201", "1111111111", "Onay Bekliyor"}, {"IRSFISEVRAKNO1", "IRSFISVERHESNO", "IRSFISONAYKOD"}.Select(Function(a) CStr(gelen.GridViewIrsList.GetFocusedRowCellValue(a))))
               Dim giden = Irsaliye(Yon.Giden)
               Listele(giden)
               ' On an outgoing despatch the same column holds the receiver's VKN.
               Assert.Equal(("VLX2026000000021", "4444444444"), (CStr(giden.GridViewIrsList.GetRowCellValue(0, "IRSFISEVRAKNO1")), CStr(giden.GridViewIrsList.GetRowCellValue(0, "IRSFISVERHESNO"))))
           End Sub)
    End Sub

    <Fact>
    Public Sub TemizleSuzgecleriVeListeyiBosaltir()
        UI(Sub()
               Dim f = Irsaliye(Yon.Gelen)
               f.UserFiltre1.txtBasTar.EditValue = #12/5/2026#
               f.UserFiltre1.txtBitTar.EditValue = #12/6/2026#
               f.UserFiltre1.txtEvrakNo.Text = "DMR"
               f.UserFiltre1.radioDurum.EditValue = 1000
               ' The number, state and date filters together match nothing.
               Assert.Equal("", Listele(f))
               f.UserFiltre1.txtEvrakNo.Text = ""
               f.UserFiltre1.radioDurum.EditValue = 9999
               f.UserFiltre1.txtBitTar.EditValue = Nothing
               ' With only the start bound left, 202 alone remains.
               Assert.Equal("202", Listele(f))
               f.UserFiltre1.txtEvrakNo.Text = "KBL"
               f.UserFiltre1.radioDurum.EditValue = 1100
               ' Filters are set but Temizle is clicked without listing, so clearing is checked
               ' against unsaved values.
               f.btnTemizle.PerformClick()
               ' Temizle empties the grid as well as the filters.
               Assert.Equal(0, f.GridViewIrsList.DataRowCount)
               Assert.Null(f.UserFiltre1.txtBasTar.EditValue)
               Assert.Equal("", f.UserFiltre1.txtEvrakNo.Text)
               Assert.Equal(9999, CInt(f.UserFiltre1.radioDurum.EditValue))
               ' After clearing, listing returns both incoming despatches.
               Assert.Equal("201,202", Listele(f))
           End Sub)
    End Sub
#End Region

#Region " Arşiv "
    <Fact>
    Public Sub ArsivlenirArsivliListedeGorunurArsivdenCikar()
        UI(Sub()
               Dim f = Irsaliye(Yon.Gelen)
               ' Before any listing the restore button is hidden.
               Assert.Equal(BarItemVisibility.Never, f.btnArsivdenCikar.Visibility)
               Listele(f)
               Sec(f.GridViewIrsList, E201)
               Assert.Equal({"1 Adet İrsaliye Arşivlendi ..."}, Yap(Sub() f.btnArsivle.PerformClick(), Tamam))
               Assert.True(Entegrator.Posta.Bul(E201).Arsiv)
               ' Liste kendiliğinden yenilenir: arşivlenen düşer.
               Assert.Equal(1, f.GridViewIrsList.DataRowCount)
               f.UserFiltre1.chkArsiv.Checked = True
               Assert.Equal("201", Listele(f))
               ' In the archive view only the restore button is visible; archive and reply are
               ' hidden.
               Assert.Equal((BarItemVisibility.Always, BarItemVisibility.Never, BarItemVisibility.Never),
                            (f.btnArsivdenCikar.Visibility, f.btnArsivle.Visibility, f.btnYanitla.Visibility))
               Sec(f.GridViewIrsList, E201)
               Assert.Equal({"1 Adet İrsaliye Arşivden Çıkarıldı ..."}, Yap(Sub() f.btnArsivdenCikar.PerformClick(), Tamam))
               Assert.False(Entegrator.Posta.Bul(E201).Arsiv)
               ' Arşivde kalmadı: boş liste, mesajsız; seçilecek satır yok.
               Assert.Equal(0, f.GridViewIrsList.DataRowCount)
               ' With no rows left the button asks for a selection instead of acting.
               Assert.Equal({"Lütfen İrsaliye Seçiniz ..."}, Yap(Sub() f.btnArsivdenCikar.PerformClick(), Tamam))
               f.UserFiltre1.chkArsiv.Checked = False
               Assert.Equal("201,202", Listele(f))
               ' Listing the normal box hides the restore button again.
               Assert.Equal(BarItemVisibility.Never, f.btnArsivdenCikar.Visibility)
           End Sub)
    End Sub
#End Region

#Region " Yanıt "
    <Fact>
    Public Sub TeslimMiktarlariylaYanitlanirVeYanitGorunur()
        UI(Sub()
               Dim f = Irsaliye(Yon.Gelen)
               Listele(f)
               Sec(f.GridViewIrsList, E201)
               ' Henüz yanıt yok: görüntüleme servisin mesajını verir, teslim boş kalır.
               Assert.Equal({"İrsaliye yanıtı bulunamadı"}, Yap(Sub() f.btnYanitKontrol.PerformClick(), Tamam))
               Assert.Equal(",", Teslim(Acik(Of FrmListIrsaliyeKalem)()))
               ' The view form is closed so only the reply form is open when Yanıtla is clicked.
               Acik(Of FrmListIrsaliyeKalem)().Close()
               f.btnYanitla.PerformClick()
               Dim k = Acik(Of FrmListIrsaliyeKalem)()
               ' The title names the despatch number so view and reply windows can be told apart.
               Assert.Equal("İrsaliye Yanıtla - DMR2026000000201", k.Text)
               ' Gönderilen miktar teslim olarak önerilir; eksik gelen satır düşürülür.
               Assert.Equal("200,150", Teslim(k))
               ' Lowering the first row from 200 to 180 makes the reply a partial acceptance.
               k.GridViewKalem.SetRowCellValue(0, "TESLIM", 180D)
               Assert.Equal({"İrsaliye Yanıtı Gönderildi ..."}, Yap(Sub() k.btnYanitla.PerformClick(), Tamam))
               ' A successful send closes and disposes the reply form.
               Assert.True(k.IsDisposed)
               Dim b = Entegrator.Posta.Bul(E201)
               ' The mailbox stores the partial state with the edited quantities in row order.
               Assert.Equal(("KismiKabul", "180,150"), (b.Durum, String.Join(",", b.Teslim)))
               ' Listede kısmi onaylı olarak süzülür.
               f.UserFiltre1.radioDurum.EditValue = 1010
               Assert.Equal("201", Listele(f))
               Assert.Equal("Kısmi Onaylandı", f.GridViewIrsList.GetRowCellValue(0, "IRSFISONAYKOD"))

               ' Yanıtı görüntüle: gönderilen miktarlar, düzenlenemez, gönderme yok.
               Sec(f.GridViewIrsList, E201)
               f.btnYanitKontrol.PerformClick()
               Dim g = Acik(Of FrmListIrsaliyeKalem)()
               Assert.Equal("İrsaliye Yanıtını Görüntüle - DMR2026000000201", g.Text)
               Assert.Equal("180,150", Teslim(g))
               ' Viewing shows sent quantities with no send button and a read-only grid.
               Assert.Equal((BarItemVisibility.Never, False), (g.btnYanitla.Visibility, g.GridViewKalem.OptionsBehavior.Editable))
               g.Close()

               ' Yanıtlanmış irsaliye yeniden yanıtlanamaz; ekran açık kalır, durum değişmez.
               f.btnYanitla.PerformClick()
               k = Acik(Of FrmListIrsaliyeKalem)()
               Assert.Equal({"İrsaliye yanıtlanamaz, durumu: Kısmi Onaylandı"}, Yap(Sub() k.btnYanitla.PerformClick(), Tamam))
               ' A refused reply keeps the form open so the user sees it, and the state stays
               ' partial.
               Assert.False(k.IsDisposed)
               k.Close()
               Assert.Equal("KismiKabul", Entegrator.Posta.Bul(E201).Durum)
           End Sub)
    End Sub
#End Region

#Region " Görüntüleyici "
    <Fact>
    Public Sub GoruntuleyiciPdfGosterirTekTekVeTumunuKaydeder()
        UI(Sub()
               ' Short aliases keep the document tuples readable.
               Dim Fat = FrmEGoruntuleyici.BelgeType.EFatura, Irs = FrmEGoruntuleyici.BelgeType.EIrsaliye
               ' (belge, yön, ETTN, tek kayıt adı, tümü adı, XML kökü)
               Dim belgeler = {
                   (Irs, Yon.Gelen, E201, "1234567890_DMR2026000000201", "1234567890_DMR2026000000201", "<DespatchAdvice"),
                   (Irs, Yon.Giden, E401, "4444444444_VLX2026000000021", "VLX2026000000021", "<DespatchAdvice"),
                   (Fat, Yon.Gelen, "a1b2c3d4-0004-4a00-8000-000000000104", "DMR2026000000115", "DMR2026000000115", "<Invoice"),
                   (Fat, Yon.Giden, "c1b2c3d4-0002-4c00-8000-000000000302", "VLX2026000000013", "VLX2026000000013", "<Invoice")}
               For Each b In belgeler
                   Dim v As FrmEGoruntuleyici
                   ' Despatches are opened through the list's view button; invoices are built
                   ' directly with the Uyumsoft type, ETTN and direction.
                   If b.Item1 = Irs Then
                       ' İrsaliye listenin görüntüle düğmesiyle açılır.
                       Dim f = Irsaliye(b.Item2)
                       Listele(f)
                       Sec(f.GridViewIrsList, b.Item3)
                       ' RaiseButtonClick on the first button of secIrsaliyeGoruntule stands in
                       ' for clicking it.
                       f.secIrsaliyeGoruntule.RaiseButtonClick(New ButtonPressedEventArgs(f.secIrsaliyeGoruntule.Buttons(0)))
                       v = Acik(Of FrmEGoruntuleyici)()
                   Else
                       v = New FrmEGoruntuleyici(FrmEGoruntuleyici.EntegratorType.Uyumsoft, b.Item1, b.Item3, b.Item2)
                       v.Show()
                   End If
                   ' The PDF counts as shown when at least one PictureBox exists anywhere in the
                   ' viewer.
                   Assert.True(Tum(v).OfType(Of PictureBox).Count >= 1, $"{b}: PDF gösterilmedi")
                   ' Each type and direction saves into its own folder so files with the same name
                   ' do not overwrite each other.
                   Dim klasor = IO.Path.Combine(Posta, $"{b.Item1}-{b.Item2}")
                   IO.Directory.CreateDirectory(klasor)
                   Dim adlar As New List(Of String)
                   ' Expected file starts: "%PDF" for PDF, "<html" for HTML and the XML root from
                   ' the tuple.
                   Dim icerik = {("pdf", "%PDF"), ("html", "<html"), ("xml", b.Item6)}
                   For Each d In {(v.btnPdfKaydet, icerik(0)), (v.btnHtmlKaydet, icerik(1)), (v.btnXmlKaydet, icerik(2))}
                       Dim tip = d.Item2.Item1.ToUpper
                       ' Each save asks for a file name and then whether to open the file; the
                       ' name is answered by Adla and the open prompt with Iptal.
                       Assert.Equal({tip & " Dosyası Kaydet", tip & " Açılsın Mı ..."}, Yap(Sub() d.Item1.PerformClick(), Adla(klasor, "." & d.Item2.Item1, adlar), Iptal))
                       ' The file must exist under the suggested name plus extension and contain
                       ' its type's marker.
                       Assert.Contains(d.Item2.Item2, IO.File.ReadAllText(IO.Path.Combine(klasor, b.Item4 & "." & d.Item2.Item1)))
                   Next
                   Yap(Sub() v.btnTumunuKaydet.PerformClick(), Adla(klasor, "", adlar))
                   ' Three single saves and one save-all each record a name, e.g. an outgoing
                   ' despatch suggests "4444444444_VLX2026000000021" singly but "VLX2026000000021"
                   ' for save-all.
                   Assert.Equal({b.Item4, b.Item4, b.Item4, b.Item5}, adlar)
                   For Each i In icerik
                       Dim yazi = IO.File.ReadAllText(IO.Path.Combine(klasor, b.Item5 & "." & i.Item1))
                       Assert.Contains(i.Item2, yazi)
                       ' The last part after "_" is the document number, which every saved format
                       ' must contain.
                       Assert.Contains(b.Item5.Split("_"c).Last, yazi)
                   Next
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub PdfiBulunamayanBelgedeGoruntuleyiciYineAcilir()
        UI(Sub()
               ' Belge listelendikten sonra kutudan kalkar: "PDF bulunamadı" denir, görüntüleyici açılır.
               Dim f = Irsaliye(Yon.Gelen)
               Listele(f)
               Sec(f.GridViewIrsList, E201)
               ' Removing the document's XML from the incoming folder after listing leaves the
               ' list row without its file.
               IO.File.Delete(IO.Path.Combine(Posta, "Gelen", E201 & ".xml"))
               Assert.Equal({"PDF bulunamadı ..."}, Yap(Sub() f.secIrsaliyeGoruntule.RaiseButtonClick(New ButtonPressedEventArgs(f.secIrsaliyeGoruntule.Buttons(0))), Tamam))
               ' The viewer still opens after the "PDF bulunamadı" message.
               Assert.NotNull(Acik(Of FrmEGoruntuleyici)())
               Acik(Of FrmEGoruntuleyici)().Close()

               Dim l As New FrmListFatura(Yon.Gelen)
               l.Show()
               Assert.Empty(Yap(Sub() l.btnListele.PerformClick()))
               ' Row 0 is focused, and its ETTN names the invoice file removed next.
               l.GridViewFatList.FocusedRowHandle = 0
               IO.File.Delete(IO.Path.Combine(Posta, "Gelen", CStr(l.GridViewFatList.GetRowCellValue(0, "FATFISACIKLAMA1")) & ".xml"))
               Assert.Equal({"PDF bulunamadı ..."}, Yap(Sub() l.secFaturaGoruntule.RaiseButtonClick(New ButtonPressedEventArgs(l.secFaturaGoruntule.Buttons(0))), Tamam))
               Assert.NotNull(Acik(Of FrmEGoruntuleyici)())
           End Sub)
    End Sub
#End Region

#Region " Kullanıcılar "
    <Fact>
    Public Sub KullanicilarVknIleVeTumuTemizle()
        UI(Sub()
               ' Each tuple is list type, VKN filter and expected row count; an empty VKN lists 5
               ' invoice users and 4 despatch users.
               For Each d In {(FisTipi.Fatura, "", 5), (FisTipi.Fatura, "3333333333", 1), (FisTipi.Irsaliye, "", 4), (FisTipi.Irsaliye, "3333333333", 0), (FisTipi.Irsaliye, "2222222222", 1)}
                   Dim f As New FrmListKullanici(d.Item1)
                   f.Show()
                   f.txtKulTcVkn.Text = d.Item2
                   f.btnListele.PerformClick()
                   ' Writing the case with the actual count in place of the expected one makes a
                   ' failure name the case.
                   Assert.Equal($"{d}", $"{(d.Item1, d.Item2, f.GridViewKullaniciList.DataRowCount)}")
               Next
               Dim k As New FrmListKullanici(FisTipi.Irsaliye)
               k.Show()
               k.txtKulTcVkn.Text = "2222222222"
               k.btnListele.PerformClick()
               Dim g = k.GridViewKullaniciList
               ' The single user with this VKN has these title, URN and flag values.
               Assert.Equal({"2222222222", "KABLO DÜNYASI ELEKTRİK LTD. ŞTİ.", "urn:mail:defaultpk@kablodunyasi.com.tr", "urn:mail:defaultgb@kablodunyasi.com.tr", "True"},
                            {"KULVKN", "KULUNVAN", "KULALICIURN", "KULGONDERICIURN", "KULFLAG"}.Select(Function(a) CStr(g.GetRowCellValue(0, a))))
               Assert.Equal(#1/20/2020#, g.GetRowCellValue(0, "KULILKKAYITTAR"))
               ' Ekranda must return this form's GridControl2.
               Assert.Same(k.GridControl2, Ekranda(k))
               DisaVer(k.btnDisaVer, g, "KULVKN")
               ' Temizle clears the VKN box and empties the grid.
               k.btnTemizle.PerformClick()
               Assert.Equal(("", 0), (k.txtKulTcVkn.Text, g.DataRowCount))
               k.btnListele.PerformClick()
               ' Listing with an empty filter brings back all 4 despatch users.
               Assert.Equal(4, g.DataRowCount)
           End Sub)
    End Sub
#End Region
End Class
