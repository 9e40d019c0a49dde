Imports System.Text
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports Xunit

Public Class OrtakTests
    ''' <summary>
    ''' FrmExport'u cevaplar: yolu txtDosya'ya yazar, Kaydet'e sonra basar (ardından açılan mesaj
    ''' kutusu zamanlayıcının sonraki adımında cevaplansın diye).
    ''' </summary>
    Private Shared Function Disari(yol As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.Name <> "FrmExport" Then Return False
                   Tum(f).First(Function(c) c.Name = "txtDosya").Text = yol
                   f.BeginInvoke(Sub() Dugme(f, "Kaydet"))
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub DisaVerListelenenSatirlariYazar()
        UI(Sub()
               Dim frm As New FrmListFatura(Yon.Gelen)
               frm.Show()
               Assert.Empty(Yap(Sub() frm.btnListele.PerformClick()))
               Dim v = frm.GridViewFatList
               Assert.True(v.DataRowCount > 1)
               Dim yol = IO.Path.Combine(Posta, "liste.csv")
               Dim mesajlar = Yap(Sub() frm.btnDisaVer.PerformClick(), Disari(yol), Tamam)
               Assert.Equal({"Dışa Ver", v.DataRowCount & " Satır Dışa Verildi ..."}, mesajlar)

               Dim bayt = IO.File.ReadAllBytes(yol)
               Assert.Equal(New Byte() {&HEF, &HBB, &HBF}, bayt.Take(3).ToArray)
               Dim satirlar = Encoding.UTF8.GetString(bayt, 3, bayt.Length - 3).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
               Assert.Equal(String.Join(";", v.VisibleColumns.Select(Function(k) k.Caption)), satirlar(0))
               Assert.Equal(v.DataRowCount + 1, satirlar.Length)
               For i = 0 To v.DataRowCount - 1
                   Assert.Contains(CStr(v.GetRowCellValue(i, "FATFISEVRAKNO1")), satirlar(i + 1).Split(";"c))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub KolonDuzeniKapanincaSaklanirKullaniciyaGore()
        UI(Sub()
               Dim ilk As New FrmListFatura(Yon.Gelen)
               ilk.Show()
               Dim varsayilan = ilk.GridViewFaturaListesi.VisibleColumns.Select(Function(k) k.Name).ToList
               ' Sürüklemenin yaptığı gibi: dördüncü kolon başa.
               ilk.GridViewFaturaListesi.VisibleColumns(3).VisibleIndex = 0
               Dim tasinan = ilk.GridViewFaturaListesi.VisibleColumns.Select(Function(k) k.Name).ToList
               Assert.Equal(varsayilan(3), tasinan(0))
               Assert.Empty(Yap(Sub() ilk.Close()))

               Dim ikinci As New FrmListFatura(Yon.Gelen)
               ikinci.Show()
               Assert.Equal(tasinan, ikinci.GridViewFaturaListesi.VisibleColumns.Select(Function(k) k.Name).ToList)
               ikinci.Dispose()

               ' Başka kullanıcı kendi (varsayılan) düzenini görür.
               ObredexCommon.Islemler.KulKod = "BASKA"
               Dim baska As New FrmListFatura(Yon.Gelen)
               baska.Show()
               Assert.Equal(varsayilan, baska.GridViewFaturaListesi.VisibleColumns.Select(Function(k) k.Name).ToList)
           End Sub)
    End Sub

    <Fact>
    Public Sub GoruntuleyiciSecilenFaturaninSayfasiniGosterir()
        UI(Sub()
               Dim frm As New FrmListFatura(Yon.Gelen)
               frm.Show()
               Assert.Empty(Yap(Sub() frm.btnListele.PerformClick()))
               Dim v = frm.GridViewFatList
               v.FocusedRowHandle = 1
               Dim no = CStr(v.GetRowCellValue(1, "FATFISEVRAKNO1"))
               Assert.Empty(Yap(Sub() frm.secFaturaGoruntule.RaiseButtonClick(
                   New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(frm.secFaturaGoruntule.Buttons(0)))))

               Dim onizleme = Acik(Of FrmEGoruntuleyici)().UserObredexPreview1
               Assert.Equal(no & ".pdf", IO.Path.GetFileName(onizleme.Path))
               Dim sayfa = Tum(onizleme).OfType(Of PictureBox).Single
               Assert.True(sayfa.Image.Width > 100 AndAlso sayfa.Image.Height > 100)
           End Sub)
    End Sub
End Class
