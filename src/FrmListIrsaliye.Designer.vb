<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListIrsaliye
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListIrsaliye))
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewIrsaliyeListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secGoruntule = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SecIrsaliye = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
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
        Me.btnYanitla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYanitKontrol = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIrsaliyeAktar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArsivle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArsivdenCikar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnOnayla = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReddet = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewIrsList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secIrsaliyeGoruntule = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.UserFiltre1 = New userFiltre()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewIrsaliyeListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secGoruntule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecIrsaliye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewIrsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secIrsaliyeGoruntule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(695, 410)
        Me.GridControl2.MainView = Me.GridViewIrsaliyeListesi
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.RepositoryItemLookUpEdit2, Me.SecIrsaliye, Me.secGoruntule})
        Me.GridControl2.Size = New System.Drawing.Size(403, 208)
        Me.GridControl2.TabIndex = 7
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewIrsaliyeListesi})
        '
        'GridViewIrsaliyeListesi
        '
        Me.GridViewIrsaliyeListesi.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridViewIrsaliyeListesi.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewIrsaliyeListesi.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewIrsaliyeListesi.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewIrsaliyeListesi.ColumnPanelRowHeight = 30
        Me.GridViewIrsaliyeListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn50, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn33, Me.GridColumn40, Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn49, Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.GridColumn5})
        Me.GridViewIrsaliyeListesi.GridControl = Me.GridControl2
        Me.GridViewIrsaliyeListesi.Name = "GridViewIrsaliyeListesi"
        Me.GridViewIrsaliyeListesi.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewIrsaliyeListesi.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewIrsaliyeListesi.OptionsSelection.MultiSelect = True
        Me.GridViewIrsaliyeListesi.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewIrsaliyeListesi.OptionsView.ColumnAutoWidth = False
        Me.GridViewIrsaliyeListesi.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewIrsaliyeListesi.OptionsView.ShowFooter = True
        Me.GridViewIrsaliyeListesi.OptionsView.ShowGroupPanel = False
        Me.GridViewIrsaliyeListesi.RowHeight = 25
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Görüntüle"
        Me.GridColumn3.ColumnEdit = Me.secGoruntule
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 67
        '
        'secGoruntule
        '
        Me.secGoruntule.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.show_16x161
        ToolTipItem1.Text = "Görüntülemek İçin Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.secGoruntule.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secGoruntule.Name = "secGoruntule"
        Me.secGoruntule.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Gönderici"
        Me.GridColumn11.FieldName = "IRSFISGONDERICI"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Alıcı"
        Me.GridColumn12.FieldName = "IRSFISALICI"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 5
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Gonderici Ünvan"
        Me.GridColumn13.FieldName = "IRSFISGONDERICIUNVAN"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 3
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Alıcı Ünvan"
        Me.GridColumn14.FieldName = "IRSFISALICIUNVAN"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 6
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "İrsaliye Tarihi Durumu"
        Me.GridColumn50.FieldName = "IRSFISTARDURUM"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 9
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "İrsaliye Tarihi"
        Me.GridColumn15.FieldName = "IRSFISTAR"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 8
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "İrsaliye Gönderici Etiket"
        Me.GridColumn16.FieldName = "IRSFISGONDERICIETIKET"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 4
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "İrsaliye Alıcı Etiket"
        Me.GridColumn17.FieldName = "IRSFISALICIETIKET"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 7
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Senaryo"
        Me.GridColumn26.FieldName = "IRSFISSENARYO"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 10
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Entegratör Durum"
        Me.GridColumn27.FieldName = "IRSFISENTDURUM"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 11
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Ent. Durum Açıklama"
        Me.GridColumn28.FieldName = "IRSFISENTDURUMACIK"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 12
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GIB Kod"
        Me.GridColumn29.FieldName = "IRSFISGIBKOD"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 13
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GIB Kod Durumu"
        Me.GridColumn30.FieldName = "IRSFISGIBKODDURUM"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 14
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "GIB Durum Açıklaması"
        Me.GridColumn31.FieldName = "IRSFISGIBDURUMACIK"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 15
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Uygulama Yanıt Kodu"
        Me.GridColumn33.FieldName = "IRSFISUYGYANITKOD"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowEdit = False
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 16
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Uygulama Yanıt Açıklaması"
        Me.GridColumn40.FieldName = "IRSFISUYGYANITACIK"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 17
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Entegratöre Gidiş Tarihi"
        Me.GridColumn41.FieldName = "IRSFISENTTAR"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.AllowEdit = False
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 18
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Entegratör Tarih Durumu"
        Me.GridColumn42.FieldName = "IRSFISENTTARDURUM"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 19
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Zarf Id"
        Me.GridColumn43.FieldName = "IRSFISZARFID"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.AllowEdit = False
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 20
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "AAAAA"
        Me.GridColumn44.FieldName = "dESPATCHSERIAL_REQUESTEDField"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.AllowEdit = False
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 21
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Göndeirlme Tipi"
        Me.GridColumn45.FieldName = "IRSFISIRSTIP"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.AllowEdit = False
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 22
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "Gönderim Tipi"
        Me.GridColumn46.FieldName = "IRSFISGONTYPE"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.OptionsColumn.AllowEdit = False
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 23
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Erp Ref. No."
        Me.GridColumn47.FieldName = "IRSFISERPREF"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.OptionsColumn.AllowEdit = False
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 24
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "İrsaliye Tipi"
        Me.GridColumn49.FieldName = "IRSFISTIP"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.OptionsColumn.AllowEdit = False
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 25
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ETTN"
        Me.GridColumn1.FieldName = "IRSFISETTN"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 26
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "İrsaliye No"
        Me.GridColumn2.FieldName = "IRSFISEVRAKNO1"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 27
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "XML"
        Me.GridColumn4.FieldName = "XML"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 29
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "XMLSTR"
        Me.GridColumn5.FieldName = "XMLSTR"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 28
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        '
        'SecIrsaliye
        '
        Me.SecIrsaliye.AutoHeight = False
        Me.SecIrsaliye.Name = "SecIrsaliye"
        Me.SecIrsaliye.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Grayed
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnListele, Me.btnTemizle, Me.btnDisaVer, Me.btnYazdir, Me.btnKapat, Me.btnOkunduOlarakIsaretle, Me.btnOnayla, Me.btnKalanKontorMiktari, Me.BarSubItem1, Me.btnOkunmadiOlarakIsaretle, Me.btnReddet, Me.btnYanitKontrol, Me.btnYanitla, Me.btnIrsaliyeAktar, Me.btnArsivle, Me.btnArsivdenCikar})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 19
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
        Me.btnListele.Id = 1
        Me.btnListele.ImageOptions.Image = My.Resources.Resources.chartsshowlegend_16x161
        Me.btnListele.ImageOptions.LargeImage = My.Resources.Resources.chartsshowlegend_32x321
        Me.btnListele.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnListele.Name = "btnListele"
        '
        'btnTemizle
        '
        Me.btnTemizle.Caption = "Temizle"
        Me.btnTemizle.Id = 2
        Me.btnTemizle.ImageOptions.Image = My.Resources.Resources.clear_16x161
        Me.btnTemizle.ImageOptions.LargeImage = My.Resources.Resources.clear_32x321
        Me.btnTemizle.Name = "btnTemizle"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x161
        Me.btnDisaVer.ImageOptions.LargeImage = My.Resources.Resources.exportfile_32x321
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Enabled = False
        Me.btnYazdir.Id = 4
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x16
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x32
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem1.Caption = "İşlemler"
        Me.BarSubItem1.Id = 9
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnOkunduOlarakIsaretle, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOkunmadiOlarakIsaretle), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKalanKontorMiktari, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYanitla, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYanitKontrol, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIrsaliyeAktar, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArsivle, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArsivdenCikar)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnOkunduOlarakIsaretle
        '
        Me.btnOkunduOlarakIsaretle.Caption = "Okundu Olarak İşaretle"
        Me.btnOkunduOlarakIsaretle.Id = 6
        Me.btnOkunduOlarakIsaretle.ImageOptions.Image = My.Resources.Resources.groupheader_16x16
        Me.btnOkunduOlarakIsaretle.ImageOptions.LargeImage = My.Resources.Resources.groupheader_32x32
        Me.btnOkunduOlarakIsaretle.Name = "btnOkunduOlarakIsaretle"
        '
        'btnOkunmadiOlarakIsaretle
        '
        Me.btnOkunmadiOlarakIsaretle.Caption = "Okunmadı Olarak İşaretle"
        Me.btnOkunmadiOlarakIsaretle.Id = 10
        Me.btnOkunmadiOlarakIsaretle.ImageOptions.Image = My.Resources.Resources.deletegroupheader_16x16
        Me.btnOkunmadiOlarakIsaretle.ImageOptions.LargeImage = My.Resources.Resources.deletegroupheader_32x32
        Me.btnOkunmadiOlarakIsaretle.Name = "btnOkunmadiOlarakIsaretle"
        '
        'btnKalanKontorMiktari
        '
        Me.btnKalanKontorMiktari.Caption = "Kalan Kontör Miktarı"
        Me.btnKalanKontorMiktari.Id = 8
        Me.btnKalanKontorMiktari.ImageOptions.Image = My.Resources.Resources.bosale_16x16
        Me.btnKalanKontorMiktari.ImageOptions.LargeImage = My.Resources.Resources.bosale_32x32
        Me.btnKalanKontorMiktari.Name = "btnKalanKontorMiktari"
        '
        'btnYanitla
        '
        Me.btnYanitla.Caption = "İrsaliye Yanıtla"
        Me.btnYanitla.Id = 13
        Me.btnYanitla.ImageOptions.Image = My.Resources.Resources.redo_16x16
        Me.btnYanitla.ImageOptions.LargeImage = My.Resources.Resources.redo_32x32
        Me.btnYanitla.Name = "btnYanitla"
        '
        'btnYanitKontrol
        '
        Me.btnYanitKontrol.Caption = "İrsaliye Yanıtını Görüntüle"
        Me.btnYanitKontrol.Id = 12
        Me.btnYanitKontrol.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        Me.btnYanitKontrol.ImageOptions.LargeImage = My.Resources.Resources.forcetesting_32x32
        Me.btnYanitKontrol.Name = "btnYanitKontrol"
        '
        'btnIrsaliyeAktar
        '
        Me.btnIrsaliyeAktar.Caption = "İrsaliye Aktar"
        Me.btnIrsaliyeAktar.Id = 15
        Me.btnIrsaliyeAktar.ImageOptions.Image = My.Resources.Resources.updatefield_16x16
        Me.btnIrsaliyeAktar.ImageOptions.LargeImage = My.Resources.Resources.updatefield_32x32
        Me.btnIrsaliyeAktar.Name = "btnIrsaliyeAktar"
        '
        'btnArsivle
        '
        Me.btnArsivle.Caption = "Arşivle"
        Me.btnArsivle.Id = 17
        Me.btnArsivle.ImageOptions.Image = My.Resources.Resources.addnewdatasource_16x16
        Me.btnArsivle.ImageOptions.LargeImage = My.Resources.Resources.addnewdatasource_32x32
        Me.btnArsivle.Name = "btnArsivle"
        '
        'btnArsivdenCikar
        '
        Me.btnArsivdenCikar.Caption = "Arşivden Çıkar"
        Me.btnArsivdenCikar.Id = 18
        Me.btnArsivdenCikar.ImageOptions.Image = My.Resources.Resources.deletedatasource_16x16
        Me.btnArsivdenCikar.ImageOptions.LargeImage = My.Resources.Resources.deletedatasource_32x32
        Me.btnArsivdenCikar.Name = "btnArsivdenCikar"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnKapat.ImageOptions.LargeImage = My.Resources.Resources.close_32x32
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
        'btnOnayla
        '
        Me.btnOnayla.Caption = "Onay"
        Me.btnOnayla.Id = 7
        Me.btnOnayla.ImageOptions.Image = My.Resources.Resources.checkbox_16x16
        Me.btnOnayla.ImageOptions.LargeImage = My.Resources.Resources.checkbox_32x32
        Me.btnOnayla.Name = "btnOnayla"
        '
        'btnReddet
        '
        Me.btnReddet.Caption = "Red"
        Me.btnReddet.Id = 11
        Me.btnReddet.ImageOptions.Image = My.Resources.Resources.close_16x164
        Me.btnReddet.ImageOptions.LargeImage = My.Resources.Resources.close_32x323
        Me.btnReddet.Name = "btnReddet"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridViewIrsList
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEdit1, Me.secIrsaliyeGoruntule})
        Me.GridControl1.Size = New System.Drawing.Size(1094, 450)
        Me.GridControl1.TabIndex = 22
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewIrsList})
        '
        'GridViewIrsList
        '
        Me.GridViewIrsList.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridViewIrsList.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewIrsList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewIrsList.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewIrsList.ColumnPanelRowHeight = 30
        Me.GridViewIrsList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn59, Me.GridColumn6, Me.GridColumn7, Me.GridColumn18, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn32, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn48, Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.GridColumn60, Me.GridColumn61})
        Me.GridViewIrsList.GridControl = Me.GridControl1
        Me.GridViewIrsList.Name = "GridViewIrsList"
        Me.GridViewIrsList.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewIrsList.OptionsBehavior.Editable = False
        Me.GridViewIrsList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewIrsList.OptionsSelection.MultiSelect = True
        Me.GridViewIrsList.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewIrsList.OptionsView.ColumnAutoWidth = False
        Me.GridViewIrsList.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewIrsList.OptionsView.ShowFooter = True
        Me.GridViewIrsList.OptionsView.ShowGroupPanel = False
        Me.GridViewIrsList.RowHeight = 25
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "Görüntüle"
        Me.GridColumn59.ColumnEdit = Me.secIrsaliyeGoruntule
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 1
        '
        'secIrsaliyeGoruntule
        '
        Me.secIrsaliyeGoruntule.AutoHeight = False
        EditorButtonImageOptions3.Image = My.Resources.Resources.show_16x165
        Me.secIrsaliyeGoruntule.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secIrsaliyeGoruntule.Name = "secIrsaliyeGoruntule"
        Me.secIrsaliyeGoruntule.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Tarih"
        Me.GridColumn6.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm:ss"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn6.FieldName = "IRSFISTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.FixedWidth = True
        Me.GridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "IRSFISTAR", "{0}")})
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Ref No"
        Me.GridColumn7.FieldName = "IRSFISREFNO"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Fiş Tipi"
        Me.GridColumn18.FieldName = "IRSFISTIPI"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Cari Kod"
        Me.GridColumn8.FieldName = "IRSFISCARKOD"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Cari Ünvan"
        Me.GridColumn9.FieldName = "IRSFISCARUNVAN"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Fatura No"
        Me.GridColumn10.FieldName = "IRSFISEVRAKNO1"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Width = 95
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Özel Kod 1"
        Me.GridColumn19.FieldName = "IRSFISOZKOD1"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Özel Kod 2"
        Me.GridColumn20.FieldName = "IRSFISOZKOD2"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Özel Kod 3"
        Me.GridColumn21.FieldName = "IRSFISOZKOD3"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Depo Kodu"
        Me.GridColumn22.FieldName = "IRSFISANADEPO"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "İptal Mi?"
        Me.GridColumn23.FieldName = "IRSFISIPTALFLAG2"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Width = 68
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Kaynak Modül"
        Me.GridColumn24.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.GridColumn24.FieldName = "IRSFISKAYNAK"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Fatura Tarihi"
        Me.GridColumn25.FieldName = "IRSFISFATTAR"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Width = 88
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "İrsaliye No"
        Me.GridColumn32.FieldName = "IRSFISEVRAKNO1"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowEdit = False
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 4
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Mal Toplamı"
        Me.GridColumn34.DisplayFormat.FormatString = "n2"
        Me.GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn34.FieldName = "IRSFISMALTOP"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IRSFISMALTOP", "{0:n2}")})
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "KDV Tutarı"
        Me.GridColumn35.DisplayFormat.FormatString = "n2"
        Me.GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn35.FieldName = "IRSFISKDVTUTARI"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowEdit = False
        Me.GridColumn35.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IRSFISKDVTUTARI", "{0:n2}")})
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Tevkifat Tutarı"
        Me.GridColumn36.DisplayFormat.FormatString = "n2"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn36.FieldName = "IRSFISTEVTUTAR"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowEdit = False
        Me.GridColumn36.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IRSFISTEVTUTAR", "{0:n2}")})
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Genel Toplam"
        Me.GridColumn37.DisplayFormat.FormatString = "n2"
        Me.GridColumn37.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn37.FieldName = "IRSFISGENTOPLAM"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        Me.GridColumn37.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IRSFISGENTOPLAM", "{0:n2}")})
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "İade Mi?"
        Me.GridColumn38.FieldName = "IRSFISIADEFLAG2"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowEdit = False
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Fiş Tip Açıklama"
        Me.GridColumn39.FieldName = "IRSFTACIKLAMA"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.Width = 105
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Tevkifatlı Mı?"
        Me.GridColumn48.FieldName = "IRSFISTEVKIFATFLAG2"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.OptionsColumn.AllowEdit = False
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "Kdv Matrahı"
        Me.GridColumn51.DisplayFormat.FormatString = "N2"
        Me.GridColumn51.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn51.FieldName = "IRSFISKDVMATRAHI"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.AllowEdit = False
        Me.GridColumn51.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IRSFISKDVMATRAHI", "{0:N2}")})
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "İşyeri Kodu"
        Me.GridColumn52.FieldName = "IRSFISISYKOD"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.AllowEdit = False
        Me.GridColumn52.Width = 84
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "Masraf Merkezi"
        Me.GridColumn53.FieldName = "IRSFISMASMER"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsColumn.AllowEdit = False
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "Kdv Dahil Mi?"
        Me.GridColumn54.FieldName = "IRSFISKDVDAHILFLAG2"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "Vade Tarihi"
        Me.GridColumn55.DisplayFormat.FormatString = "d"
        Me.GridColumn55.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn55.FieldName = "IRSFISVADETAR"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.AllowEdit = False
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Fatura Ref. No"
        Me.GridColumn56.FieldName = "IRSFISFATREFNO"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.AllowEdit = False
        Me.GridColumn56.Width = 88
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "ETTN"
        Me.GridColumn57.FieldName = "IRSFISACIKLAMA1"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.OptionsColumn.AllowEdit = False
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 5
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "Vergi Numarası"
        Me.GridColumn58.FieldName = "IRSFISVERHESNO"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.OptionsColumn.AllowEdit = False
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 6
        '
        'GridColumn60
        '
        Me.GridColumn60.Caption = "Durum Kodu"
        Me.GridColumn60.FieldName = "IRSFISONAYKOD"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.OptionsColumn.AllowEdit = False
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 7
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "Durum Açıklama"
        Me.GridColumn61.FieldName = "IRSFISONAYNOT"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.OptionsColumn.AllowEdit = False
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 8
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = My.Resources.Resources.chartsshowlegend_16x165
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 143)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1098, 475)
        Me.GroupControl1.TabIndex = 27
        Me.GroupControl1.Text = "Fiş Listesi"
        '
        'UserFiltre1
        '
        Me.UserFiltre1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserFiltre1.Location = New System.Drawing.Point(0, 24)
        Me.UserFiltre1.Name = "UserFiltre1"
        Me.UserFiltre1.Size = New System.Drawing.Size(1098, 119)
        Me.UserFiltre1.TabIndex = 32
        '
        'FrmListIrsaliye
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
        Me.IconOptions.Image = CType(resources.GetObject("FrmListIrsaliye.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmListIrsaliye"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gelen İrsaliyeler"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewIrsaliyeListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secGoruntule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecIrsaliye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewIrsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secIrsaliyeGoruntule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewIrsaliyeListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn46 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn47 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn49 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn50 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnListele As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTemizle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOkunduOlarakIsaretle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOnayla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKalanKontorMiktari As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnOkunmadiOlarakIsaretle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecIrsaliye As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnReddet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secGoruntule As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewIrsList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn48 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn51 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn53 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn54 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secIrsaliyeGoruntule As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnYanitKontrol As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYanitla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnIrsaliyeAktar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArsivle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArsivdenCikar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UserFiltre1 As userFiltre
End Class
