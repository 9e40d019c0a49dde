<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIrsaliye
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
        Me.colIRSHARSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIRSHARSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIRSHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIRSHARBIRIM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIRSHARFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIRSHARKDVORAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIRSHARTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.GridViewHar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIRSHARSTKKOD, Me.colIRSHARSTKCINS, Me.colIRSHARMIKTAR, Me.colIRSHARBIRIM, Me.colIRSHARFIYAT, Me.colIRSHARKDVORAN, Me.colIRSHARTUTAR})
        Me.GridViewHar.GridControl = Me.GridControl1
        Me.GridViewHar.Name = "GridViewHar"
        Me.GridViewHar.OptionsBehavior.Editable = False
        '
        'colIRSHARSTKKOD
        '
        Me.colIRSHARSTKKOD.Caption = "Stok Kodu"
        Me.colIRSHARSTKKOD.FieldName = "IRSHARSTKKOD"
        Me.colIRSHARSTKKOD.Name = "colIRSHARSTKKOD"
        Me.colIRSHARSTKKOD.Visible = True
        Me.colIRSHARSTKKOD.VisibleIndex = 0
        Me.colIRSHARSTKKOD.Width = 120
        '
        'colIRSHARSTKCINS
        '
        Me.colIRSHARSTKCINS.Caption = "Stok Cinsi"
        Me.colIRSHARSTKCINS.FieldName = "IRSHARSTKCINS"
        Me.colIRSHARSTKCINS.Name = "colIRSHARSTKCINS"
        Me.colIRSHARSTKCINS.Visible = True
        Me.colIRSHARSTKCINS.VisibleIndex = 1
        Me.colIRSHARSTKCINS.Width = 250
        '
        'colIRSHARMIKTAR
        '
        Me.colIRSHARMIKTAR.Caption = "Miktar"
        Me.colIRSHARMIKTAR.FieldName = "IRSHARMIKTAR"
        Me.colIRSHARMIKTAR.Name = "colIRSHARMIKTAR"
        Me.colIRSHARMIKTAR.Visible = True
        Me.colIRSHARMIKTAR.VisibleIndex = 2
        Me.colIRSHARMIKTAR.Width = 80
        '
        'colIRSHARBIRIM
        '
        Me.colIRSHARBIRIM.Caption = "Birim"
        Me.colIRSHARBIRIM.FieldName = "IRSHARBIRIM"
        Me.colIRSHARBIRIM.Name = "colIRSHARBIRIM"
        Me.colIRSHARBIRIM.Visible = True
        Me.colIRSHARBIRIM.VisibleIndex = 3
        Me.colIRSHARBIRIM.Width = 70
        '
        'colIRSHARFIYAT
        '
        Me.colIRSHARFIYAT.Caption = "Fiyat"
        Me.colIRSHARFIYAT.FieldName = "IRSHARFIYAT"
        Me.colIRSHARFIYAT.Name = "colIRSHARFIYAT"
        Me.colIRSHARFIYAT.Visible = True
        Me.colIRSHARFIYAT.VisibleIndex = 4
        Me.colIRSHARFIYAT.Width = 90
        '
        'colIRSHARKDVORAN
        '
        Me.colIRSHARKDVORAN.Caption = "KDV %"
        Me.colIRSHARKDVORAN.FieldName = "IRSHARKDVORAN"
        Me.colIRSHARKDVORAN.Name = "colIRSHARKDVORAN"
        Me.colIRSHARKDVORAN.Visible = True
        Me.colIRSHARKDVORAN.VisibleIndex = 5
        Me.colIRSHARKDVORAN.Width = 60
        '
        'colIRSHARTUTAR
        '
        Me.colIRSHARTUTAR.Caption = "Tutar"
        Me.colIRSHARTUTAR.FieldName = "IRSHARTUTAR"
        Me.colIRSHARTUTAR.Name = "colIRSHARTUTAR"
        Me.colIRSHARTUTAR.Visible = True
        Me.colIRSHARTUTAR.VisibleIndex = 6
        Me.colIRSHARTUTAR.Width = 100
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
        'FrmIrsaliye
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmIrsaliye"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İrsaliye Aktarımı"
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVazgec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFisTip As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTarih As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEvrakNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVkn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdres1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdres2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdres3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEttn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewHar As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colIRSHARSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIRSHARSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIRSHARMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIRSHARBIRIM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIRSHARFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIRSHARKDVORAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIRSHARTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblToplam As DevExpress.XtraEditors.LabelControl
End Class
