Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
''' <summary>
''' The module's main window: each menu item opens one screen in its direction.
''' </summary>
Public Class FrmAna
    ''' <summary>
    ''' Msg is built when the window is created, which Main does only after AyarlariOku has set
    ''' ApplicationName.
    ''' </summary>
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    ''' <summary>
    ''' One handler serves all six menu items, and the clicked item's name picks the screen and its
    ''' Gelen or Giden direction, or its Fatura or İrsaliye type.
    ''' </summary>
    Private Sub btnEkran_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGelenFatura.ItemClick, btnGidenFatura.ItemClick, btnGelenIrsaliye.ItemClick, btnGidenIrsaliye.ItemClick, btnFaturaKullanici.ItemClick, btnIrsaliyeKullanici.ItemClick
        Try
            Dim Frm As Form = Nothing
            Select Case e.Item.Name
                Case btnGelenFatura.Name : Frm = New FrmListFatura(Yon.Gelen)
                Case btnGidenFatura.Name : Frm = New FrmListFatura(Yon.Giden)
                Case btnGelenIrsaliye.Name : Frm = New FrmListIrsaliye(Yon.Gelen)
                Case btnGidenIrsaliye.Name : Frm = New FrmListIrsaliye(Yon.Giden)
                Case btnFaturaKullanici.Name : Frm = New FrmListKullanici(FisTipi.Fatura) With {.Text = "e-Fatura Kullanıcıları"}
                Case btnIrsaliyeKullanici.Name : Frm = New FrmListKullanici(FisTipi.Irsaliye) With {.Text = "e-İrsaliye Kullanıcıları"}
            End Select
            ' Show is modeless, so each click opens a new window, even for a screen already open.
            Frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        ' This is the window passed to Application.Run, so closing it ends the program.
        Close()
    End Sub
End Class
