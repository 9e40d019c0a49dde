' Lists the users held by an e-document integrator service, for the document kind given to the
' constructor. Islemler.EntegratorType picks the service: EDM results go to GridControl1 through
' GridViewKulList, and Uyumsoft results go to GridControl2 through GridViewKullaniciList. Listing,
' clearing and exporting each make that same integrator check, so they all work on one grid. The
' layouts of both views are registered for saving and restoring when the form loads.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Views
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexEntegratorEDM.SIrsaliye
Imports ObredexCommon.Obredex.Editors
Imports ObredexEntegratorEDM.SFatura
Public Class FrmListKullanici
    ''' <summary>
    ''' Set only in the constructor. It chooses the Irsaliye or Fatura service when listing and
    ''' names the exported list.
    ''' </summary>
    Dim FisTipi As FisTipi
    Dim Msg As New Messages(Islemler.ApplicationName)
#Region "ÖNYÜKLEME"
    Public Sub New(ByVal _FisTipi As FisTipi)
        InitializeComponent()
        FisTipi = _FisTipi
    End Sub
    Private Sub FrmListKullanici_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Both views are registered under this form's Name, with the layout path and user code
            ' held by Islemler.
            Dim _SaveRestore As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Dim _GridListKulList As New ObredexCommon.Obredex.Views.Grid(GridViewKulList)
            Dim _GridKullaniciList As New ObredexCommon.Obredex.Views.Grid(GridViewKullaniciList)
            _SaveRestore.EventObject(GridViewKulList, Name)
            _SaveRestore.EventObject(GridViewKullaniciList, Name)
            _GridListKulList.ListeAyar(50, True)
            _GridKullaniciList.ListeAyar(50, True)
            ' Under EDM its grid takes the place of GridControl2 on screen.
            If Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                GridControl1.Dock = DockStyle.Fill
                GridControl1.BringToFront()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "BUTONLAR"
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' EDM fills GridControl1 and Uyumsoft fills GridControl2. Any other integrator
    ''' type or document kind leaves both grids as they were. An exception from a service is
    ''' reported, and the previous result stays on screen.
    ''' </summary>
    Private Sub btnListele_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListele.ItemClick
        Try
            GridViewKulList.Focus()
            If Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then
                If FisTipi = FisTipi.Irsaliye Then
                    Dim _Eirsaliye As New ObredexEntegratorEDM.SIrsaliye
                    ' Both trimmed boxes are passed to EDM as filters. The Uyumsoft branch below
                    ' reads only the TcVkn box, so the title box has no effect there.
                    GridControl1.DataSource = _Eirsaliye.DoldurKulListIrsaliye(txtKulTcVkn.Text.Trim, txtKulUnvan.Text.Trim)
                ElseIf FisTipi = FisTipi.Fatura Then
                    Dim _Efatura As New ObredexEntegratorEDM.SFatura
                    GridControl1.DataSource = _Efatura.DoldurKulListFatura(txtKulTcVkn.Text.Trim, txtKulUnvan.Text.Trim)
                End If
            ElseIf Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Uyumsoft Then
                If FisTipi = FisTipi.Irsaliye Then
                    Dim _IrsaliyeUyumsoft As New ObredexEntegratorUyumsoft.SIrsaliye
                    ' A box holding only spaces trims to "", which asks for the whole list. Any
                    ' other text fetches only the user matching that number.
                    If txtKulTcVkn.Text.Trim <> "" Then
                        GridControl2.DataSource = _IrsaliyeUyumsoft.GetKul(txtKulTcVkn.Text.Trim)
                    Else
                        GridControl2.DataSource = _IrsaliyeUyumsoft.GetKulList
                    End If
                ElseIf FisTipi = FisTipi.Fatura Then
                    Dim FaturaUy As New ObredexEntegratorUyumsoft.SFatura
                    If txtKulTcVkn.Text.Trim <> "" Then
                        GridControl2.DataSource = FaturaUy.GetKul(txtKulTcVkn.Text.Trim)
                    Else
                        GridControl2.DataSource = FaturaUy.GetKulList
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnTemizle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTemizle.ItemClick
        Try
            Temizle()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Empties both filter boxes and clears only the grid that the current integrator fills.
    ''' GridControl1 is cleared for EDM, and GridControl2 for every other type.
    ''' </summary>
    Sub Temizle()
        Try
            txtKulTcVkn.Text = ""
            txtKulUnvan.Text = ""
            If Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm Then GridControl1.DataSource = "" Else GridControl2.DataSource = ""
        Catch
        End Try
    End Sub
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Exports the view whose grid this integrator fills. The title comes from the enum
            ' name, so Fatura gives "Fatura Kullanıcı Listesi".
            Dim _FrmDisaVer As New ObredexForms.FrmExport(If(Islemler.EntegratorType = ObredexCommon.Obredex.Enums.EnumsEntegrator.Edm, GridViewKulList, GridViewKullaniciList), FisTipi.ToString.Trim & " Kullanıcı Listesi")
            ' Modal, so the export runs on the grid contents as they were when the button was
            ' clicked.
            _FrmDisaVer.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
