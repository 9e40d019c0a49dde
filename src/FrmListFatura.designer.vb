Partial Class FrmListFatura
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnListele = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTemizle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnOkunduOlarakIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOkunmadiOlarakIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKalanKontorMiktari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnayla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReddet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEArsivIptal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFaturaAktar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArsivle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArsivdenCikar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFaturaListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secGoruntule = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFatList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Görüntüle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secFaturaGoruntule = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn79 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IptalMi = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmodul = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn65 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn76 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn77 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn78 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn80 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn81 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn117 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn84 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UserFiltre1 = New VelveTix.userFiltre()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFaturaListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secGoruntule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFatList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secFaturaGoruntule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IptalMi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmodul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnListele, Me.btnTemizle, Me.btnDisaVer, Me.btnYazdir, Me.btnKapat, Me.btnOnayla, Me.btnReddet, Me.BarSubItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.btnOkunduOlarakIsaretle, Me.btnOkunmadiOlarakIsaretle, Me.btnKalanKontorMiktari, Me.BarButtonItem3, Me.BarButtonItem4, Me.btnEArsivIptal, Me.btnArsivle, Me.btnArsivdenCikar, Me.btnFaturaAktar})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 21
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListele, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTemizle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.Text = "Main menu"
        '
        'btnListele
        '
        Me.btnListele.Caption = "Listele"
        Me.btnListele.Id = 0
        Me.btnListele.ImageOptions.Image = My.Resources.Resources.chartsshowlegend_16x162
        Me.btnListele.ImageOptions.LargeImage = My.Resources.Resources.chartsshowlegend_32x322
        Me.btnListele.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnListele.Name = "btnListele"
        '
        'btnTemizle
        '
        Me.btnTemizle.Caption = "Temizle"
        Me.btnTemizle.Id = 1
        Me.btnTemizle.ImageOptions.Image = My.Resources.Resources.clear_16x163
        Me.btnTemizle.ImageOptions.LargeImage = My.Resources.Resources.clear_32x323
        Me.btnTemizle.Name = "btnTemizle"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 2
        Me.btnDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x163
        Me.btnDisaVer.ImageOptions.LargeImage = My.Resources.Resources.exportfile_32x323
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 3
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x162
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x322
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem1.Caption = "İşlemler"
        Me.BarSubItem1.Id = 7
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnOkunduOlarakIsaretle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOkunmadiOlarakIsaretle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKalanKontorMiktari, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOnayla, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReddet), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEArsivIptal, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFaturaAktar, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnArsivle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnArsivdenCikar, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnOkunduOlarakIsaretle
        '
        Me.btnOkunduOlarakIsaretle.Caption = "Okundu Olarak İşaretle"
        Me.btnOkunduOlarakIsaretle.Id = 10
        Me.btnOkunduOlarakIsaretle.ImageOptions.Image = My.Resources.Resources.groupheader_16x161
        Me.btnOkunduOlarakIsaretle.ImageOptions.LargeImage = My.Resources.Resources.groupheader_32x321
        Me.btnOkunduOlarakIsaretle.Name = "btnOkunduOlarakIsaretle"
        '
        'btnOkunmadiOlarakIsaretle
        '
        Me.btnOkunmadiOlarakIsaretle.Caption = "Okunmadı Olarak İşaretle"
        Me.btnOkunmadiOlarakIsaretle.Id = 11
        Me.btnOkunmadiOlarakIsaretle.ImageOptions.Image = My.Resources.Resources.removegroupheader_16x16
        Me.btnOkunmadiOlarakIsaretle.ImageOptions.LargeImage = My.Resources.Resources.removegroupheader_32x32
        Me.btnOkunmadiOlarakIsaretle.Name = "btnOkunmadiOlarakIsaretle"
        '
        'btnKalanKontorMiktari
        '
        Me.btnKalanKontorMiktari.Caption = "Kalan Kontör Miktarı"
        Me.btnKalanKontorMiktari.Id = 12
        Me.btnKalanKontorMiktari.ImageOptions.Image = My.Resources.Resources.bosale_16x161
        Me.btnKalanKontorMiktari.ImageOptions.LargeImage = My.Resources.Resources.bosale_32x321
        Me.btnKalanKontorMiktari.Name = "btnKalanKontorMiktari"
        '
        'btnOnayla
        '
        Me.btnOnayla.Caption = "Onay"
        Me.btnOnayla.Id = 5
        Me.btnOnayla.ImageOptions.Image = My.Resources.Resources.checkbox_16x161
        Me.btnOnayla.ImageOptions.LargeImage = My.Resources.Resources.checkbox_32x321
        Me.btnOnayla.Name = "btnOnayla"
        '
        'btnReddet
        '
        Me.btnReddet.Caption = "Red"
        Me.btnReddet.Id = 6
        Me.btnReddet.ImageOptions.Image = My.Resources.Resources.close_16x165
        Me.btnReddet.ImageOptions.LargeImage = My.Resources.Resources.close_32x324
        Me.btnReddet.Name = "btnReddet"
        '
        'btnEArsivIptal
        '
        Me.btnEArsivIptal.Caption = "E-Arşiv İptal"
        Me.btnEArsivIptal.Id = 17
        Me.btnEArsivIptal.ImageOptions.Image = My.Resources.Resources.close_16x1610
        Me.btnEArsivIptal.ImageOptions.LargeImage = My.Resources.Resources.close_32x327
        Me.btnEArsivIptal.Name = "btnEArsivIptal"
        '
        'btnFaturaAktar
        '
        Me.btnFaturaAktar.Caption = "Fatura Aktar"
        Me.btnFaturaAktar.Id = 20
        Me.btnFaturaAktar.ImageOptions.Image = My.Resources.Resources.updatefield_16x162
        Me.btnFaturaAktar.ImageOptions.LargeImage = My.Resources.Resources.updatefield_32x322
        Me.btnFaturaAktar.Name = "btnFaturaAktar"
        '
        'btnArsivle
        '
        Me.btnArsivle.Caption = "Arşivle"
        Me.btnArsivle.Id = 18
        Me.btnArsivle.ImageOptions.Image = My.Resources.Resources.addnewdatasource_16x16
        Me.btnArsivle.Name = "btnArsivle"
        '
        'btnArsivdenCikar
        '
        Me.btnArsivdenCikar.Caption = "Arşivden Çıkar"
        Me.btnArsivdenCikar.Id = 19
        Me.btnArsivdenCikar.ImageOptions.Image = My.Resources.Resources.deletedatasource_16x161
        Me.btnArsivdenCikar.ImageOptions.LargeImage = My.Resources.Resources.deletedatasource_32x321
        Me.btnArsivdenCikar.Name = "btnArsivdenCikar"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x163
        Me.btnKapat.ImageOptions.LargeImage = My.Resources.Resources.close_32x322
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1098, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 618)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1098, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 594)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1098, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 594)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Okundu Olarak İşaretle"
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Okunmadı "
        Me.BarButtonItem2.Id = 9
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Onay"
        Me.BarButtonItem3.Id = 15
        Me.BarButtonItem3.ImageOptions.Image = My.Resources.Resources.checkbox_16x162
        Me.BarButtonItem3.ImageOptions.LargeImage = My.Resources.Resources.checkbox_32x322
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Red"
        Me.BarButtonItem4.Id = 16
        Me.BarButtonItem4.ImageOptions.Image = My.Resources.Resources.close_16x1610
        Me.BarButtonItem4.ImageOptions.LargeImage = My.Resources.Resources.close_32x326
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(74, 416)
        Me.GridControl2.MainView = Me.GridViewFaturaListesi
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secGoruntule})
        Me.GridControl2.Size = New System.Drawing.Size(1012, 190)
        Me.GridControl2.TabIndex = 5
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFaturaListesi})
        '
        'GridViewFaturaListesi
        '
        Me.GridViewFaturaListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn45, Me.GridColumn1, Me.GridColumn3, Me.GridColumn2, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn10, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn41, Me.GridColumn40, Me.GridColumn39, Me.GridColumn38, Me.GridColumn37, Me.GridColumn36, Me.GridColumn35, Me.GridColumn34, Me.GridColumn33, Me.GridColumn44, Me.GridColumn43, Me.GridColumn42, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32})
        Me.GridViewFaturaListesi.GridControl = Me.GridControl2
        Me.GridViewFaturaListesi.Name = "GridViewFaturaListesi"
        Me.GridViewFaturaListesi.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewFaturaListesi.OptionsSelection.MultiSelect = True
        Me.GridViewFaturaListesi.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Görüntüle"
        Me.GridColumn45.ColumnEdit = Me.secGoruntule
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 1
        Me.GridColumn45.Width = 65
        '
        'secGoruntule
        '
        Me.secGoruntule.AutoHeight = False
        ImageOptions5.Image = My.Resources.Resources.show_16x162
        ToolTipItem13.Text = "Görüntülemek İçin Tıklayınız ..."
        SuperToolTip12.Items.Add(ToolTipItem13)
        Me.secGoruntule.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, ImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secGoruntule.Name = "secGoruntule"
        Me.secGoruntule.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Gönderici"
        Me.GridColumn1.FieldName = "FATFISGONDERICI"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 20
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Gönderici Ünvan"
        Me.GridColumn3.FieldName = "FATFISGONDERICIUNVAN"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 20
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Alıcı"
        Me.GridColumn2.FieldName = "FATFISALICI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 4
        Me.GridColumn2.Width = 20
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Alıcı Ünvan"
        Me.GridColumn4.FieldName = "FATFISALICIUNVAN"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 20
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Fatura Tarihi"
        Me.GridColumn5.DisplayFormat.FormatString = "d"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn5.FieldName = "FATFISTAR"
        Me.GridColumn5.GroupFormat.FormatString = "d"
        Me.GridColumn5.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        Me.GridColumn5.Width = 20
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Tarih Durum"
        Me.GridColumn6.FieldName = "FATFISTARDURUM"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 7
        Me.GridColumn6.Width = 20
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Gönderici Etiket"
        Me.GridColumn7.FieldName = "FATFISGONDERICIETIKET"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 8
        Me.GridColumn7.Width = 20
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Alıcı Etiket"
        Me.GridColumn8.FieldName = "FATFISALICIETIKET"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 9
        Me.GridColumn8.Width = 20
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Senaryo"
        Me.GridColumn9.FieldName = "FATFISSENARYO"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 10
        Me.GridColumn9.Width = 20
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Entegratör Durum"
        Me.GridColumn11.FieldName = "FATFISENTDURUM"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 12
        Me.GridColumn11.Width = 20
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Entegratör Durum Açıklaması"
        Me.GridColumn10.FieldName = "FATFISENTDURUMACIK"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 11
        Me.GridColumn10.Width = 20
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "GIB Kodu"
        Me.GridColumn12.FieldName = "FATFISGIBKOD"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 13
        Me.GridColumn12.Width = 20
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GIB Kodu Durum"
        Me.GridColumn13.FieldName = "FATFISGIBKODDURUM"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 14
        Me.GridColumn13.Width = 20
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "GIB Kodu Açıklaması"
        Me.GridColumn14.FieldName = "FATFISGIBKODACIK"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 15
        Me.GridColumn14.Width = 20
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Uygulama Yanıt Kodu"
        Me.GridColumn15.FieldName = "FATFISUYGYANITKOD"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 16
        Me.GridColumn15.Width = 20
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Uygulama Yanıt Açıklaması"
        Me.GridColumn16.FieldName = "FATFISUYGYANITACIK"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 17
        Me.GridColumn16.Width = 20
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Entegratör Tarihi"
        Me.GridColumn17.FieldName = "FATFISENTTAR"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 18
        Me.GridColumn17.Width = 20
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Entegratör Tarihi Durum"
        Me.GridColumn18.FieldName = "FATFISENTTARDURUM"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 19
        Me.GridColumn18.Width = 20
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Zarf Id"
        Me.GridColumn19.FieldName = "FATFISZARFID"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 20
        Me.GridColumn19.Width = 20
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "İnternet Satışı"
        Me.GridColumn20.FieldName = "FATFISINTSATIS"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 21
        Me.GridColumn20.Width = 20
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "E-Arşiv veya İntenet Satış"
        Me.GridColumn21.FieldName = "FATFISEARSIVINTSATIS"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 22
        Me.GridColumn21.Width = 20
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "İntenet Satışı Detayları"
        Me.GridColumn22.FieldName = "FATFISINTSATDETAY"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 23
        Me.GridColumn22.Width = 20
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Üretilecek Seri Bilgisi"
        Me.GridColumn23.FieldName = "FATFISURTSERINO"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 24
        Me.GridColumn23.Width = 20
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Gümrük Seri No"
        Me.GridColumn24.FieldName = "FATFISGUMRUKREFNO"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 25
        Me.GridColumn24.Width = 20
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Gümrük Tescil No"
        Me.GridColumn25.FieldName = "FATFISGUMRUKTESCILNO"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 26
        Me.GridColumn25.Width = 20
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "İhracat Tarihi"
        Me.GridColumn26.FieldName = "FATFISGUMRUKIHRTAR"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 27
        Me.GridColumn26.Width = 20
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Fatura Tipi"
        Me.GridColumn27.FieldName = "FATFISFATTIP"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 28
        Me.GridColumn27.Width = 20
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Fatura Gönderim Tipi"
        Me.GridColumn41.FieldName = "FATFISGONTYPE"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.AllowEdit = False
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 30
        Me.GridColumn41.Width = 20
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "UUID"
        Me.GridColumn40.FieldName = "FATFISZARFUUID"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 32
        Me.GridColumn40.Width = 20
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "E-Arşiv Rapor Tarihi"
        Me.GridColumn39.FieldName = "FATFISEARSIVRAPTAR"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 34
        Me.GridColumn39.Width = 20
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "E-Arşiv Durum Kodu"
        Me.GridColumn38.FieldName = "FATFISRAPDURUMKOD"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowEdit = False
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 36
        Me.GridColumn38.Width = 20
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "E-Arşiv Rapor Durum Açıklaması"
        Me.GridColumn37.FieldName = "FATFISRAPDURUMACIK"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 38
        Me.GridColumn37.Width = 20
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "E-Arşiv İptal Zarf Id"
        Me.GridColumn36.FieldName = "FATFISEARSIVIPTALRAPZARFUUID"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowEdit = False
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 39
        Me.GridColumn36.Width = 20
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "E-Arşiv İptal Rapor Tarihi"
        Me.GridColumn35.FieldName = "FATFISEARSIVIPTTAR"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowEdit = False
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 40
        Me.GridColumn35.Width = 20
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "E-Arşiv Rapor Durum Kodu"
        Me.GridColumn34.FieldName = "FATFISEARSIVIPTRAPDURUMKOD"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 29
        Me.GridColumn34.Width = 20
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "E-Arşiv Rapor Durum Açıklaması"
        Me.GridColumn33.FieldName = "FATFISEARSIVIPTRAPDURUMACIK"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowEdit = False
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 41
        Me.GridColumn33.Width = 20
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "ERP Ref No"
        Me.GridColumn44.FieldName = "FATFISERPREF"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.AllowEdit = False
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 42
        Me.GridColumn44.Width = 20
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Gelen/Giden"
        Me.GridColumn43.FieldName = "FATFISTIP"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.AllowEdit = False
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 43
        Me.GridColumn43.Width = 20
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "İhracat Tarihi Dikkate Alınsın Mı?"
        Me.GridColumn42.FieldName = "FATFISGUMRRUKIHRTARKONT"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.Width = 20
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Telefon No"
        Me.GridColumn28.FieldName = "FATFISTELNO"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 31
        Me.GridColumn28.Width = 20
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Okundu Mu?"
        Me.GridColumn29.FieldName = "FATFISOKUNDUFLAG"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 33
        Me.GridColumn29.Width = 20
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "ETTN"
        Me.GridColumn30.FieldName = "FATFISETTN"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 35
        Me.GridColumn30.Width = 20
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Evrak No"
        Me.GridColumn31.FieldName = "FATFISEVRNO"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 37
        Me.GridColumn31.Width = 20
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "XML"
        Me.GridColumn32.FieldName = "XML"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowEdit = False
        Me.GridColumn32.Width = 20
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridViewFatList
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secKullanici, Me.secmodul, Me.IptalMi, Me.secFaturaGoruntule})
        Me.GridControl1.Size = New System.Drawing.Size(1094, 442)
        Me.GridControl1.TabIndex = 15
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFatList})
        '
        'GridViewFatList
        '
        Me.GridViewFatList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 8.75!, System.Drawing.FontStyle.Bold)
        Me.GridViewFatList.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFatList.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewFatList.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewFatList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewFatList.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewFatList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Görüntüle, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn79, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.GridColumn59, Me.GridColumn60, Me.GridColumn61, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64, Me.GridColumn65, Me.GridColumn66, Me.GridColumn67, Me.GridColumn68, Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn74, Me.GridColumn75, Me.GridColumn76, Me.GridColumn77, Me.GridColumn78, Me.GridColumn80, Me.GridColumn81, Me.GridColumn117, Me.GridColumn84})
        Me.GridViewFatList.GridControl = Me.GridControl1
        Me.GridViewFatList.Name = "GridViewFatList"
        Me.GridViewFatList.OptionsBehavior.Editable = False
        Me.GridViewFatList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewFatList.OptionsSelection.MultiSelect = True
        Me.GridViewFatList.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewFatList.OptionsView.ColumnAutoWidth = False
        Me.GridViewFatList.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewFatList.OptionsView.ShowFooter = True
        Me.GridViewFatList.OptionsView.ShowGroupPanel = False
        Me.GridViewFatList.OptionsView.ShowIndicator = False
        '
        'Görüntüle
        '
        Me.Görüntüle.Caption = "Görüntüle"
        Me.Görüntüle.ColumnEdit = Me.secFaturaGoruntule
        Me.Görüntüle.Name = "Görüntüle"
        Me.Görüntüle.Visible = True
        Me.Görüntüle.VisibleIndex = 1
        '
        'secFaturaGoruntule
        '
        Me.secFaturaGoruntule.AutoHeight = False
        ImageOptions6.Image = My.Resources.Resources.show_16x163
        ToolTipItem14.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem14.Text = "<b>Görüntülemek İçin Tıklayınız ...</b>"
        SuperToolTip13.Items.Add(ToolTipItem14)
        Me.secFaturaGoruntule.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, ImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secFaturaGoruntule.ContextImageOptions.Image = My.Resources.Resources.show_16x164
        Me.secFaturaGoruntule.Name = "secFaturaGoruntule"
        Me.secFaturaGoruntule.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "Tarih"
        Me.GridColumn46.FieldName = "FATFISTAR"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.OptionsColumn.AllowEdit = False
        Me.GridColumn46.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "FATFISTAR", "{0:n0}")})
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 2
        Me.GridColumn46.Width = 81
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Ref No"
        Me.GridColumn47.FieldName = "FATFISREFNO"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.OptionsColumn.AllowEdit = False
        Me.GridColumn47.Width = 81
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Fiş Tipi"
        Me.GridColumn48.FieldName = "FATFTKOD"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.OptionsColumn.AllowEdit = False
        Me.GridColumn48.Width = 81
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "Cari Kod"
        Me.GridColumn49.FieldName = "FATFISCARKOD"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.OptionsColumn.AllowEdit = False
        Me.GridColumn49.Width = 89
        '
        'GridColumn79
        '
        Me.GridColumn79.Caption = "Vergi Numarası"
        Me.GridColumn79.FieldName = "FATFISVERHESNO"
        Me.GridColumn79.Name = "GridColumn79"
        Me.GridColumn79.OptionsColumn.AllowEdit = False
        Me.GridColumn79.Visible = True
        Me.GridColumn79.VisibleIndex = 4
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "Cari Ünvan"
        Me.GridColumn50.FieldName = "FATFISCARUNVAN"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 5
        Me.GridColumn50.Width = 89
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "Fatura No"
        Me.GridColumn51.FieldName = "FATFISEVRAKNO1"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.AllowEdit = False
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 3
        Me.GridColumn51.Width = 81
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "Bilgi İşlem No"
        Me.GridColumn52.FieldName = "FATFISEVRAKNO2"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.AllowEdit = False
        Me.GridColumn52.Width = 81
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "Özel Kod 1"
        Me.GridColumn53.FieldName = "FATFISOZKOD1"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsColumn.AllowEdit = False
        Me.GridColumn53.Width = 89
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "Özel Kod 2"
        Me.GridColumn54.FieldName = "FATFISOZKOD2"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        Me.GridColumn54.Width = 89
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "Özel Kod 3"
        Me.GridColumn55.FieldName = "FATFISOZKOD3"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.AllowEdit = False
        Me.GridColumn55.Width = 89
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Depo Kodu"
        Me.GridColumn56.FieldName = "FATFISANADEPO"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.AllowEdit = False
        Me.GridColumn56.Width = 89
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "İptal Mi ?"
        Me.GridColumn57.ColumnEdit = Me.IptalMi
        Me.GridColumn57.FieldName = "FATFISIPTALFLAG"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.OptionsColumn.AllowEdit = False
        Me.GridColumn57.Width = 89
        '
        'IptalMi
        '
        Me.IptalMi.AutoHeight = False
        Me.IptalMi.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.IptalMi.Name = "IptalMi"
        Me.IptalMi.ValueGrayed = ""
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "Kaynak Modül"
        Me.GridColumn58.ColumnEdit = Me.secmodul
        Me.GridColumn58.FieldName = "FATFISKAYNAK"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.OptionsColumn.AllowEdit = False
        Me.GridColumn58.Width = 71
        '
        'secmodul
        '
        Me.secmodul.AutoHeight = False
        Me.secmodul.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secmodul.Name = "secmodul"
        Me.secmodul.NullText = ""
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "İrsaliye Tarihi"
        Me.GridColumn59.FieldName = "FATFISIRSTAR"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.OptionsColumn.AllowEdit = False
        Me.GridColumn59.Width = 89
        '
        'GridColumn60
        '
        Me.GridColumn60.Caption = "İrsaliye No"
        Me.GridColumn60.FieldName = "FATFISIRSNO"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.OptionsColumn.AllowEdit = False
        Me.GridColumn60.Width = 89
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "Mal Toplamı"
        Me.GridColumn61.DisplayFormat.FormatString = "n2"
        Me.GridColumn61.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn61.FieldName = "FATFISMALTOP"
        Me.GridColumn61.GroupFormat.FormatString = "n2"
        Me.GridColumn61.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.OptionsColumn.AllowEdit = False
        Me.GridColumn61.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FATFISMALTOP", "{0:n2}")})
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 7
        Me.GridColumn61.Width = 89
        '
        'GridColumn62
        '
        Me.GridColumn62.Caption = "KDV Tutarı"
        Me.GridColumn62.DisplayFormat.FormatString = "n2"
        Me.GridColumn62.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn62.FieldName = "FATFISKDVTUTARI"
        Me.GridColumn62.GroupFormat.FormatString = "n2"
        Me.GridColumn62.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.OptionsColumn.AllowEdit = False
        Me.GridColumn62.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FATFISKDVTUTARI", "{0:n2}")})
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 10
        Me.GridColumn62.Width = 56
        '
        'GridColumn63
        '
        Me.GridColumn63.Caption = "Tevkifat"
        Me.GridColumn63.DisplayFormat.FormatString = "n3"
        Me.GridColumn63.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn63.FieldName = "FATFISTEVTUTAR"
        Me.GridColumn63.GroupFormat.FormatString = "n3"
        Me.GridColumn63.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsColumn.AllowEdit = False
        Me.GridColumn63.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FATFISTEVTUTAR", "{0:n3}")})
        Me.GridColumn63.Width = 89
        '
        'GridColumn64
        '
        Me.GridColumn64.Caption = "Genel Toplam"
        Me.GridColumn64.DisplayFormat.FormatString = "n2"
        Me.GridColumn64.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn64.FieldName = "FATFISGENTOPLAM"
        Me.GridColumn64.GroupFormat.FormatString = "n2"
        Me.GridColumn64.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.OptionsColumn.AllowEdit = False
        Me.GridColumn64.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FATFISGENTOPLAM", "{0:n2}")})
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 11
        Me.GridColumn64.Width = 103
        '
        'GridColumn65
        '
        Me.GridColumn65.Caption = "Fiş Tip Açıklama"
        Me.GridColumn65.FieldName = "FATFTACIKLAMA"
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.OptionsColumn.AllowEdit = False
        Me.GridColumn65.Width = 115
        '
        'GridColumn66
        '
        Me.GridColumn66.Caption = "Vade Tarihi"
        Me.GridColumn66.DisplayFormat.FormatString = "d"
        Me.GridColumn66.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn66.FieldName = "FATFISVADETAR"
        Me.GridColumn66.GroupFormat.FormatString = "d"
        Me.GridColumn66.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.OptionsColumn.AllowEdit = False
        '
        'GridColumn67
        '
        Me.GridColumn67.Caption = "E-Fatura"
        Me.GridColumn67.FieldName = "FATFISEFATFLAG"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.OptionsColumn.AllowEdit = False
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "Kdv Matrahı"
        Me.GridColumn68.DisplayFormat.FormatString = "n2"
        Me.GridColumn68.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn68.FieldName = "FATFISKDVMATRAHI"
        Me.GridColumn68.GroupFormat.FormatString = "n2"
        Me.GridColumn68.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.OptionsColumn.AllowEdit = False
        Me.GridColumn68.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FATFISKDVMATRAHI", "{0:n2}")})
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 8
        '
        'GridColumn69
        '
        Me.GridColumn69.Caption = "Döviz Toplamı"
        Me.GridColumn69.DisplayFormat.FormatString = "n2"
        Me.GridColumn69.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn69.FieldName = "FATFISGENDOVTOP"
        Me.GridColumn69.GroupFormat.FormatString = "n2"
        Me.GridColumn69.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.OptionsColumn.AllowEdit = False
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "Döviz Kuru"
        Me.GridColumn70.DisplayFormat.FormatString = "n2"
        Me.GridColumn70.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn70.FieldName = "FATFISDOVKUR"
        Me.GridColumn70.GroupFormat.FormatString = "n2"
        Me.GridColumn70.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.OptionsColumn.AllowEdit = False
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "Döviz Kodu"
        Me.GridColumn71.FieldName = "FATFISDOVKOD"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.OptionsColumn.AllowEdit = False
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 6
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "İndirim Toplamı"
        Me.GridColumn72.DisplayFormat.FormatString = "n2"
        Me.GridColumn72.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn72.FieldName = "FATFISGENINDTOP"
        Me.GridColumn72.GroupFormat.FormatString = "n2"
        Me.GridColumn72.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.OptionsColumn.AllowEdit = False
        Me.GridColumn72.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FATFISGENINDTOP", "{0:n2}")})
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 9
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "Satıcı Kodu"
        Me.GridColumn73.FieldName = "FATFISSATKOD"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.OptionsColumn.AllowEdit = False
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "Masraf Merkezi"
        Me.GridColumn74.FieldName = "FATFISMASMER"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.OptionsColumn.AllowEdit = False
        '
        'GridColumn75
        '
        Me.GridColumn75.Caption = "Ekleyen"
        Me.GridColumn75.ColumnEdit = Me.secKullanici
        Me.GridColumn75.FieldName = "EKLEYEN"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.OptionsColumn.AllowEdit = False
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKullanici.Name = "secKullanici"
        '
        'GridColumn76
        '
        Me.GridColumn76.Caption = "Ekleme Tarihi"
        Me.GridColumn76.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn76.FieldName = "EKLEMETARIHI"
        Me.GridColumn76.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn76.Name = "GridColumn76"
        Me.GridColumn76.OptionsColumn.AllowEdit = False
        '
        'GridColumn77
        '
        Me.GridColumn77.Caption = "Güncelleyen"
        Me.GridColumn77.ColumnEdit = Me.secKullanici
        Me.GridColumn77.FieldName = "GUNCELLEYEN"
        Me.GridColumn77.Name = "GridColumn77"
        Me.GridColumn77.OptionsColumn.AllowEdit = False
        '
        'GridColumn78
        '
        Me.GridColumn78.Caption = "Güncelleme Tarihi"
        Me.GridColumn78.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn78.FieldName = "GUNCELLEMETARIHI"
        Me.GridColumn78.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn78.Name = "GridColumn78"
        Me.GridColumn78.OptionsColumn.AllowEdit = False
        '
        'GridColumn80
        '
        Me.GridColumn80.Caption = "Fatura Durum Kodu"
        Me.GridColumn80.FieldName = "FATFISONAYKOD"
        Me.GridColumn80.Name = "GridColumn80"
        Me.GridColumn80.OptionsColumn.AllowEdit = False
        Me.GridColumn80.Visible = True
        Me.GridColumn80.VisibleIndex = 12
        '
        'GridColumn81
        '
        Me.GridColumn81.Caption = "Fatura Durum Açıklaması"
        Me.GridColumn81.FieldName = "FATFISONAYNOT"
        Me.GridColumn81.Name = "GridColumn81"
        Me.GridColumn81.OptionsColumn.AllowEdit = False
        Me.GridColumn81.Visible = True
        Me.GridColumn81.VisibleIndex = 13
        '
        'GridColumn117
        '
        Me.GridColumn117.Caption = "ETTN"
        Me.GridColumn117.FieldName = "FATFISACIKLAMA1"
        Me.GridColumn117.Name = "GridColumn117"
        Me.GridColumn117.OptionsColumn.AllowEdit = False
        Me.GridColumn117.Visible = True
        Me.GridColumn117.VisibleIndex = 14
        '
        'GridColumn84
        '
        Me.GridColumn84.Caption = "Senaryo"
        Me.GridColumn84.FieldName = "FATFISOZKOD3"
        Me.GridColumn84.Name = "GridColumn84"
        Me.GridColumn84.OptionsColumn.AllowEdit = False
        Me.GridColumn84.Visible = True
        Me.GridColumn84.VisibleIndex = 15
        '
        'UserFiltre1
        '
        Me.UserFiltre1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserFiltre1.Location = New System.Drawing.Point(0, 24)
        Me.UserFiltre1.Name = "UserFiltre1"
        Me.UserFiltre1.Size = New System.Drawing.Size(1098, 127)
        Me.UserFiltre1.TabIndex = 20
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnOnayla), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReddet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEArsivIptal)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = My.Resources.Resources.chartsshowlegend_16x164
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 151)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1098, 467)
        Me.GroupControl1.TabIndex = 25
        Me.GroupControl1.Text = "Fiş Listesi"
        '
        'FrmListFatura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 618)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.UserFiltre1)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = My.Resources.Resources.fatura16
        Me.Name = "FrmListFatura"
        Me.Text = "Fatura Listesi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFaturaListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secGoruntule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFatList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secFaturaGoruntule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IptalMi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmodul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
