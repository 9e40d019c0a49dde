<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFisAktar
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVazgec = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblFisTip = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtTarih = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEvrakNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVkn = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdres1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdres2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdres3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEttn = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewHar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBIRIM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKDVORAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblToplam = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1.SuspendLayout()
        Me.PanelControl2.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnVazgec})
        Me.BarManager1.MainMenu = Me.Bar2
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnVazgec, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.Text = "Main menu"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnVazgec
        '
        Me.btnVazgec.Caption = "Vazgeç"
        Me.btnVazgec.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnVazgec.Name = "btnVazgec"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblFisTip)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.dtTarih)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.txtEvrakNo)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtVkn)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtUnvan)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.txtAdres1)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.txtAdres2)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.txtAdres3)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.txtEttn)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(900, 146)
        '
        'lblFisTip
        '
        Me.lblFisTip.Location = New System.Drawing.Point(12, 15)
        Me.lblFisTip.Name = "lblFisTip"
        Me.LabelControl1.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl1.Text = "Tarih"
        '
        'dtTarih
        '
        Me.dtTarih.Location = New System.Drawing.Point(92, 38)
        Me.dtTarih.Name = "dtTarih"
        Me.dtTarih.Size = New System.Drawing.Size(140, 20)
        Me.LabelControl2.Location = New System.Drawing.Point(12, 67)
        Me.LabelControl2.Text = "Evrak No"
        '
        'txtEvrakNo
        '
        Me.txtEvrakNo.Location = New System.Drawing.Point(92, 64)
        Me.txtEvrakNo.Name = "txtEvrakNo"
        Me.txtEvrakNo.Size = New System.Drawing.Size(200, 20)
        Me.LabelControl3.Location = New System.Drawing.Point(12, 93)
        Me.LabelControl3.Text = "VKN / TCKN"
        '
        'txtVkn
        '
        Me.txtVkn.Location = New System.Drawing.Point(92, 90)
        Me.txtVkn.Name = "txtVkn"
        Me.txtVkn.Size = New System.Drawing.Size(200, 20)
        Me.LabelControl4.Location = New System.Drawing.Point(12, 119)
        Me.LabelControl4.Text = "Ünvan"
        '
        'txtUnvan
        '
        Me.txtUnvan.Location = New System.Drawing.Point(92, 116)
        Me.txtUnvan.Name = "txtUnvan"
        Me.txtUnvan.Size = New System.Drawing.Size(300, 20)
        Me.LabelControl5.Location = New System.Drawing.Point(440, 15)
        Me.LabelControl5.Text = "Adres 1"
        '
        'txtAdres1
        '
        Me.txtAdres1.Location = New System.Drawing.Point(520, 12)
        Me.txtAdres1.Name = "txtAdres1"
        Me.txtAdres1.Size = New System.Drawing.Size(370, 20)
        Me.LabelControl6.Location = New System.Drawing.Point(440, 41)
        Me.LabelControl6.Text = "Adres 2"
        '
        'txtAdres2
        '
        Me.txtAdres2.Location = New System.Drawing.Point(520, 38)
        Me.txtAdres2.Name = "txtAdres2"
        Me.txtAdres2.Size = New System.Drawing.Size(370, 20)
        Me.LabelControl7.Location = New System.Drawing.Point(440, 67)
        Me.LabelControl7.Text = "Adres 3"
        '
        'txtAdres3
        '
        Me.txtAdres3.Location = New System.Drawing.Point(520, 64)
        Me.txtAdres3.Name = "txtAdres3"
        Me.txtAdres3.Size = New System.Drawing.Size(370, 20)
        Me.LabelControl8.Location = New System.Drawing.Point(440, 93)
        Me.LabelControl8.Text = "ETTN"
        '
        'txtEttn
        '
        Me.txtEttn.Location = New System.Drawing.Point(520, 90)
        Me.txtEttn.Name = "txtEttn"
        Me.txtEttn.Size = New System.Drawing.Size(370, 20)
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridViewHar
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewHar})
        '
        'GridViewHar
        '
        Me.GridViewHar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSTKKOD, Me.colSTKCINS, Me.colMIKTAR, Me.colBIRIM, Me.colFIYAT, Me.colKDVORAN, Me.colTUTAR})
        Me.GridViewHar.GridControl = Me.GridControl1
        Me.GridViewHar.Name = "GridViewHar"
        Me.GridViewHar.OptionsBehavior.Editable = False
        '
        'colSTKKOD
        '
        Me.colSTKKOD.Caption = "Stok Kodu"
        Me.colSTKKOD.FieldName = "STKKOD"
        Me.colSTKKOD.Name = "colSTKKOD"
        Me.colSTKKOD.Visible = True
        Me.colSTKKOD.VisibleIndex = 0
        Me.colSTKKOD.Width = 120
        '
        'colSTKCINS
        '
        Me.colSTKCINS.Caption = "Stok Cinsi"
        Me.colSTKCINS.FieldName = "STKCINS"
        Me.colSTKCINS.Name = "colSTKCINS"
        Me.colSTKCINS.Visible = True
        Me.colSTKCINS.VisibleIndex = 1
        Me.colSTKCINS.Width = 250
        '
        'colMIKTAR
        '
        Me.colMIKTAR.Caption = "Miktar"
        Me.colMIKTAR.FieldName = "MIKTAR"
        Me.colMIKTAR.Name = "colMIKTAR"
        Me.colMIKTAR.Visible = True
        Me.colMIKTAR.VisibleIndex = 2
        Me.colMIKTAR.Width = 80
        '
        'colBIRIM
        '
        Me.colBIRIM.Caption = "Birim"
        Me.colBIRIM.FieldName = "BIRIM"
        Me.colBIRIM.Name = "colBIRIM"
        Me.colBIRIM.Visible = True
        Me.colBIRIM.VisibleIndex = 3
        Me.colBIRIM.Width = 70
        '
        'colFIYAT
        '
        Me.colFIYAT.Caption = "Fiyat"
        Me.colFIYAT.FieldName = "FIYAT"
        Me.colFIYAT.Name = "colFIYAT"
        Me.colFIYAT.Visible = True
        Me.colFIYAT.VisibleIndex = 4
        Me.colFIYAT.Width = 90
        '
        'colKDVORAN
        '
        Me.colKDVORAN.Caption = "KDV %"
        Me.colKDVORAN.FieldName = "KDVORAN"
        Me.colKDVORAN.Name = "colKDVORAN"
        Me.colKDVORAN.Visible = True
        Me.colKDVORAN.VisibleIndex = 5
        Me.colKDVORAN.Width = 60
        '
        'colTUTAR
        '
        Me.colTUTAR.Caption = "Tutar"
        Me.colTUTAR.FieldName = "TUTAR"
        Me.colTUTAR.Name = "colTUTAR"
        Me.colTUTAR.Visible = True
        Me.colTUTAR.VisibleIndex = 6
        Me.colTUTAR.Width = 100
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblToplam)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(900, 36)
        '
        'lblToplam
        '
        Me.lblToplam.Location = New System.Drawing.Point(12, 11)
        Me.lblToplam.Name = "lblToplam"
        '
        'FrmFisAktar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmFisAktar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Protected Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Protected Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Protected Friend WithEvents btnVazgec As DevExpress.XtraBars.BarButtonItem
    Protected Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Protected Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Protected Friend WithEvents lblFisTip As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents dtTarih As DevExpress.XtraEditors.DateEdit
    Protected Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents txtEvrakNo As DevExpress.XtraEditors.TextEdit
    Protected Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents txtVkn As DevExpress.XtraEditors.TextEdit
    Protected Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents txtUnvan As DevExpress.XtraEditors.TextEdit
    Protected Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents txtAdres1 As DevExpress.XtraEditors.TextEdit
    Protected Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents txtAdres2 As DevExpress.XtraEditors.TextEdit
    Protected Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents txtAdres3 As DevExpress.XtraEditors.TextEdit
    Protected Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Protected Friend WithEvents txtEttn As DevExpress.XtraEditors.TextEdit
    Protected Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Protected Friend WithEvents GridViewHar As DevExpress.XtraGrid.Views.Grid.GridView
    Protected Friend WithEvents colSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Protected Friend WithEvents colSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Protected Friend WithEvents colMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Protected Friend WithEvents colBIRIM As DevExpress.XtraGrid.Columns.GridColumn
    Protected Friend WithEvents colFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Protected Friend WithEvents colKDVORAN As DevExpress.XtraGrid.Columns.GridColumn
    Protected Friend WithEvents colTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Protected Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Protected Friend WithEvents lblToplam As DevExpress.XtraEditors.LabelControl
End Class
