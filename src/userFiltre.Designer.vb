<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userFiltre
    Inherits DevExpress.XtraEditors.XtraUserControl

    'userFiltre overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(userFiltre))
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.radioDurum = New DevExpress.XtraEditors.RadioGroup()
        Me.txtTc = New DevExpress.XtraEditors.TextEdit()
        Me.txtEvrakNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblGondericiTcVknUnvan = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtBasTar = New DevExpress.XtraEditors.DateEdit()
        Me.txtBitTar = New DevExpress.XtraEditors.DateEdit()
        Me.chkArsiv = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.radioDurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBitTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArsiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'radioDurum
        '
        Me.radioDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radioDurum.Location = New System.Drawing.Point(2, 23)
        Me.radioDurum.Name = "radioDurum"
        Me.radioDurum.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tümü")})
        Me.radioDurum.Size = New System.Drawing.Size(273, 94)
        Me.radioDurum.TabIndex = 8
        '
        'txtTc
        '
        Me.txtTc.EditValue = ""
        Me.txtTc.EnterMoveNextControl = True
        Me.txtTc.Location = New System.Drawing.Point(404, 14)
        Me.txtTc.Name = "txtTc"
        Me.txtTc.Properties.MaxLength = 11
        Me.txtTc.Size = New System.Drawing.Size(76, 20)
        Me.txtTc.TabIndex = 3
        '
        'txtEvrakNo
        '
        Me.txtEvrakNo.EditValue = ""
        Me.txtEvrakNo.EnterMoveNextControl = True
        Me.txtEvrakNo.Location = New System.Drawing.Point(99, 66)
        Me.txtEvrakNo.Name = "txtEvrakNo"
        Me.txtEvrakNo.Size = New System.Drawing.Size(123, 20)
        Me.txtEvrakNo.TabIndex = 5
        '
        'lblGondericiTcVknUnvan
        '
        Me.lblGondericiTcVknUnvan.Location = New System.Drawing.Point(268, 17)
        Me.lblGondericiTcVknUnvan.Name = "lblGondericiTcVknUnvan"
        Me.lblGondericiTcVknUnvan.Size = New System.Drawing.Size(130, 13)
        Me.lblGondericiTcVknUnvan.TabIndex = 23
        Me.lblGondericiTcVknUnvan.Text = "Gönderici TC - VKN / Ünvan"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl2.TabIndex = 21
        Me.LabelControl2.Text = "Bitiş Tarihi"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 66)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl3.TabIndex = 24
        Me.LabelControl3.Text = "Evrak No"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Başlangıç Tarihi"
        '
        'txtUnvan
        '
        Me.txtUnvan.EditValue = ""
        Me.txtUnvan.EnterMoveNextControl = True
        Me.txtUnvan.Location = New System.Drawing.Point(486, 14)
        Me.txtUnvan.Name = "txtUnvan"
        Me.txtUnvan.Properties.MaxLength = 0
        Me.txtUnvan.Size = New System.Drawing.Size(159, 20)
        Me.txtUnvan.TabIndex = 4
        '
        'txtBasTar
        '
        Me.txtBasTar.EditValue = Nothing
        Me.txtBasTar.EnterMoveNextControl = True
        Me.txtBasTar.Location = New System.Drawing.Point(99, 14)
        Me.txtBasTar.Name = "txtBasTar"
        Me.txtBasTar.Properties.AutoHeight = False
        Me.txtBasTar.Properties.BeepOnError = True
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtBasTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtBasTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtBasTar.Properties.Mask.BeepOnError = True
        Me.txtBasTar.Properties.MaskSettings.Set("mask", "dd.MM.yyyy")
        Me.txtBasTar.Size = New System.Drawing.Size(123, 20)
        Me.txtBasTar.TabIndex = 0
        '
        'txtBitTar
        '
        Me.txtBitTar.EditValue = Nothing
        Me.txtBitTar.EnterMoveNextControl = True
        Me.txtBitTar.Location = New System.Drawing.Point(99, 40)
        Me.txtBitTar.Name = "txtBitTar"
        Me.txtBitTar.Properties.AutoHeight = False
        Me.txtBitTar.Properties.BeepOnError = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtBitTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtBitTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtBitTar.Properties.Mask.BeepOnError = True
        Me.txtBitTar.Properties.MaskSettings.Set("mask", "d")
        Me.txtBitTar.Size = New System.Drawing.Size(123, 20)
        Me.txtBitTar.TabIndex = 1
        '
        'chkArsiv
        '
        Me.chkArsiv.Location = New System.Drawing.Point(16, 92)
        Me.chkArsiv.Name = "chkArsiv"
        Me.chkArsiv.Properties.Caption = "Arşivlenmiş "
        Me.chkArsiv.Size = New System.Drawing.Size(206, 20)
        Me.chkArsiv.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.radioDurum)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.Location = New System.Drawing.Point(772, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(277, 119)
        Me.GroupControl1.TabIndex = 26
        Me.GroupControl1.Text = "Evrak Durumu"
        '
        'userFiltre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.chkArsiv)
        Me.Controls.Add(Me.txtBitTar)
        Me.Controls.Add(Me.txtBasTar)
        Me.Controls.Add(Me.txtUnvan)
        Me.Controls.Add(Me.txtTc)
        Me.Controls.Add(Me.txtEvrakNo)
        Me.Controls.Add(Me.lblGondericiTcVknUnvan)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "userFiltre"
        Me.Size = New System.Drawing.Size(1049, 119)
        CType(Me.radioDurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBitTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArsiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents radioDurum As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtTc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEvrakNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGondericiTcVknUnvan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBasTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBitTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkArsiv As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl

End Class
