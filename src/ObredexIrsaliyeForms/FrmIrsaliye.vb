Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelIrsaliyeGrup

''' <summary>
''' GİB'den gelen irsaliyenin ERP'ye aktarım formu: GibToObredex belgeyi gösterir, Kaydet IRSFIS ve
''' IRSHAR'a tek işlemde yazar ve OK ile kapanır; Vazgeç hiçbir şey yazmadan kapanır.
''' </summary>
Public Class FrmIrsaliye
    Inherits ObredexForms.FrmFisAktar

    Dim Fis As New IRSFIS

    ''' <summary>Yazılan fiş ve satır kolonları; değerler modelin aynı adlı özelliklerinden gelir.</summary>
    ReadOnly FisKolonlar() As String = {"IRSFISTIPI", "IRSFISTAR", "IRSFISCARKOD", "IRSFISVERHESNO", "IRSFISCARUNVAN", "IRSFISEVRAKNO1",
        "IRSFISMALTOP", "IRSFISKDVTUTARI", "IRSFISGENTOPLAM", "IRSFISONAYKOD", "IRSFISONAYNOT",
        "IRSFISACIKLAMA1", "IRSFISADRES1", "IRSFISADRES2", "IRSFISADRES3"}
    ReadOnly HarKolonlar() As String = {"IRSHARFISREFNO", "IRSHARSTKKOD", "IRSHARSTKCINS", "IRSHARMIKTAR", "IRSHARBIRIM", "IRSHARFIYAT", "IRSHARKDVORAN", "IRSHARTUTAR"}

    Public Sub New()
        MyBase.New("IRSHAR")
        Text = "İrsaliye Aktarımı"
    End Sub

#Region "AKTARIM"
    ''' <summary>Belgeyi (stok kodları eşleştirilmiş) seçilen fiş tipiyle forma doldurur.</summary>
    Public Sub GibToObredex(ByVal FisTipNo As Integer, ByVal _Fis As IRSFIS)
        Fis = _Fis
        Fis.IRSFISTIPI = FisTipNo
        lblFisTip.Text = "Fiş Tipi : " & FisTipNo
        dtTarih.EditValue = Fis.IRSFISTAR
        txtEvrakNo.Text = Fis.IRSFISEVRAKNO1
        txtVkn.Text = Fis.IRSFISVERHESNO
        txtUnvan.Text = Fis.IRSFISCARUNVAN
        txtAdres1.Text = Fis.IRSFISADRES1
        txtAdres2.Text = Fis.IRSFISADRES2
        txtAdres3.Text = Fis.IRSFISADRES3
        txtEttn.Text = Fis.IRSFISACIKLAMA1
        lblToplam.Text = String.Format("Mal Toplamı : {0:N2}     KDV : {1:N2}     Genel Toplam : {2:N2}", Fis.IRSFISMALTOP, Fis.IRSFISKDVTUTARI, Fis.IRSFISGENTOPLAM)
        GridControl1.DataSource = Fis.IRSHAREKET
    End Sub
#End Region

#Region "BUTONLAR"
    ''' <summary>Başlık kutularını fişe alır; fişi, yeni REFNO'yu ve satırları tek işlemde yazar.</summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            Fis.IRSFISTAR = CDate(dtTarih.EditValue)
            Fis.IRSFISEVRAKNO1 = txtEvrakNo.Text.Trim
            Fis.IRSFISVERHESNO = txtVkn.Text.Trim
            Fis.IRSFISCARUNVAN = txtUnvan.Text.Trim
            Fis.IRSFISADRES1 = txtAdres1.Text.Trim
            Fis.IRSFISADRES2 = txtAdres2.Text.Trim
            Fis.IRSFISADRES3 = txtAdres3.Text.Trim
            Fis.IRSFISACIKLAMA1 = txtEttn.Text.Trim

            Fis.IRSFISREFNO = Obredex.Data.FisKayit.Yaz("IRSFIS", Fis, FisKolonlar, "IRSHAR", Fis.IRSHAREKET, HarKolonlar)
            DialogResult = DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

End Class
