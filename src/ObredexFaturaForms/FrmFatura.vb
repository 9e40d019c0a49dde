Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelFaturaGrup

''' <summary>
''' GİB'den gelen faturanın ERP'ye aktarım formu: GibToObredex belgeyi gösterir, Kaydet FATFIS ve
''' FATHAR'a tek işlemde yazar ve OK ile kapanır; Vazgeç hiçbir şey yazmadan kapanır.
''' </summary>
Public Class FrmFatura
    Inherits ObredexForms.FrmFisAktar

    Dim Fis As New FATFIS

    ''' <summary>Yazılan fiş ve satır kolonları; değerler modelin aynı adlı özelliklerinden gelir.</summary>
    ReadOnly FisKolonlar() As String = {"FATFTKOD", "FATFISTAR", "FATFISCARKOD", "FATFISVERHESNO", "FATFISCARUNVAN", "FATFISEVRAKNO1",
        "FATFISOZKOD3", "FATFISMALTOP", "FATFISKDVTUTARI", "FATFISGENTOPLAM", "FATFISDOVKOD", "FATFISONAYKOD", "FATFISONAYNOT",
        "FATFISACIKLAMA1", "FATFISADRES1", "FATFISADRES2", "FATFISADRES3"}
    ReadOnly HarKolonlar() As String = {"FATHARFISREFNO", "FATHARSTKKOD", "FATHARSTKCINS", "FATHARMIKTAR", "FATHARBIRIM", "FATHARFIYAT", "FATHARKDVORAN", "FATHARTUTAR"}

    Public Sub New()
        MyBase.New("FATHAR")
        Text = "Fatura Aktarımı"
    End Sub

#Region "AKTARIM"
    ''' <summary>Belgeyi (stok kodları eşleştirilmiş) seçilen fiş tipiyle forma doldurur.</summary>
    Public Sub GibToObredex(ByVal FisTipNo As Integer, ByVal _Fis As FATFIS)
        Fis = _Fis
        Fis.FATFTKOD = FisTipNo
        lblFisTip.Text = "Fiş Tipi : " & FisTipNo
        dtTarih.EditValue = Fis.FATFISTAR
        txtEvrakNo.Text = Fis.FATFISEVRAKNO1
        txtVkn.Text = Fis.FATFISVERHESNO
        txtUnvan.Text = Fis.FATFISCARUNVAN
        txtAdres1.Text = Fis.FATFISADRES1
        txtAdres2.Text = Fis.FATFISADRES2
        txtAdres3.Text = Fis.FATFISADRES3
        txtEttn.Text = Fis.FATFISACIKLAMA1
        lblToplam.Text = String.Format("Mal Toplamı : {0:N2}     KDV : {1:N2}     Genel Toplam : {2:N2}", Fis.FATFISMALTOP, Fis.FATFISKDVTUTARI, Fis.FATFISGENTOPLAM)
        GridControl1.DataSource = Fis.FATHAREKET
    End Sub
#End Region

#Region "BUTONLAR"
    ''' <summary>Başlık kutularını fişe alır; fişi, yeni REFNO'yu ve satırları tek işlemde yazar.</summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            Fis.FATFISTAR = CDate(dtTarih.EditValue)
            Fis.FATFISEVRAKNO1 = txtEvrakNo.Text.Trim
            Fis.FATFISVERHESNO = txtVkn.Text.Trim
            Fis.FATFISCARUNVAN = txtUnvan.Text.Trim
            Fis.FATFISADRES1 = txtAdres1.Text.Trim
            Fis.FATFISADRES2 = txtAdres2.Text.Trim
            Fis.FATFISADRES3 = txtAdres3.Text.Trim
            Fis.FATFISACIKLAMA1 = txtEttn.Text.Trim

            Fis.FATFISREFNO = Obredex.Data.FisKayit.Yaz("FATFIS", Fis, FisKolonlar, "FATHAR", Fis.FATHAREKET, HarKolonlar)
            DialogResult = DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

End Class
