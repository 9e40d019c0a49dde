<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAna
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnGelenFatura = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGidenFatura = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGelenIrsaliye = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGidenIrsaliye = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFaturaKullanici = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIrsaliyeKullanici = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnGelenFatura, Me.btnGidenFatura, Me.btnGelenIrsaliye, Me.btnGidenIrsaliye, Me.btnFaturaKullanici, Me.btnIrsaliyeKullanici, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 7
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnGelenFatura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGidenFatura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGelenIrsaliye), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGidenIrsaliye), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFaturaKullanici), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIrsaliyeKullanici), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat)})
        Me.Bar1.Text = "Main menu"
        '
        'btnGelenFatura
        '
        Me.btnGelenFatura.Caption = "Gelen Fatura"
        Me.btnGelenFatura.Id = 0
        Me.btnGelenFatura.Name = "btnGelenFatura"
        '
        'btnGidenFatura
        '
        Me.btnGidenFatura.Caption = "Giden Fatura"
        Me.btnGidenFatura.Id = 1
        Me.btnGidenFatura.Name = "btnGidenFatura"
        '
        'btnGelenIrsaliye
        '
        Me.btnGelenIrsaliye.Caption = "Gelen İrsaliye"
        Me.btnGelenIrsaliye.Id = 2
        Me.btnGelenIrsaliye.Name = "btnGelenIrsaliye"
        '
        'btnGidenIrsaliye
        '
        Me.btnGidenIrsaliye.Caption = "Giden İrsaliye"
        Me.btnGidenIrsaliye.Id = 3
        Me.btnGidenIrsaliye.Name = "btnGidenIrsaliye"
        '
        'btnFaturaKullanici
        '
        Me.btnFaturaKullanici.Caption = "e-Fatura Kullanıcıları"
        Me.btnFaturaKullanici.Id = 4
        Me.btnFaturaKullanici.Name = "btnFaturaKullanici"
        '
        'btnIrsaliyeKullanici
        '
        Me.btnIrsaliyeKullanici.Caption = "e-İrsaliye Kullanıcıları"
        Me.btnIrsaliyeKullanici.Id = 5
        Me.btnIrsaliyeKullanici.Name = "btnIrsaliyeKullanici"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 6
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        '
        'FrmAna
        '
        Me.ClientSize = New System.Drawing.Size(900, 120)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmAna"
        Me.Text = "VelveTix"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnGelenFatura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGidenFatura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGelenIrsaliye As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGidenIrsaliye As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFaturaKullanici As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIrsaliyeKullanici As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
