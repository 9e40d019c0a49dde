' Sets up the invoice list form for one direction. The constructor builds the designer controls,
' stores the direction, then sets the title, the filter label and which toolbar buttons show. For
' outgoing lists, e-archive cancel is the only direction-specific action shown; incoming lists
' show reject, approve, read/unread marking and transfer instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ObredexCommon.Obredex.Dataset.Manager

Partial Public Class FrmListFatura
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewFatList As DevExpress.XtraGrid.Views.Grid.GridView

    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim con As New ObredexCommon.Obredex.Convert
    Public Sub New(_Yon As ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon)
        ' This call is required by the designer.
        InitializeComponent()
        ' The branch below tests Yon, so it must be assigned before the If.
        Yon = _Yon
        UserFiltre1.chkArsiv.Text = "Arşivlenmiş e-Fatura"
        ' The archive-removal button starts hidden for both directions; neither branch changes it.
        btnArsivdenCikar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
            Me.Text = "Giden Fatura"
            UserFiltre1.lblGondericiTcVknUnvan.Text = "Alıcı TC-VKN / Ünvan"
            btnReddet.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnOnayla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnOkunduOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnOkunmadiOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnFaturaAktar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnEArsivIptal.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            ' Any direction other than Giden reaches this branch and is set up as incoming.
            Me.Text = "Gelen Fatura"
            UserFiltre1.lblGondericiTcVknUnvan.Text = "Gönderici TC-VKN / Ünvan"
            btnReddet.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            btnOnayla.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            btnOkunduOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            btnOkunmadiOlarakIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            btnFaturaAktar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            ' E-archive cancellation is offered only on outgoing lists.
            btnEArsivIptal.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub


End Class
