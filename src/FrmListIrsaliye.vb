' Builds a form that lists incoming or outgoing e-dispatch notes, picked by the Yon value given to
' the constructor, through the integrator that Islemler.EntegratorType names. Load sets up both
' grid views and fills the status radio group with items that differ by integrator and direction.
' Listele calls the fetch method for that integrator, which binds its grid, and then toggles the
' archive-related buttons by the archive checkbox. The row actions read the focused or selected
' rows of one grid and call the matching integrator service once per row. The archive and transfer
' actions refetch through IrsaliyeGetirUyumsoft afterwards, and FaturaOnayRedAcik is a nested
' control that wraps one memo editor.
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexIrsaliyeForms
Imports ObredexStokForms
''' <summary>
''' Lists e-dispatch notes for one direction. EDM results fill GridControl2/GridViewIrsaliyeListesi,
''' and Uyumsoft results fill GridControl1/GridViewIrsList. Clearing and export work on the grid of
''' the integrator in use; each other action works on only one of the two grids.
''' </summary>
Public Class FrmListIrsaliye
    ''' <summary>
    ''' Shared message helper. Most Catch blocks report through Msg.Hata, and prompts and notices go
    ''' through Sor and Mesaj.
    ''' </summary>
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Direction fixed at construction. It picks the title, the radio items, which fetch call runs,
    ''' and it is passed to every service call.
    ''' </summary>
    Dim Yon As Yon
    Dim Bekle As Boolean = False

    ''' <summary>
    ''' Runs before Load. It hides the tax id and title filters and the unarchive button;
    ''' btnArsivdenCikar reappears only after a listing with the archive box checked.
    ''' </summary>
    Sub New(ByVal _Yon As Yon)

        InitializeComponent()
        Me.Yon = _Yon
        UserFiltre1.chkArsiv.Text = "Arşivlenmiş e-İrsaliye"
        UserFiltre1.lblGondericiTcVknUnvan.Visible = False
        UserFiltre1.txtTc.Visible = False
        UserFiltre1.txtUnvan.Visible = False
        btnArsivdenCikar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' Both branches hide the same five buttons (reject, approve, the two read marks and
        ' remaining credit). Only the title and the filter label differ by direction, and that
        ' label was already hidden above.
        If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
            Me.Text = "Giden İrsaliye"
            UserFiltre1.lblGondericiTcVknUnvan.Text = "Alıcı TC-VKN / Ünvan"
            btnReddet.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnOnayla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            btnOkunduOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnOkunmadiOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            btnKalanKontorMiktari.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            Me.Text = "Gelen İrsaliye"
            UserFiltre1.lblGondericiTcVknUnvan.Text = "Gönderici TC-VKN / Ünvan"
            btnReddet.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnOnayla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            btnOkunduOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnOkunmadiOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            btnKalanKontorMiktari.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If

    End Sub


    Private Sub FrmIrsaliyeList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Both grid views are registered with the same form Name as their key.
            Dim save As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Dim Grid As New ObredexCommon.Obredex.Views.Grid(GridViewIrsaliyeListesi)
            Dim Grid2 As New ObredexCommon.Obredex.Views.Grid(GridViewIrsList)
            save.EventObject(GridViewIrsaliyeListesi, Me.Name)
            save.EventObject(GridViewIrsList, Me.Name)
            ' ListeAyar(50, True) is applied to both grids whatever the integrator, so the hidden
            ' grid is configured as well.
            Grid.ListeAyar(50, True)
            Grid2.ListeAyar(50, True)

            ' secGoruntule and secIrsaliyeGoruntule raise ButtonClick from in-cell button editors,
            ' which only respond when the view allows editing.
            GridViewIrsaliyeListesi.OptionsBehavior.Editable = True
            GridViewIrsList.OptionsBehavior.Editable = True
            If ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                ' The EDM grid takes the place of the Uyumsoft grid on screen.
                GridControl2.Dock = DockStyle.Fill
                GridControl2.BringToFront()
                ' On this path IrsaliyeGetirEDM uses only the selected position, not the item
                ' value. Here Tümü sits at index 5.
                If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                    UserFiltre1.radioDurum.Properties.Items.Clear()
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Yanıt Bekleyen"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Kabul"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Red"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Kısmi"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Hatalı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(7, "Tümü"))
                    UserFiltre1.radioDurum.SelectedIndex = 5 'tümü
                Else
                    ' Eight items, so Tümü is index 7. IrsaliyeGetirEDM maps index 2 ("Yanıt
                    ' Bekleyen") to "SEND - WAIT_APPLICATION_RESPONSE" and index 3 ("Kabul") to
                    ' "ACCEPTED - SUCCEED".
                    UserFiltre1.radioDurum.Properties.Items.Clear()
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Taslak"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Gönderilecek"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Yanıt Bekleyen"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Kabul"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Red"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Kısmi"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "Hatalı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(8, "Tümü"))
                    UserFiltre1.radioDurum.SelectedIndex = 7 'tümü
                End If
            ElseIf ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Uyumsoft Then
                ' On this path IrsaliyeGetirUyumsoft passes EditValue itself to the service, so
                ' the numeric values matter. Tümü is therefore selected by its value 9999, not by
                ' index.
                If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                    UserFiltre1.radioDurum.Properties.Items.Clear()
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1000, "Onaylandı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1010, "Kısmi Onaylandı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1100, "Onay Bekliyor"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(9999, "Tümü"))
                    UserFiltre1.radioDurum.EditValue = 9999 'tümü
                Else
                    ' Outgoing notes get eight status codes, from 100 (Kuyrukta) to 2000 (Hata),
                    ' plus 9999 for Tümü. The service receives whichever one is chosen.
                    UserFiltre1.radioDurum.Properties.Items.Clear()
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(100, "Kuyrukta"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(200, "İşleniyor"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(300, "GİB'e Gönderildi"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1000, "Onaylandı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1010, "Kısmi Onaylandı"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1100, "Onay Bekliyor"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(2000, "Hata"))
                    UserFiltre1.radioDurum.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(9999, "Tümü"))
                    UserFiltre1.radioDurum.EditValue = 9999 'tümü
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each fetch method catches its own exceptions, so the button toggling below still runs after
    ''' a failed fetch. It also runs when neither integrator type matches and nothing is fetched.
    ''' </summary>
    Private Sub btnListele_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListele.ItemClick
        Try
            If ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Uyumsoft Then
                IrsaliyeGetirUyumsoft()
            ElseIf ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                IrsaliyeGetirEDM()
            End If
            ' With the archive box checked, only unarchive stays usable, and archive, transfer,
            ' reply and reply-check are hidden. Unchecked reverses all five.
            If UserFiltre1.chkArsiv.Checked Then
                btnArsivdenCikar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnArsivle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnIrsaliyeAktar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnYanitla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnYanitKontrol.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                btnArsivdenCikar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnArsivle.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnIrsaliyeAktar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnYanitla.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnYanitKontrol.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the radio position into a status text and binds GridControl2 to DoldurIrsaliyeModel.
    ''' It passes the date range, the direction and the document number, tax id and title filters.
    ''' </summary>
    Sub IrsaliyeGetirEDM()
        Try

            ' The EDM status comes from the radio position, not the item value. The item order
            ' built in Load must stay aligned with these Case numbers. The "Tümü" slot and
            ' positions with no Case (-1) leave DurumKodu empty.
            Dim DurumIndex As Integer = UserFiltre1.radioDurum.SelectedIndex
            Dim DurumKodu As String = ""
            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                ' Example: Gelen with index 3 ("Kısmi") sends "PARTIALACCEPT - SUCCEED", and index
                ' 4 ("Hatalı") sends "ACCEPT - FAILED".
                Select Case DurumIndex
                    Case 0
                        DurumKodu = "RECEIVE - WAIT_SYSTEM_RESPONSE"
                    Case 1
                        DurumKodu = "ACCEPT - SUCCEED"
                    Case 2
                        DurumKodu = "REJECT - SUCCEED"
                    Case 3
                        DurumKodu = "PARTIALACCEPT - SUCCEED"
                    Case 4
                        DurumKodu = "ACCEPT - FAILED"
                    Case 5
                        DurumKodu = ""
                End Select
            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                ' Index 1 gives "Gonderilecek" and index 2 the first SEND status. Indexes 6 and 7
                ' both leave DurumKodu empty.
                Select Case DurumIndex
                    Case 0
                        DurumKodu = "Taslak"
                    Case 1
                        DurumKodu = "Gonderilecek"
                    Case 2
                        DurumKodu = "SEND - WAIT_APPLICATION_RESPONSE"
                    Case 3
                        DurumKodu = "ACCEPTED - SUCCEED"
                    Case 4
                        DurumKodu = "REJECTED - SUCCEED"
                    Case 5
                        DurumKodu = "PARTIALACCEPTED - SUCCEED"
                    Case 6
                        DurumKodu = ""
                    Case 7
                        DurumKodu = ""
                End Select
            End If


            GridViewIrsaliyeListesi.Focus()
            Dim Doldur As New ObredexEntegratorEDM.SIrsaliye
            ' EDM results go to GridControl2, which export and clearing also use. Archive and
            ' transfer read GridViewIrsList instead.
            GridControl2.DataSource = Doldur.DoldurIrsaliyeModel(UserFiltre1.txtBasTar.EditValue, UserFiltre1.txtBitTar.EditValue, Yon,
                                                            UserFiltre1.txtEvrakNo.Text.Trim, UserFiltre1.txtTc.Text.Trim, UserFiltre1.txtUnvan.Text.Trim, "", "Y", ObredexEntegratorEDM.SIrsaliyeEDM.DESPATCH_CONTENT_TYPE.Updateable, DurumKodu)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The inner Try treats any service exception as an empty result. It clears the grid and,
    ''' unless the archive box is checked, shows a "not found" notice instead of an error dialog;
    ''' only failures inside that handling reach Msg.Hata.
    ''' </summary>
    Sub IrsaliyeGetirUyumsoft()
        Try
            Try
                Dim Doldur As New ObredexEntegratorUyumsoft.SIrsaliye
                If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                    ' radioDurum.EditValue carries the status number set in Load, for example 1100
                    ' for Onay Bekliyor or 9999 for Tümü. chkArsiv.EditValue carries the archive
                    ' flag.
                    GridControl1.DataSource = Doldur.GelenIrsaliyeList(UserFiltre1.txtBasTar.EditValue, UserFiltre1.txtBitTar.EditValue, UserFiltre1.radioDurum.EditValue, UserFiltre1.chkArsiv.EditValue, UserFiltre1.txtEvrakNo.Text.Trim)
                ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                    GridControl1.DataSource = Doldur.GidenIrsaliyeList(UserFiltre1.txtBasTar.EditValue, UserFiltre1.txtBitTar.EditValue, UserFiltre1.radioDurum.EditValue, UserFiltre1.chkArsiv.EditValue, UserFiltre1.txtEvrakNo.Text.Trim)
                End If
            Catch ex As Exception
                ' Assigning an empty string empties the grid, and Temizle uses the same idiom.
                GridControl1.DataSource = ""
                If UserFiltre1.chkArsiv.Checked = False Then Msg.Mesaj("İrsaliye Bulunamadı ...", True)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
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
    ''' Resets the dates, tax id and document number and clears only the grid of the integrator in
    ''' use. txtUnvan and the archive box are left as they are.
    ''' </summary>
    Sub Temizle()
        Try
            UserFiltre1.txtBasTar.EditValue = Nothing
            UserFiltre1.txtBitTar.EditValue = Nothing
            UserFiltre1.txtTc.Text = ""
            UserFiltre1.txtEvrakNo.Text = ""
            If ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then GridControl2.DataSource = "" Else GridControl1.DataSource = ""
            ' Count - 1 is the Tümü item in all four lists built by Load, so clearing always
            ' returns to the unfiltered status.
            UserFiltre1.radioDurum.SelectedIndex = UserFiltre1.radioDurum.Properties.Items.Count - 1
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The title comes from the enum name, e.g. Yon.Gelen gives "Gelen İrsaliye Listesi".
            ' The grid of the integrator in use is exported.
            Dim expor As New ObredexForms.FrmExport(If(ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm, GridViewIrsaliyeListesi, GridViewIrsList), Yon.ToString() & " İrsaliye Listesi")
            expor.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both mark buttons, with e.Item.Name choosing READ or NOT_READ. Rows 0 to
    ''' DataRowCount - 1 are walked, and each selected row with a document number or an ETTN gets
    ''' one OkunduIrsaliye call.
    ''' </summary>
    Private Sub btnOkunduOlarakIsaretle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOkunduOlarakIsaretle.ItemClick, btnOkunmadiOlarakIsaretle.ItemClick
        Try

            Dim Sorgu As String = ""
            Dim ettn As String = ""
            ' Nothing happens, and no message is shown, when no row is focused or selected.
            If GridViewIrsaliyeListesi.FocusedRowHandle >= 0 And GridViewIrsaliyeListesi.SelectedRowsCount > 0 Then

                If Msg.Sor(If(e.Item.Name = btnOkunduOlarakIsaretle.Name, "Okundu Olarak İşaretlensin Mi?", "Okunmadı Olarak İşaretlensin Mi?"), False) = DialogResult.OK Then
                    For i As Integer = 0 To GridViewIrsaliyeListesi.DataRowCount - 1
                        If GridViewIrsaliyeListesi.IsRowSelected(i) Then
                            ' A DBNull cell turns into an empty string here. If both values are
                            ' empty the row is skipped by the check below.
                            Sorgu = GridViewIrsaliyeListesi.GetRowCellValue(i, "IRSFISEVRAKNO1").ToString()
                            ettn = GridViewIrsaliyeListesi.GetRowCellValue(i, "IRSFISETTN").ToString()

                            If Sorgu <> "" Or ettn <> "" Then
                                Dim Gonder As New ObredexEntegratorEDM.SIrsaliye

                                If e.Item.Name = btnOkunduOlarakIsaretle.Name Then
                                    Gonder.OkunduIrsaliye(Nothing, Nothing, Yon, Sorgu, "", "", ObredexEntegratorEDM.SIrsaliyeEDM.MarkDespatchRequestMARKValue.READ, ettn)
                                ElseIf e.Item.Name = btnOkunmadiOlarakIsaretle.Name Then
                                    Gonder.OkunduIrsaliye(Nothing, Nothing, Yon, Sorgu, "", "", ObredexEntegratorEDM.SIrsaliyeEDM.MarkDespatchRequestMARKValue.NOT_READ, ettn)
                                End If
                            End If
                        End If
                    Next
                    ' Shown once after the loop, even when no selected row passed the check.
                    Msg.Mesaj("İşlem Başarıyla Tamamlandı ...", False)
                Else
                    Msg.Mesaj("Lütfen İşlem Yapmak İçin Seçim Yapınız ...", True)
                    GridViewIrsaliyeListesi.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On the Edm path, Durum is "KABUL" for btnOnayla and "RED" for btnReddet. Each selected row
    ''' with an ETTN sends its XML cell back with that answer, and a success notice is shown per
    ''' row.
    ''' </summary>
    Private Sub btnOnaylaReddet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReddet.ItemClick, btnOnayla.ItemClick
        Try
            If ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Uyumsoft Then

            ElseIf ObredexCommon.Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                Dim ETTN As String = ""
                Dim base64 As ObredexEntegratorEDM.SIrsaliyeEDM.base64Binary = Nothing
                Dim Durum As String = ""
                If e.Item.Name = btnOnayla.Name Then
                    Durum = "KABUL"
                ElseIf e.Item.Name = btnReddet.Name Then
                    Durum = "RED"
                End If


                If GridViewIrsaliyeListesi.FocusedRowHandle >= 0 And GridViewIrsaliyeListesi.SelectedRowsCount > 0 Then
                    For i As Integer = 0 To GridViewIrsaliyeListesi.DataRowCount - 1
                        If GridViewIrsaliyeListesi.IsRowSelected(i) Then
                            ' GetRowCellValue returns Object, and these lines narrow it implicitly
                            ' to String and base64Binary. If the XML cell holds another type the
                            ' cast throws, Msg.Hata reports it, and any rows after it are not
                            ' answered.
                            ETTN = GridViewIrsaliyeListesi.GetRowCellValue(i, "IRSFISETTN")
                            base64 = GridViewIrsaliyeListesi.GetRowCellValue(i, "XML")
                            If ETTN <> "" Then
                                Dim Geri As New ObredexEntegratorEDM.SIrsaliye
                                Geri.YanitlaIrsaliye(Nothing, Nothing, Yon, ETTN, base64, Durum)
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

    ''' <summary>
    ''' Asks the EDM service for the remaining credit count and shows it in a notice. Any exception
    ''' ends the handler without a message.
    ''' </summary>
    Private Sub btnKalanKontorMiktari_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKalanKontorMiktari.ItemClick
        Try
            Dim GelenGiden As New ObredexEntegratorEDM.SIrsaliye
            Dim KalanKontor As Integer = GelenGiden.KalanKontor()
            Msg.Mesaj("Kalan Kontor Miktarınız : " & KalanKontor, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl2_DataSourceChanged(sender As Object, e As EventArgs) Handles GridControl2.DataSourceChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
    End Sub

    Private Sub secGoruntule_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secGoruntule.ButtonClick
        Try
            ' With no focused row, GetFocusedRowCellValue gives Nothing and ToString throws, which
            ' Msg.Hata reports.
            Dim ETTN As String = GridViewIrsaliyeListesi.GetFocusedRowCellValue("IRSFISETTN").ToString.Trim
            ' The EDM viewer opens modally for the focused row of GridViewIrsaliyeListesi.
            Dim IrsaliyeGoruntuleyici As New FrmEGoruntuleyici(FrmEGoruntuleyici.EntegratorType.Edm, FrmEGoruntuleyici.BelgeType.EIrsaliye, ETTN, Yon)
            IrsaliyeGoruntuleyici.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rows in GridViewIrsList keep the ETTN in IRSFISACIKLAMA1, not IRSFISETTN. The viewer opens
    ''' modeless with Show, so several can be open at once.
    ''' </summary>
    Private Sub secIrsaliyeGoruntule_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secIrsaliyeGoruntule.ButtonClick
        Try
            Dim ETTN As String = GridViewIrsList.GetFocusedRowCellValue("IRSFISACIKLAMA1").ToString.Trim
            If ETTN <> "" Then
                Dim IrsaliyeGoruntuleyici As New FrmEGoruntuleyici(FrmEGoruntuleyici.EntegratorType.Uyumsoft, FrmEGoruntuleyici.BelgeType.EIrsaliye, ETTN, Yon)
                IrsaliyeGoruntuleyici.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYanitKontrol_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYanitKontrol.ItemClick
        ' Opens FrmListIrsaliyeKalem for the focused row's ETTN with 1 as the second argument,
        ' where btnYanitla passes 0.
        If (GridViewIrsList.FocusedRowHandle >= 0) Then
            Dim IrsEtn As String = GridViewIrsList.GetFocusedRowCellValue("IRSFISACIKLAMA1")
            Dim irsaliyeKalem As New FrmListIrsaliyeKalem(IrsEtn, 1)
            irsaliyeKalem.Show()
        End If
    End Sub

    Private Sub btnYanitla_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYanitla.ItemClick
        ' Same as btnYanitKontrol except that the second argument is 0.
        If (GridViewIrsList.FocusedRowHandle >= 0) Then
            Dim IrsEtn As String = GridViewIrsList.GetFocusedRowCellValue("IRSFISACIKLAMA1")
            Dim irsaliyeKalem As New FrmListIrsaliyeKalem(IrsEtn, 0)
            irsaliyeKalem.Show()
        End If
    End Sub

    ''' <summary>
    ''' For each selected row with an ETTN, it loads the note's lines through IrsaliyeHareketList
    ''' and opens one modeless FrmStokEslestirme per note.
    ''' </summary>
    Private Sub btnIrsaliyeAktar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIrsaliyeAktar.ItemClick
        Try
            If Not GridViewIrsList.FocusedRowHandle < 0 Then
                ' Only the focused-row check guards the loop. Every selected row is processed, not
                ' just the focused one.
                Dim FocusRows As Integer() = GridViewIrsList.GetSelectedRows() ' handle of all the selected rows

                For Each FocusRow As Integer In FocusRows
                    ' A null cell gives Nothing. VB compares Nothing equal to "", so rows
                    ' without an ETTN are skipped by the next check.
                    Dim IrsEtn As String = GridViewIrsList.GetRowCellValue(FocusRow, "IRSFISACIKLAMA1")
                    If IrsEtn <> "" Then
                        Dim _Irs As New ObredexEntegratorUyumsoft.SIrsaliye
                        Dim Irsaliye As ObredexCommon.Obredex.Data.Eta.Models.ModelIrsaliyeGrup.IRSFIS
                        Irsaliye = _Irs.IrsaliyeHareketList(IrsEtn)
                        Dim EslestirmeForm As New FrmStokEslestirme(Irsaliye, IrsEtn)
                        EslestirmeForm.Show()
                    End If
                Next
            End If

            ' Runs right after the matching forms open, because Show does not wait for them to
            ' close.
            IrsaliyeGetirUyumsoft()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by archive and unarchive, with e.Item.Name choosing the flag for IrsaliyeArsivle
    ''' (True archives, False restores). Successes and failures are counted separately, and each
    ''' failure shows the service message with the note number.
    ''' </summary>
    Private Sub btnArsivle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArsivle.ItemClick, btnArsivdenCikar.ItemClick
        Try
            Dim ArsiveCikan As Integer = 0
            Dim ArsiveCikmayan As Integer = 0
            If Not GridViewIrsList.FocusedRowHandle < 0 Then
                Dim FocusRows As Integer() = GridViewIrsList.GetSelectedRows() ' handle of all the selected rows
                For Each FocusRow As Integer In FocusRows
                    Dim IrsEtn As String = GridViewIrsList.GetRowCellValue(FocusRow, "IRSFISACIKLAMA1")
                    If IrsEtn <> "" Then
                        Dim Irsaliye As New ObredexEntegratorUyumsoft.SIrsaliye
                        Dim Arsivle As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.FlagResponse
                        Select Case e.Item.Name
                            Case btnArsivle.Name : Arsivle = Irsaliye.IrsaliyeArsivle(IrsEtn, True)
                            Case btnArsivdenCikar.Name : Arsivle = Irsaliye.IrsaliyeArsivle(IrsEtn, False)
                        End Select

                        ' In a single-line If, every colon-joined statement after Else belongs to
                        ' the Else, so ArsiveCikmayan grows only on failure. Example: three
                        ' selected rows where two succeed and one fails give one error dialog,
                        ' then "2 Adet İrsaliye Arşivlendi".
                        If Arsivle.Value Then ArsiveCikan += 1 Else Msg.Mesaj(Arsivle.Message.ToString & vbNewLine & "Irsaliye No : " & GridViewIrsList.GetRowCellValue(FocusRow, "IRSFISEVRAKNO1"), True) : ArsiveCikmayan += 1
                    End If
                Next
            End If
            ' Both counters are zero when no row was focused or no selected row had an ETTN. The
            ' handler then exits without refetching; with only failures it skips the summary but
            ' still refetches.
            If (ArsiveCikan = 0 And ArsiveCikmayan = 0) Then Msg.Mesaj("Lütfen İrsaliye Seçiniz ...", True) : Exit Sub
            If ArsiveCikan > 0 Then
                Select Case e.Item.Name
                    Case btnArsivle.Name : Msg.Mesaj(ArsiveCikan & " Adet İrsaliye Arşivlendi ...", False)
                    Case btnArsivdenCikar.Name : Msg.Mesaj(ArsiveCikan & " Adet İrsaliye Arşivden Çıkarıldı ...", False)
                End Select
            End If

            ' Refetches through IrsaliyeGetirUyumsoft with the current filters, so the grid
            ' reflects the new archive state.
            IrsaliyeGetirUyumsoft()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A top-docked user control, 100 pixels high, whose only content is a memo editor inside a
    ''' LayoutControl.
    ''' </summary>
    Public Class FaturaOnayRedAcik
        Inherits DevExpress.XtraEditors.XtraUserControl

        Private WithEvents txtAciklama As New DevExpress.XtraEditors.MemoEdit

        ''' <summary>
        ''' Reads the editor's Text and writes its EditValue.
        ''' </summary>
        Public Property Aciklama As String
            Get
                Return txtAciklama.Text
            End Get
            Set(ByVal value As String)
                txtAciklama.EditValue = value
            End Set
        End Property
        Public Sub New()

            Dim _panel As New DevExpress.XtraLayout.LayoutControl

            _panel.Dock = DockStyle.Fill
            ' An empty caption with TextVisible False lets the memo fill the layout item without a
            ' label.
            _panel.AddItem(String.Empty, txtAciklama).TextVisible = False

            txtAciklama.Text = ""
            Me.Controls.Add(_panel)

            Me.Height = 100
            Me.Dock = DockStyle.Top
        End Sub
    End Class
End Class
