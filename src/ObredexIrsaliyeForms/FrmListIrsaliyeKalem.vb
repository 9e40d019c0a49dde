Imports ObredexEntegratorUyumsoft

''' <summary>
''' The lines of one despatch (Uyumsoft). Mode 0 answers an incoming despatch with the received
''' quantities (receipt advice); mode 1 shows the answer that was sent.
''' </summary>
Public Class FrmListIrsaliyeKalem
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim Ettn As String
    Dim Mode As Integer
    Dim Kalemler As New DataTable

    Public Sub New(_ettn As String, _mode As Integer)
        InitializeComponent()
        Ettn = _ettn
        Mode = _mode
    End Sub

#Region "Form"
    Private Sub FrmListIrsaliyeKalem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim Irs As New SIrsaliye
            Dim IrsFis = Irs.IrsaliyeHareketList(Ettn)
            Kalemler.Columns.Add("IRSHARSTKKOD", GetType(String))
            Kalemler.Columns.Add("IRSHARSTKCINS", GetType(String))
            Kalemler.Columns.Add("IRSHARMIKTAR", GetType(Decimal))
            Kalemler.Columns.Add("IRSHARBIRIM", GetType(String))
            Kalemler.Columns.Add("TESLIM", GetType(Decimal))
            ' Mode 0 offers the sent quantity as received; the user lowers it where less arrived.
            For Each Har In IrsFis.IRSHAREKET
                Kalemler.Rows.Add(Har.IRSHARSTKKOD, Har.IRSHARSTKCINS, Har.IRSHARMIKTAR, Har.IRSHARBIRIM, If(Mode = 0, CObj(Har.IRSHARMIKTAR), DBNull.Value))
            Next
            If Mode = 0 Then
                Me.Text = "İrsaliye Yanıtla - " & IrsFis.IRSFISEVRAKNO1
            Else
                Me.Text = "İrsaliye Yanıtını Görüntüle - " & IrsFis.IRSFISEVRAKNO1
                btnYanitla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                GridViewKalem.OptionsBehavior.Editable = False
                Dim Yanit = Irs.IrsaliyeYanit(Ettn)
                If Yanit.Value Is Nothing Then
                    Msg.Mesaj(Yanit.Message, True)
                Else
                    For i As Integer = 0 To Yanit.Value.Length - 1
                        Kalemler.Rows(i)("TESLIM") = Yanit.Value(i)
                    Next
                End If
            End If
            GridControl1.DataSource = Kalemler
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Yanıt"
    ''' <summary>
    ''' Sends the received quantities. The service sets the despatch to accepted (all as sent),
    ''' rejected (all zero) or partly accepted.
    ''' </summary>
    Private Sub btnYanitla_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYanitla.ItemClick
        Try
            GridViewKalem.PostEditor()
            Dim Miktarlar As Decimal() = Kalemler.Rows.Cast(Of DataRow).Select(Function(r) If(IsDBNull(r("TESLIM")), 0D, CDec(r("TESLIM")))).ToArray
            Dim Sonuc = New SIrsaliye().IrsaliyeYanitla(Ettn, Miktarlar)
            If Sonuc.Value Then
                Msg.Mesaj("İrsaliye Yanıtı Gönderildi ...", False)
                Me.Close()
            Else
                Msg.Mesaj(Sonuc.Message, True)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region
End Class
