' Archives or unarchives the selected invoices through the Uyumsoft integrator's SFatura, and
' opens stock-matching forms for them. It also defines a small memo-entry control. Both handlers
' walk the grid's selected rows and pass each row's FATFISACIKLAMA1 value to SFatura. They then
' reload the list with FaturaGetirUyumsoft.
Imports System.Windows.Forms
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports ObredexCommon.Obredex.Common

Partial Public Class FrmListFatura
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fields"
#End Region

#Region "MyMethod"
    ''' <summary>
    ''' User control holding a single memo editor that fills a layout, docked to the top at a height
    ''' of 100. Aciklama reads the memo's Text and writes its EditValue.
    ''' </summary>
    Public Class FaturaOnayRedAcik
        Inherits XtraUserControl
        Public Property Aciklama As String
            Get
                Return txtAciklama.Text
            End Get
            Set(value As String)
                txtAciklama.EditValue = value
            End Set
        End Property
        Private WithEvents txtAciklama As New MemoEdit
        Public Sub New()
            Dim lyt As New LayoutControl
            lyt.Dock = DockStyle.Fill
            ' An empty caption with TextVisible off shows the memo without a label.
            lyt.AddItem(String.Empty, txtAciklama).TextVisible = False
            txtAciklama.Text = ""
            Controls.Add(lyt)
            Me.Height=100
            Me.Dock = DockStyle.Top
        End Sub
    End Class
#End Region

#Region "MyEvents"
    ''' <summary>
    ''' Handles both buttons. The clicked item's name sets the archive flag to True for archiving
    ''' and False for removal. Rows whose FATFISACIKLAMA1 is empty are skipped and counted in
    ''' neither tally. If every selected row is skipped, the select-invoice prompt appears and the
    ''' list is not reloaded.
    ''' </summary>
    Private Sub btnArsivle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArsivle.ItemClick, btnArsivdenCikar.ItemClick
        Try
            Dim islem As Integer = 0
            Dim hata As Integer = 0
            ' When the focused handle is negative, the loop is skipped even if rows are selected.
            If GridViewFatList.FocusedRowHandle >= 0 Then
                For Each r In GridViewFatList.GetSelectedRows
                    Dim FaturaAciklama As String = GridViewFatList.GetRowCellValue(r, "FATFISACIKLAMA1")
                    Dim FaturaSeri As String = GridViewFatList.GetRowCellValue(r, "FATFISVERHESNO")
                    Dim FaturaSıra As String = GridViewFatList.GetRowCellValue(r, "FATFISEVRAKNO1")
                    If FaturaAciklama <> "" Then
                        Dim FaturaAktarim As New ObredexEntegratorUyumsoft.SFatura
                        Dim Onay As ObredexEntegratorUyumsoft.SFaturaUyumsoft.FlagResponse
                        Select Case e.Item.Name
                            Case btnArsivle.Name
                                Onay = FaturaAktarim.FaturaArsivle(FaturaAciklama, True, Yon, FaturaSeri, FaturaSıra)
                            Case btnArsivdenCikar.Name
                                Onay = FaturaAktarim.FaturaArsivle(FaturaAciklama, False, Yon, FaturaSeri, FaturaSıra)
                        End Select
                        ' A failure shows its own message with FATFISEVRAKNO1, and the loop
                        ' carries on. For example, with 3 rows where 2 succeed and 1 fails, the
                        ' user sees one error, then "2 Adet Fatura Arşivlendi", then the list
                        ' reloads.
                        If Onay.Value = True Then
                            islem += 1
                        Else
                            Msg.Mesaj(Onay.Message.ToString + vbCrLf + "Fatura No : " & GridViewFatList.GetRowCellValue(r, "FATFISEVRAKNO1"), True)
                            hata += 1
                        End If
                    End If
                Next
            End If
            If islem = 0 And hata = 0 Then
                Msg.Mesaj("Lütfen Fatura Seçiniz ...", True)
                Exit Sub
            End If
            If islem > 0 Then
                Select Case e.Item.Name
                    Case btnArsivle.Name
                        Msg.Mesaj(islem & " Adet Fatura Arşivlendi ...", False)
                    Case btnArsivdenCikar.Name
                        Msg.Mesaj(islem & " Adet Fatura Arşivden Çıkarıldı ...", False)
                End Select
            End If
            ' The list reloads whenever at least one row was attempted, even if all of them
            ' failed.
            FaturaGetirUyumsoft()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try


    End Sub
    ''' <summary>
    ''' Opens one non-modal FrmStokEslestirme per selected row with a non-empty FATFISACIKLAMA1, so
    ''' several can be open together. An exception stops the remaining rows and skips the Temizle
    ''' call and the reload.
    ''' </summary>
    Private Sub btnFaturaAktar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFaturaAktar.ItemClick
        Try
            If GridViewFatList.FocusedRowHandle >= 0 Then
                For Each r In GridViewFatList.GetSelectedRows
                    Dim FaturaAciklama As String = GridViewFatList.GetRowCellValue(r, "FATFISACIKLAMA1")
                    If FaturaAciklama <> "" Then
                        Dim FaturaAktarim As New ObredexEntegratorUyumsoft.SFatura
                        Dim FaturaBilgi As ObredexCommon.Obredex.Data.Eta.Models.ModelFaturaGrup.FATFIS
                        FaturaBilgi = FaturaAktarim.FaturaHareketList(FaturaAciklama)
                        Dim FrmStokEslestir As New FrmStokEslestirme(FaturaBilgi, FaturaAciklama)
                        FrmStokEslestir.Show()
                    End If
                Next
            End If
            Temizle()
            FaturaGetirUyumsoft()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
#End Region

End Class
