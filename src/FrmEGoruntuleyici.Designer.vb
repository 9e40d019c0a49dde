<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEGoruntuleyici
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnPdfKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHtmlKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnXmlKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumunuKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnPdfGonder = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.UserObredexPreview1 = New ObredexPreview.userObredexPreview()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnPdfKaydet, Me.btnHtmlKaydet, Me.btnXmlKaydet, Me.BarSubItem1, Me.BarSubItem2, Me.btnTumunuKaydet, Me.btnPdfGonder, Me.BarButtonItem1, Me.BarButtonItem2, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 12
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.Text = "Main menu"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem1.Caption = "Dışa Ver"
        Me.BarSubItem1.Id = 4
        Me.BarSubItem1.ImageOptions.Image = My.Resources.Resources.exportfile_16x165
        Me.BarSubItem1.ImageOptions.LargeImage = My.Resources.Resources.exportfile_32x325
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnPdfKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHtmlKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnXmlKaydet), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTumunuKaydet, True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnPdfKaydet
        '
        Me.btnPdfKaydet.Caption = "PDF Kaydet"
        Me.btnPdfKaydet.Id = 0
        Me.btnPdfKaydet.ImageOptions.Image = My.Resources.Resources.exporttopdf_16x161
        Me.btnPdfKaydet.ImageOptions.LargeImage = My.Resources.Resources.exporttopdf_32x32
        Me.btnPdfKaydet.Name = "btnPdfKaydet"
        '
        'btnHtmlKaydet
        '
        Me.btnHtmlKaydet.Caption = "HTML Kaydet"
        Me.btnHtmlKaydet.Id = 2
        Me.btnHtmlKaydet.ImageOptions.Image = My.Resources.Resources.exporttohtml_16x16
        Me.btnHtmlKaydet.ImageOptions.LargeImage = My.Resources.Resources.exporttohtml_32x32
        Me.btnHtmlKaydet.Name = "btnHtmlKaydet"
        '
        'btnXmlKaydet
        '
        Me.btnXmlKaydet.Caption = "XML Kaydet"
        Me.btnXmlKaydet.Id = 3
        Me.btnXmlKaydet.ImageOptions.Image = My.Resources.Resources.exporttoxml_16x16
        Me.btnXmlKaydet.Name = "btnXmlKaydet"
        '
        'btnTumunuKaydet
        '
        Me.btnTumunuKaydet.Caption = "Tümünü Kaydet"
        Me.btnTumunuKaydet.Id = 6
        Me.btnTumunuKaydet.ImageOptions.Image = My.Resources.Resources.export_16x16
        Me.btnTumunuKaydet.ImageOptions.LargeImage = My.Resources.Resources.export_32x32
        Me.btnTumunuKaydet.Name = "btnTumunuKaydet"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem2.Caption = "Gönder"
        Me.BarSubItem2.Id = 5
        Me.BarSubItem2.ImageOptions.Image = My.Resources.Resources.sendfile_16x16
        Me.BarSubItem2.ImageOptions.LargeImage = My.Resources.Resources.sendfile_32x32
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPdfGonder, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnPdfGonder
        '
        Me.btnPdfGonder.Caption = "PDF Gönder"
        Me.btnPdfGonder.Id = 7
        Me.btnPdfGonder.ImageOptions.Image = My.Resources.Resources.sendpdf_16x161
        Me.btnPdfGonder.ImageOptions.LargeImage = My.Resources.Resources.sendpdf_32x321
        Me.btnPdfGonder.Name = "btnPdfGonder"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "HTML Gönder"
        Me.BarButtonItem2.Id = 9
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "XML Gönder"
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 10
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1242, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 463)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1242, 20)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 439)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1242, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 439)
        '
        'UserObredexPreview1
        '
        Me.UserObredexPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserObredexPreview1.Location = New System.Drawing.Point(0, 24)
        Me.UserObredexPreview1.Margin = New System.Windows.Forms.Padding(1)
        Me.UserObredexPreview1.Name = "UserObredexPreview1"
        Me.UserObredexPreview1.Path = Nothing
        Me.UserObredexPreview1.Size = New System.Drawing.Size(1242, 439)
        Me.UserObredexPreview1.TabIndex = 5
        '
        'FrmEGoruntuleyici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1242, 483)
        Me.Controls.Add(Me.UserObredexPreview1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmEGoruntuleyici"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "-"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnPdfKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHtmlKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnXmlKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents UserObredexPreview1 As ObredexPreview.userObredexPreview
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnTumunuKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnPdfGonder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
End Class
