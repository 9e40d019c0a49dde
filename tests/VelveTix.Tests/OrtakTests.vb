Imports System.Text
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports Xunit

Public Class OrtakTests
    ''' <summary>FrmExport'u cevaplar: dosya yolunu txtDosya'ya yazar, Kaydet'e basar.</summary>
    Private Shared Function Disari(yol As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.Name <> "FrmExport" Then Return False
                   Tum(f).First(Function(c) c.Name = "txtDosya").Text = yol
                   Return Dugme(f, "Kaydet")
               End Function
    End Function

    <Fact>
    Public Sub DisaVerListelenenSatirlariYazar()
        UI(Sub()
               Dim frm As New FrmListFatura(Yon.Gelen)
               frm.Show()
               frm.btnListele.PerformClick()
               Dim v = frm.GridViewFatList
               Assert.True(v.DataRowCount > 1)
               Dim yol = IO.Path.Combine(Posta, "liste.csv")
               Dim mesajlar = Yap(Sub() frm.btnDisaVer.PerformClick(), Disari(yol), Tamam)
               Assert.Equal({"Dışa Ver", v.DataRowCount & " Satır Dışa Verildi ..."}, mesajlar)

               Dim bayt = IO.File.ReadAllBytes(yol)
               Assert.Equal(New Byte() {&HEF, &HBB, &HBF}, bayt.Take(3).ToArray)
               Dim satirlar = Encoding.UTF8.GetString(bayt, 3, bayt.Length - 3).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
               Assert.Equal(String.Join(";", v.VisibleColumns.Select(Function(k) k.Caption)), satirlar(0))
               Assert.Equal(v.DataRowCount + 1, satirlar.Length)
               For i = 0 To v.DataRowCount - 1
                   Assert.Contains(CStr(v.GetRowCellValue(i, "FATFISEVRAKNO1")), satirlar(i + 1).Split(";"c))
               Next
           End Sub)
    End Sub
End Class
