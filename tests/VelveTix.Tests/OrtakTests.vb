Imports System.Text
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports Xunit

Public Class OrtakTests
    <Fact>
    Public Sub DisaVerListelenenSatirlariYazar()
        UI(Sub()
               Dim frm As New FrmListFatura(Yon.Gelen)
               frm.Show()
               Assert.Empty(Yap(Sub() frm.btnListele.PerformClick()))
               Dim v = frm.GridViewFatList
               ' At least two rows, so the file check covers more than one data line.
               Assert.True(v.DataRowCount > 1)
               Dim mesajlar = DisaVer(frm.btnDisaVer, v, "FATFISEVRAKNO1")
               ' Two windows are answered: the export form, recorded by its title, and the message
               ' with the exported row count.
               Assert.Equal({"Dışa Ver", v.DataRowCount & " Satır Dışa Verildi ..."}, mesajlar)

               Dim bayt = IO.File.ReadAllBytes(IO.Path.Combine(Posta, "liste.csv"))
               ' The file must start with the UTF-8 byte order mark.
               Assert.Equal(New Byte() {&HEF, &HBB, &HBF}, bayt.Take(3).ToArray)
               ' Decodes after the three mark bytes and splits on CRLF or LF, dropping empty
               ' lines.
               Dim satirlar = Encoding.UTF8.GetString(bayt, 3, bayt.Length - 3).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
               ' The header line is the visible column captions joined by semicolons.
               Assert.Equal(String.Join(";", v.VisibleColumns.Select(Function(k) k.Caption)), satirlar(0))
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
               ' The layout is stored on closing without a message box. Its folder lies in this
               ' test's mailbox copy.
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
               ' No modal window is answered, so the viewer opens modeless and stays open for Acik
               ' to find.
               Assert.Empty(Yap(Sub() frm.secFaturaGoruntule.RaiseButtonClick(
                   New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(frm.secFaturaGoruntule.Buttons(0)))))

               Dim onizleme = Acik(Of FrmEGoruntuleyici)().UserObredexPreview1
               ' The preview loads a PDF named after the focused row's document number.
               Assert.Equal(no & ".pdf", IO.Path.GetFileName(onizleme.Path))
               Dim sayfa = Tum(onizleme).OfType(Of PictureBox).Single
               ' Exactly one page image, larger than 100 pixels in both directions.
               Assert.True(sayfa.Image.Width > 100 AndAlso sayfa.Image.Height > 100)
           End Sub)
    End Sub
End Class
