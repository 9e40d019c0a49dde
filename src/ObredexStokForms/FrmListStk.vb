Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' Stok kartları listesi (STKKART). txtAra'daki metni kod ve cinste arar; "*" joker karakterdir.
''' Seçim modunda bir satır seçilince Result doldurulur ve form OK ile kapanır.
''' </summary>
Public Class FrmListStk

    ''' <summary>Seçilen kart: Result.Item(0).</summary>
    Public Result As New List(Of StkSecim)
    Dim Secim As Boolean
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)

#Region "ÖNYÜKLEME"
    Public Sub New(ByVal _Secim As Boolean)
        InitializeComponent()
        Secim = _Secim
        If Not Secim Then btnSec.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>Çağıranın txtAra'ya yazdığı metinle süzülmüş açılır.</summary>
    Private Sub FrmListStk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Listele()
    End Sub
#End Region

#Region "İŞLEMLER"
    ''' <summary>
    ''' Kod ile cins birleşik aranır (FrmStokEslestirme'nin araması gibi): "vida*m8" → '%VIDA%M8%'.
    ''' </summary>
    Sub Listele()
        Try
            Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Dim Com As New SqlCommand("SELECT STKKOD,STKCINSI,STKBIRIM FROM STKKART WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%' ORDER BY STKKOD", Baglan)
                Com.Parameters.AddWithValue("@Ara", txtAra.Text.ToUpper.Trim.Replace("*", "%"))
                Dim Dt As New DataTable
                Dim Da As New SqlDataAdapter(Com)
                Da.Fill(Dt)
                GridControl1.DataSource = Dt
            End Using
            If GridViewStk.DataRowCount > 0 Then GridViewStk.FocusedRowHandle = 0
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Odaktaki kartı Result'a yazar ve OK ile kapatır.</summary>
    Sub Sec()
        Try
            If Not Secim Or GridViewStk.DataRowCount = 0 Or GridViewStk.FocusedRowHandle < 0 Then Exit Sub
            Result.Clear()
            Result.Add(New StkSecim With {
                .StkKod = GridViewStk.GetFocusedRowCellValue("STKKOD").ToString.Trim,
                .StkCinsi1 = GridViewStk.GetFocusedRowCellValue("STKCINSI").ToString.Trim})
            DialogResult = DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Enter: arama kutusunda yeniden listeler, listede seçer.</summary>
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        If e.KeyCode = Keys.Enter Then Listele()
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown
        If e.KeyCode = Keys.Enter Then Sec()
    End Sub
#End Region

#Region "BUTONLAR"
    Private Sub btnListele_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListele.ItemClick
        Listele()
    End Sub

    Private Sub btnSec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSec.ItemClick
        Sec()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Sec()
    End Sub
#End Region

End Class

''' <summary>FrmListStk'in seçtiği kart.</summary>
Public Class StkSecim
    Public Property StkKod As String
    Public Property StkCinsi1 As String
End Class
