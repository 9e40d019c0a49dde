Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums.Eta

''' <summary>
''' Bir fiş tipi tablosunun (FATFT, IRSFT) verilen yöndeki (alış / satış) tipleri. Seçilen tip
''' Result.Item(0).FisTipNo'dur.
''' </summary>
Public Class FrmFisTipList

    ''' <summary>
    ''' Empty until Sec runs; after an OK close it holds exactly one entry.
    ''' </summary>
    Public Result As New List(Of FisTipSecim)
    Dim Tablo As String
    Dim Gc As Gcflag
    Dim IlkFisTipNo As Integer
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)

#Region "ÖNYÜKLEME"
    ''' <summary>_Tablo: fiş tipi tablosu; _FisTipNo: ilk odaklanacak fiş tipi, 0 ise ilk satır.</summary>
    Public Sub New(ByVal _Tablo As String, ByVal _Gc As Gcflag, ByVal _FisTipNo As Integer)
        InitializeComponent()
        Tablo = _Tablo
        Gc = _Gc
        IlkFisTipNo = _FisTipNo
    End Sub

    Private Sub FrmFisTipList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                ' The column names are built from the table name, so for "FATFT" this reads
                ' FATFTKOD, FATFTACIKLAMA and FATFTGCFLAG; the aliases FISTIPNO and ACIKLAMA are
                ' the fields the grid and Sec use, and rows come ordered by code.
                Dim Com As New SqlCommand("SELECT " & Tablo & "KOD FISTIPNO," & Tablo & "ACIKLAMA ACIKLAMA FROM " & Tablo & " WHERE " & Tablo & "GCFLAG=@GC ORDER BY 1", Baglan)
                ' The direction is sent as its integer value.
                Com.Parameters.AddWithValue("@GC", CInt(Gc))
                Dim Dt As New DataTable
                Dim Da As New SqlDataAdapter(Com)
                Da.Fill(Dt)
                GridControl1.DataSource = Dt
            End Using
            ' Focus is set on row 0 and then moves to the last row whose FISTIPNO equals
            ' IlkFisTipNo; when nothing matches, for example with 0, the first row stays focused.
            For i As Integer = 0 To GridViewFisTip.DataRowCount - 1
                If i = 0 Or GridViewFisTip.GetRowCellValue(i, "FISTIPNO") = IlkFisTipNo Then GridViewFisTip.FocusedRowHandle = i
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "SEÇİM"
    Sub Sec()
        Try
            ' Or evaluates both sides. With an empty grid or no focused row, Result and
            ' DialogResult are left unchanged and the form stays open.
            If GridViewFisTip.DataRowCount = 0 Or GridViewFisTip.FocusedRowHandle < 0 Then Exit Sub
            ' The previous choice is cleared so that Result never holds more than one tip.
            Result.Clear()
            Result.Add(New FisTipSecim With {.FisTipNo = CInt(GridViewFisTip.GetFocusedRowCellValue("FISTIPNO"))})
            ' Setting DialogResult closes the form when it was opened modally, and the caller
            ' reads Result.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown
        ' Enter in the grid's active editor selects, just as a double-click or the Seç button
        ' does.
        If e.KeyCode = Keys.Enter Then Sec()
    End Sub

    Private Sub btnSec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSec.ItemClick
        Sec()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Sec()
    End Sub
#End Region

End Class

''' <summary>FrmFisTipList'in seçtiği fiş tipi.</summary>
Public Class FisTipSecim
    Public Property FisTipNo As Integer
End Class
