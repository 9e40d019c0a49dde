<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class userObredexPreview
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.pnlSayfalar = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblHata = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'pnlSayfalar
        '
        Me.pnlSayfalar.AutoScroll = True
        Me.pnlSayfalar.BackColor = System.Drawing.Color.Gray
        Me.pnlSayfalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSayfalar.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlSayfalar.Name = "pnlSayfalar"
        Me.pnlSayfalar.TabIndex = 0
        Me.pnlSayfalar.WrapContents = False
        '
        'lblHata
        '
        Me.lblHata.AutoSize = True
        Me.lblHata.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHata.ForeColor = System.Drawing.Color.Red
        Me.lblHata.Name = "lblHata"
        Me.lblHata.TabIndex = 1
        Me.lblHata.Visible = False
        '
        'userObredexPreview
        '
        Me.Controls.Add(Me.pnlSayfalar)
        Me.Controls.Add(Me.lblHata)
        Me.Name = "userObredexPreview"
        Me.Size = New System.Drawing.Size(600, 400)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlSayfalar As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblHata As System.Windows.Forms.Label
End Class
