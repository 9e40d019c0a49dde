' Filter control whose constructor presets its start and end date editors to the first and last
' days of the current month.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Public Class userFiltre
    Public Sub New()
        InitializeComponent()
        Dim ilkGun = New DateTime(DateTime.Now.Year, DateTime.Now.Month, 1)
        txtBasTar.EditValue = New DateTime(DateTime.Now.Year, DateTime.Now.Month, 1)
        ' Adding a month to the first day, then stepping back one day, gives the month's last day,
        ' for example March 1 to April 1 to March 31.
        txtBitTar.EditValue = ilkGun.AddMonths(1).AddDays(-1)
    End Sub
    Private Sub userFiltreFatura_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
        Catch ex As Exception
        End Try
    End Sub
End Class
