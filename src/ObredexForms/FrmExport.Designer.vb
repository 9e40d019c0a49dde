<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmExport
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblDosya = New DevExpress.XtraEditors.LabelControl()
        Me.txtDosya = New DevExpress.XtraEditors.TextEdit()
        Me.btnSec = New System.Windows.Forms.Button()
        Me.btnKaydet = New System.Windows.Forms.Button()
        Me.btnVazgec = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDosya
        '
        Me.lblDosya.Location = New System.Drawing.Point(12, 15)
        Me.lblDosya.Name = "lblDosya"
        Me.lblDosya.Size = New System.Drawing.Size(40, 20)
        Me.lblDosya.TabIndex = 0
        Me.lblDosya.Text = "Dosya"
        '
        'txtDosya
        '
        Me.txtDosya.Location = New System.Drawing.Point(58, 12)
        Me.txtDosya.Name = "txtDosya"
        Me.txtDosya.Size = New System.Drawing.Size(370, 20)
        Me.txtDosya.TabIndex = 1
        '
        'btnSec
        '
        Me.btnSec.Location = New System.Drawing.Point(434, 10)
        Me.btnSec.Name = "btnSec"
        Me.btnSec.Size = New System.Drawing.Size(30, 23)
        Me.btnSec.TabIndex = 2
        Me.btnSec.Text = "..."
        '
        'btnKaydet
        '
        Me.btnKaydet.Location = New System.Drawing.Point(308, 44)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(75, 23)
        Me.btnKaydet.TabIndex = 3
        Me.btnKaydet.Text = "Kaydet"
        '
        'btnVazgec
        '
        Me.btnVazgec.Location = New System.Drawing.Point(389, 44)
        Me.btnVazgec.Name = "btnVazgec"
        Me.btnVazgec.Size = New System.Drawing.Size(75, 23)
        Me.btnVazgec.TabIndex = 4
        Me.btnVazgec.Text = "Vazgeç"
        '
        'FrmExport
        '
        Me.AcceptButton = Me.btnKaydet
        Me.CancelButton = Me.btnVazgec
        Me.ClientSize = New System.Drawing.Size(476, 79)
        Me.Controls.Add(Me.lblDosya)
        Me.Controls.Add(Me.txtDosya)
        Me.Controls.Add(Me.btnSec)
        Me.Controls.Add(Me.btnKaydet)
        Me.Controls.Add(Me.btnVazgec)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dışa Ver"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblDosya As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDosya As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSec As System.Windows.Forms.Button
    Friend WithEvents btnKaydet As System.Windows.Forms.Button
    Friend WithEvents btnVazgec As System.Windows.Forms.Button
End Class
