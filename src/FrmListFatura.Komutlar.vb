' Lists e-invoices for one direction (Yon) from whichever integrator
' ObredexCommon.Islemler.EntegratorType selects, and acts on the selected rows. Load builds the
' status radio group for that integrator and direction. The list button then fills the matching
' grid, and the approve/reject, read-mark, view and cancel handlers read their invoice keys from
' that same grid's selected rows. Edm actions key rows by FATFISEVRNO and FATFISETTN, while
' Uyumsoft actions use FATFISACIKLAMA1 and show FATFISEVRAKNO1 in error messages. Every handler
' catches its own exceptions and reports them through Msg, so a failure never closes the form.
Imports ObredexEntegratorCommon.Obredex.Ent.Common
Imports ObredexCommon.Obredex.Enums
Imports ObredexEntegratorEDM
Imports ObredexEntegratorEDM.SFaturaEDM
Imports ObredexForms

Partial Public Class FrmListFatura
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Form Events "
    ''' <summary>
    ''' Sets up both grids the same way, then fills the status radio group. The filter methods
    ''' depend on its contents: Edm filtering reads SelectedIndex, while Uyumsoft filtering reads
    ''' EditValue.
    ''' </summary>
    Private Sub FrmFaturaList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Layout save/restore is attached only to GridViewFaturaListesi, keyed by the form
            ' name. GridViewFatList gets the list settings below but no saved layout.
            Dim SaveRestore As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Dim GridF As New ObredexCommon.Obredex.Views.Grid(GridViewFaturaListesi)
            Dim GridF2 As New ObredexCommon.Obredex.Views.Grid(GridViewFatList)
            SaveRestore.EventObject(GridViewFaturaListesi, Me.Name)
            GridF.ListeAyar(50, True)
            GridF2.ListeAyar(50, True)
            GridViewFaturaListesi.OptionsBehavior.Editable = True
            GridViewFatList.OptionsBehavior.Editable = True

            ' Each provider has its own grid. EDM results go to GridControl2 and
            ' GridViewFaturaListesi, Uyumsoft results to GridControl1 and GridViewFatList. Every
            ' action below reads from the grid that matches its provider. Under EDM its grid takes
            ' the place of the Uyumsoft grid on screen.
            If ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                GridControl2.Dock = DockStyle.Fill
                GridControl2.BringToFront()
                ' Incoming and outgoing lists get different item sets, and FaturaGetirEDM maps
                ' each index back to a status code per direction. Adding, removing or reordering
                ' items here shifts that mapping.
                If Yon = Enums.Yon.Gelen Then
                    UserFiltre1.radioDurum.Properties.Items.Clear()
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Temel"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Yanıt Bekleyen"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Kabul"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Red"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "İade"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "Hatalı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Kabul Onayı Bekliyor"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(7, "Red Onayı Bekliyor"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(8, "Tümü"))
                    ' Index 8 is "Tümü", which FaturaGetirEDM turns into an empty status code, so
                    ' the first listing is unfiltered by status.
                    UserFiltre1.radioDurum.SelectedIndex = 8
                Else
                    UserFiltre1.radioDurum.Properties.Items.Clear()
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Taslak"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Gönderilecek"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Yanıt Bekleyen"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Kabul"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Red"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "İade"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Hatalı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(7, "Tümü"))
                    ' Outgoing has only eight items, so index 7 is "Tümü" here.
                    UserFiltre1.radioDurum.SelectedIndex = 7
                End If
            ElseIf (ObredexCommon.Islemler.EntegratorType = EnumsEntegrator.Uyumsoft) Then
                ' Under Uyumsoft the item values (7, 8, 9, 9999) are passed straight to the list
                ' calls, so the selection is made by value, not by index. Any other integrator
                ' type keeps the radio group as designed.
                UserFiltre1.radioDurum.Properties.Items.Clear()
                UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(7, "Onaylandı"))
                UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(8, "Onay Bekleniyor"))
                UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(9, "Reddedildi"))
                UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(9999, "Tümü"))
                UserFiltre1.radioDurum.EditValue = 9999
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " General Commands "
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fetches with the active integrator's method. Afterwards it shows either the archive or the
    ''' unarchive button, depending on whether the archive box was ticked when the list was made.
    ''' </summary>
    Private Sub btnListele_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListele.ItemClick
        Try
            GridControl1.Focus()
            If ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Uyumsoft Then
                FaturaGetirUyumsoft()
            ElseIf ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                FaturaGetirEDM()
            End If

            If UserFiltre1.chkArsiv.Checked Then
                btnArsivdenCikar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnArsivle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                btnArsivdenCikar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnArsivle.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the selected radio index into an Edm status code, then binds the result of
    ''' DoldurFaturaModel to GridControl2. The dates, document number, tax number and title come
    ''' from UserFiltre1. Empty date values are passed on unchanged.
    ''' </summary>
    Public Sub FaturaGetirEDM()
        Try
            ' SelectedIndex is used here, not EditValue, so the indices below must follow the item
            ' order built in Load. An index with no Case (for example -1) leaves DurumKodu empty.
            Dim radio As Integer = UserFiltre1.radioDurum.SelectedIndex
            Dim DurumKodu As String = ""
            Select Case Yon
                Case (Enums.Yon.Gelen)
                    ' Incoming example: index 2 ("Kabul") gives "ACCEPT - SUCCEED", and index 8
                    ' ("Tümü") gives an empty code.
                    Select Case radio
                        Case 0
                            DurumKodu = "RECEIVE - SUCCEED"
                        Case 1
                            DurumKodu = "RECEIVE - WAIT_APPLICATION_RESPONSE"
                        Case 2
                            DurumKodu = "ACCEPT - SUCCEED"
                        Case 3
                            DurumKodu = "REJECT - SUCCEED"
                        Case 4
                            DurumKodu = "Iade"
                        Case 5
                            DurumKodu = "Hatali"
                        Case 6
                            DurumKodu = "KabulOnayiBekliyor"
                        Case 7
                            DurumKodu = "RedOnayiBekliyor"
                        Case 8
                            DurumKodu = ""
                    End Select
                Case (Enums.Yon.Giden)
                    ' Outgoing example: index 3 ("Kabul") gives "SEND - SUCCEED". Index 1
                    ' ("Gönderilecek") and index 7 ("Tümü") both give an empty code, so both send
                    ' the same filter.
                    Select Case radio
                        Case 0
                            DurumKodu = "LOAD - SUCCEED"
                        Case 1
                            DurumKodu = ""
                        Case 2
                            DurumKodu = "SEND - WAIT_APPLICATION_RESPONSE"
                        Case 3
                            DurumKodu = "SEND - SUCCEED"
                        Case 4
                            DurumKodu = "REJECTED - SUCCEED"
                        Case 5
                            DurumKodu = "CANCELLED - SUCCEED"
                        Case 6
                            DurumKodu = "SEND - FAILED"
                        Case 7
                            DurumKodu = ""
                    End Select
            End Select
            GridViewFaturaListesi.Focus()
            Dim edmFatura As New SFatura
            ' The result replaces GridControl2's data source outright, with no merging with
            ' earlier rows.
            GridControl2.DataSource = edmFatura.DoldurFaturaModel(UserFiltre1.txtBasTar.EditValue, UserFiltre1.txtBitTar.EditValue, Yon, UserFiltre1.txtEvrakNo.Text.Trim, UserFiltre1.txtTc.Text.Trim, UserFiltre1.txtUnvan.Text.Trim, "", "Y", INVOICE_CONTENT_TYPE.XML, DurumKodu)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Calls the incoming or outgoing list method on the Uyumsoft SFatura with the same filter
    ''' fields plus the radio EditValue (for example 9999 for "Tümü") and the archive checkbox
    ''' value. The result is bound to GridControl1.
    ''' </summary>
    Public Sub FaturaGetirUyumsoft()
        Try
            Dim uyumFatura As New ObredexEntegratorUyumsoft.SFatura

            If Yon = Enums.Yon.Gelen Then
                GridControl1.DataSource = uyumFatura.GelenFaturaList(UserFiltre1.txtBasTar.EditValue, UserFiltre1.txtBitTar.EditValue, UserFiltre1.txtTc.Text.Trim, UserFiltre1.txtUnvan.Text.Trim, UserFiltre1.txtEvrakNo.Text.Trim, UserFiltre1.radioDurum.EditValue, UserFiltre1.chkArsiv.EditValue)
            ElseIf Yon = Enums.Yon.Giden Then
                GridControl1.DataSource = uyumFatura.GidenFaturaList(UserFiltre1.txtBasTar.EditValue, UserFiltre1.txtBitTar.EditValue, UserFiltre1.txtTc.Text.Trim, UserFiltre1.txtUnvan.Text.Trim, UserFiltre1.txtEvrakNo.Text.Trim, UserFiltre1.radioDurum.EditValue, UserFiltre1.chkArsiv.EditValue)
            End If
        Catch ex As Exception
            ' Any exception in the fetch, whatever its cause, is shown as this fixed message, and
            ' the grid is emptied instead of keeping stale rows.
            Msg.Hata("Fatura Bulunamadı ...")
            GridControl1.DataSource = ""
        End Try
    End Sub
    Private Sub btnTemizle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTemizle.ItemClick
        Try
            Temizle()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets every filter field and empties only the active integrator's grid. The archive-button
    ''' visibility set by btnListele is left as it was.
    ''' </summary>
    Public Sub Temizle()
        Try
            UserFiltre1.txtBasTar.EditValue = Nothing
            UserFiltre1.txtBitTar.EditValue = Nothing
            UserFiltre1.txtTc.Text = ""
            UserFiltre1.txtEvrakNo.Text = ""
            If ObredexCommon.Islemler.EntegratorType = EnumsEntegrator.Edm Then GridControl2.DataSource = "" Else GridControl1.DataSource = ""
            UserFiltre1.txtUnvan.Text = ""
            UserFiltre1.chkArsiv.Checked = False
            ' Selects the last item, which is "Tümü" in each set built by Load: index 8 for Edm
            ' incoming, 7 for Edm outgoing, and 3 (value 9999) for Uyumsoft.
            UserFiltre1.radioDurum.SelectedIndex = UserFiltre1.radioDurum.Properties.Items.Count - 1
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " EXPORT "
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Export uses the grid of the integrator in use, and its title starts with the
            ' direction's enum name.
            Dim Frm As New FrmExport(If(ObredexCommon.Islemler.EntegratorType = EnumsEntegrator.Edm, GridViewFaturaListesi, GridViewFatList), Yon.ToString & " Fatura Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " Yanıtlama İşlemleri "
    ''' <summary>
    ''' One handler serves both buttons and tells them apart by e.Item.Name. The Uyumsoft branch
    ''' handles each selected row separately and counts successes and failures. The Edm branch sends
    ''' "KABUL" or "RED" through YanitlaFatura.
    ''' </summary>
    Private Sub btnOnaylaReddet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOnayla.ItemClick, btnReddet.ItemClick
        Try
            If ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Uyumsoft Then
                Dim KodXml As String = ""
                Dim aciklama As String() = Nothing
                Dim aciklamaForm As New FaturaOnayRedAcik
                Dim resCount As Integer = 0
                Dim hataCount As Integer = 0
                Dim sonuc As ObredexEntegratorUyumsoft.SFaturaUyumsoft.FlagResponse

                ' Approve asks for no explanation. Rows whose FATFISACIKLAMA1 is empty are skipped
                ' without being counted.
                If e.Item.Name = btnOnayla.Name Then
                    Dim SFat As New ObredexEntegratorUyumsoft.SFatura
                    Dim selectedRows As Integer()
                    selectedRows = GridViewFatList.GetSelectedRows()
                    For Each rowHandle As Integer In selectedRows
                        KodXml = GridViewFatList.GetRowCellValue(rowHandle, "FATFISACIKLAMA1")
                        If KodXml <> "" Then
                            sonuc = SFat.FaturaOnayla(KodXml)
                            If sonuc.Value = True Then
                                resCount = resCount + 1
                            Else
                                Msg.Mesaj(sonuc.Message.ToString & vbCrLf + "Fatura No : " & GridViewFatList.GetRowCellValue(rowHandle, "FATFISEVRAKNO1"), True)
                                hataCount = hataCount + 1
                            End If
                        End If
                    Next
                    ' Both counts stay zero when nothing is selected or every selected key is
                    ' empty, so the user is asked to select. If all attempts failed, the only
                    ' feedback is the per-row messages already shown.
                    If resCount = 0 And hataCount = 0 Then
                        Msg.Mesaj("Lütfen Fatura Seçiniz ...", True)
                        Exit Sub
                    End If
                    If resCount > 0 Then Msg.Mesaj(resCount & " Adet Fatura Onaylandı ...", False)

                ElseIf e.Item.Name = btnReddet.Name Then
                    ' The explanation is asked for before any row is touched. Cancel, or an empty
                    ' text, exits with nothing rejected.
                    If DevExpress.XtraEditors.XtraDialog.Show(aciklamaForm, "Açıklama", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                        ' The explanation is wrapped in a one-element array, and only element 0 is
                        ' passed to FaturaReddet, once for every row.
                        If aciklamaForm.Aciklama.ToString() <> "" Then aciklama = {aciklamaForm.Aciklama} Else Exit Sub
                    Else : Exit Sub
                    End If
                    Dim SFat As New ObredexEntegratorUyumsoft.SFatura
                    Dim selectedRows As Integer()
                    selectedRows = GridViewFatList.GetSelectedRows()
                    For Each rowHandle As Integer In selectedRows
                        KodXml = GridViewFatList.GetRowCellValue(rowHandle, "FATFISACIKLAMA1")
                        If KodXml <> "" Then
                            ' All selected rows get the same explanation. Example: selecting 3
                            ' rows where 1 fails gives one error message, then "2 Adet Fatura
                            ' Reddedildi ...".
                            sonuc = SFat.FaturaReddet(KodXml, aciklama(0))
                            If sonuc.Value = True Then
                                resCount = resCount + 1
                            Else
                                Msg.Mesaj(sonuc.Message.ToString & vbCrLf + "Fatura No : " & GridViewFatList.GetRowCellValue(rowHandle, "FATFISEVRAKNO1"), True)
                                hataCount = hataCount + 1
                            End If
                        End If
                    Next
                    If resCount = 0 And hataCount = 0 Then
                        Msg.Mesaj("Lütfen Fatura Seçiniz ...", True)
                        Exit Sub
                    End If
                    If resCount > 0 Then Msg.Mesaj(resCount & " Adet Fatura Reddedildi ...", False)
                End If
            ElseIf ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                Dim KodXml As String = ""
                Dim Ettn As String = ""
                Dim FatuOnayRed As String = ""
                Dim aciklama As String() = Nothing
                Dim aciklamaForm As New FaturaOnayRedAcik
                If e.Item.Name = btnOnayla.Name Then
                    FatuOnayRed = "KABUL"
                ElseIf e.Item.Name = btnReddet.Name Then
                    FatuOnayRed = "RED"
                End If
                ' Requires both a focused data row and a selection; otherwise the handler does
                ' nothing and shows no message. Unlike the Uyumsoft reject path, an empty
                ' explanation text is passed on here.
                If GridViewFaturaListesi.FocusedRowHandle >= 0 And GridViewFaturaListesi.SelectedRowsCount > 0 Then
                    If DevExpress.XtraEditors.XtraDialog.Show(aciklamaForm, "Açıklama", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                        aciklama = {aciklamaForm.Aciklama}
                    Else : Exit Sub
                    End If
                    ' Data row handles run from 0 to DataRowCount - 1, so each handle is checked
                    ' with IsRowSelected instead of calling GetSelectedRows.
                    For i As Integer = 0 To GridViewFaturaListesi.DataRowCount - 1
                        If GridViewFaturaListesi.IsRowSelected(i) Then
                            KodXml = GridViewFaturaListesi.GetRowCellValue(i, "FATFISEVRNO")
                            Ettn = GridViewFaturaListesi.GetRowCellValue(i, "FATFISETTN")
                            If KodXml <> "" Then
                                Dim edmFatura As New ObredexEntegratorEDM.SFatura
                                ' Both date arguments are Nothing, and the Edm invoice is
                                ' identified by the document number and ETTN of the row.
                                edmFatura.YanitlaFatura(Nothing, Nothing, Yon, KodXml, FatuOnayRed, aciklama, Ettn, "Y", INVOICE_CONTENT_TYPE.XML)
                                ' The success message follows each call that returns without an
                                ' exception, so selecting N rows gives N messages. An exception
                                ' stops the loop, and rows already answered stay answered.
                                Msg.Mesaj("Yanıt Başarıyla Gönderildi ...", False)
                            End If
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " CheckBox process"
    ''' <summary>
    ''' Works only on the Edm grid, with no integrator check. After one confirmation it marks each
    ''' selected row READ or UNREAD, depending on which button raised the event.
    ''' </summary>
    Private Sub btnOkunduOlarakIsaretle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOkunduOlarakIsaretle.ItemClick, btnOkunmadiOlarakIsaretle.ItemClick
        Try
            Dim KodXml As String = ""
            Dim Ettn As String = ""
            ' With no focused row or no selection, nothing happens and no message is shown.
            If GridViewFaturaListesi.FocusedRowHandle >= 0 And GridViewFaturaListesi.SelectedRowsCount > 0 Then
                If Msg.Sor(If(e.Item.Name = btnOkunduOlarakIsaretle.Name, "Okundu Olarak İşaretlensin Mi?", "Okunmadı Olarak İşaretlensin Mi?"), False) = DialogResult.OK Then

                    ' The rows are visited in the same way as in the Edm reply loop. One
                    ' completion message is shown after the loop instead of one per row.
                    For i As Integer = 0 To GridViewFaturaListesi.DataRowCount - 1
                        If GridViewFaturaListesi.IsRowSelected(i) Then
                            KodXml = GridViewFaturaListesi.GetRowCellValue(i, "FATFISEVRNO")
                            Ettn = GridViewFaturaListesi.GetRowCellValue(i, "FATFISETTN")
                            If KodXml <> "" Then
                                Dim edmFatura As New ObredexEntegratorEDM.SFatura
                                If e.Item.Name = btnOkunduOlarakIsaretle.Name Then
                                    edmFatura.OkunduFATURA(Nothing, Nothing, Yon, KodXml, "", "", MarkInvoiceRequestMARKValue.READ, Ettn, "Y", INVOICE_CONTENT_TYPE.XML)
                                ElseIf e.Item.Name = btnOkunmadiOlarakIsaretle.Name Then
                                    edmFatura.OkunduFATURA(Nothing, Nothing, Yon, KodXml, "", "", MarkInvoiceRequestMARKValue.UNREAD, Ettn, "Y", INVOICE_CONTENT_TYPE.XML)
                                End If
                            End If
                        End If
                    Next
                    Msg.Mesaj("İşlem Başarıyla Tamamlandı ...", False)
                Else
                    Msg.Mesaj("Lütfen İşlem Yapmak İçin Seçim Yapınız ...", True)
                    GridViewFaturaListesi.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " Kontör Miktarını Göster"
    ''' <summary>
    ''' Only the Edm branch asks the service for a count. The Uyumsoft branch shows a fixed warning
    ''' and makes no call.
    ''' </summary>
    Private Sub btnKalanKontorMiktari_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKalanKontorMiktari.ItemClick
        Try
            If ObredexCommon.Islemler.EntegratorType = EnumsEntegrator.Uyumsoft Then
                Msg.Mesaj("Kontörün Kalmadı ObredexTechi Ara...", True)
            ElseIf ObredexCommon.Islemler.EntegratorType = EnumsEntegrator.Edm Then
                Dim edmFatura As New ObredexEntegratorEDM.SFatura
                ' The result of KalanKontor is held as an Integer, so a value that can't be
                ' converted raises an exception, which is reported by the Catch.
                Dim kalankontor As Integer = edmFatura.KalanKontor()
                Msg.Mesaj("Kalan Kontor Miktarınız : " & kalankontor, False)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " E-Arsiv Faturayi Görüntüle"
    ''' <summary>
    ''' Opens the viewer modally for the focused Edm row, identified by its ETTN, with the current
    ''' direction. A focused row whose ETTN is Nothing throws on ToString and is reported by the
    ''' Catch.
    ''' </summary>
    Private Sub secGoruntule_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secGoruntule.ButtonClick
        Try
            Dim Ettn As String = GridViewFaturaListesi.GetFocusedRowCellValue("FATFISETTN").ToString.Trim
            Dim FaturaGoruntuleyici As New FrmEGoruntuleyici(FrmEGoruntuleyici.EntegratorType.Edm, FrmEGoruntuleyici.BelgeType.EFatura, Ettn, Yon)
            FaturaGoruntuleyici.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For Uyumsoft, FATFISACIKLAMA1 is the identifier given to the viewer, which is the same
    ''' column the approve, reject and cancel actions use.
    ''' </summary>
    Private Sub secFaturaGoruntule_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secFaturaGoruntule.ButtonClick
        Try
            Dim Ettn As String = GridViewFatList.GetFocusedRowCellValue("FATFISACIKLAMA1").ToString.Trim
            If Ettn <> "" Then
                Dim FaturaGoruntuleyici As New FrmEGoruntuleyici(FrmEGoruntuleyici.EntegratorType.Uyumsoft, FrmEGoruntuleyici.BelgeType.EFatura, Ettn, Yon)
                ' Show, not ShowDialog, so the viewer is modeless and several can be open while
                ' the list stays usable.
                FaturaGoruntuleyici.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " GörüntüleEArsivIptal "
    ''' <summary>
    ''' Only a right-click on a data cell swaps the grid's built-in menu for PopupMenu1. The click
    ''' point is converted to screen coordinates through GridControl1. Errors here are swallowed
    ''' without any message.
    ''' </summary>
    Private Sub GridViewFatList_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridViewFatList.PopupMenuShowing
        Try
            If e.HitInfo.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowCell Then
                e.Allow = False
                PopupMenu1.ShowPopup(GridControl1.PointToScreen(e.Point))
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Works in two passes. First every selected row is checked, then cancellation is attempted, so
    ''' a single non-"E-Arşiv" row blocks the whole batch before any call is made.
    ''' </summary>
    Private Sub btnEArsivIptal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEArsivIptal.ItemClick
        Try
            Dim selectedRows As Integer() = GridViewFatList.GetSelectedRows()
            ' The first offending row becomes the focused row, so the user can see which one
            ' blocked the batch.
            For Each rowHandle2 As Integer In selectedRows
                If GridViewFatList.GetRowCellValue(rowHandle2, "FATFISOZKOD3") <> "E-Arşiv" Then
                    Msg.Mesaj("Sadece E-Arşiv Faturalar İptal Edilebilir ...", True)
                    GridViewFatList.FocusedRowHandle = rowHandle2
                    Exit Sub
                End If
            Next

            Dim KodXml As String = ""
            Dim resCount As Integer = 0
            Dim sonuc As ObredexEntegratorUyumsoft.SFaturaUyumsoft.FlagResponse
            Dim SFat As New ObredexEntegratorUyumsoft.SFatura
            ' Failures show a message for each row but are not counted, and rows with an empty key
            ' are skipped.
            For Each rowHandle As Integer In GridViewFatList.GetSelectedRows()
                KodXml = GridViewFatList.GetRowCellValue(rowHandle, "FATFISACIKLAMA1")
                If KodXml <> "" Then
                    sonuc = SFat.EArsivIptal(KodXml)
                    If sonuc.Value = True Then
                        resCount = resCount + 1
                    Else
                        Msg.Mesaj(sonuc.Message.ToString & vbCrLf + "Fatura No : " & GridViewFatList.GetRowCellValue(rowHandle, "FATFISEVRAKNO1"), True)
                    End If
                End If
            Next
            ' Only successes decide the closing message. Example: 3 rows with 2 successes gives "2
            ' Adet Fatura İptal Edildi ...", while 0 successes gives the selection prompt even
            ' when calls were made and failed.
            If resCount = 0 Then
                Msg.Mesaj("Lütfen Fatura Seçiniz ...", True)
            Else : Msg.Mesaj(resCount & " Adet Fatura İptal Edildi ...", False)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

End Class
