<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListStk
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
        Me.btnListele = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSec = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAra = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewStk = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKCINSI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKBIRIM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnListele, Me.btnSec})
        Me.BarManager1.MainMenu = Me.Bar2
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListele, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSec, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.Text = "Main menu"
        '
        'btnListele
        '
        Me.btnListele.Caption = "Listele"
        Me.btnListele.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnListele.Name = "btnListele"
        '
        'btnSec
        '
        Me.btnSec.Caption = "Seç"
        Me.btnSec.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnSec.Name = "btnSec"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtAra)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(600, 40)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Stok Kodu / Cinsi"
        '
        'txtAra
        '
        Me.txtAra.Location = New System.Drawing.Point(120, 9)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Size = New System.Drawing.Size(250, 20)
        Me.txtAra.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridViewStk
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewStk})
        '
        'GridViewStk
        '
        Me.GridViewStk.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSTKKOD, Me.colSTKCINSI, Me.colSTKBIRIM})
        Me.GridViewStk.GridControl = Me.GridControl1
        Me.GridViewStk.Name = "GridViewStk"
        Me.GridViewStk.OptionsBehavior.Editable = False
        '
        'colSTKKOD
        '
        Me.colSTKKOD.Caption = "Stok Kodu"
        Me.colSTKKOD.FieldName = "STKKOD"
        Me.colSTKKOD.Name = "colSTKKOD"
        Me.colSTKKOD.Visible = True
        Me.colSTKKOD.VisibleIndex = 0
        Me.colSTKKOD.Width = 150
        '
        'colSTKCINSI
        '
        Me.colSTKCINSI.Caption = "Stok Cinsi"
        Me.colSTKCINSI.FieldName = "STKCINSI"
        Me.colSTKCINSI.Name = "colSTKCINSI"
        Me.colSTKCINSI.Visible = True
        Me.colSTKCINSI.VisibleIndex = 1
        Me.colSTKCINSI.Width = 300
        '
        'colSTKBIRIM
        '
        Me.colSTKBIRIM.Caption = "Birim"
        Me.colSTKBIRIM.FieldName = "STKBIRIM"
        Me.colSTKBIRIM.Name = "colSTKBIRIM"
        Me.colSTKBIRIM.Visible = True
        Me.colSTKBIRIM.VisibleIndex = 2
        '
        'FrmListStk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmListStk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Listesi"
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnListele As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtAra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewStk As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKCINSI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKBIRIM As DevExpress.XtraGrid.Columns.GridColumn
End Class
