Imports Xunit

''' <summary>
''' Checks that each of the main window's six buttons opens exactly one new form with the expected
''' title, by counting Application.OpenForms before and after every PerformClick inside the shared
''' UI runner. The last click, for e-İrsaliye users, must leave an FrmListKullanici as the newest
''' open form.
''' </summary>
Public Class BaslatTests
    <Fact>
    Public Sub AnaPencereAltiEkraniYonleriyleAcar()
        UI(Sub()
               Dim ana As New FrmAna
               ana.Show()
               Dim beklenen = {
                   (ana.btnGelenFatura, "Gelen Fatura"), (ana.btnGidenFatura, "Giden Fatura"),
                   (ana.btnGelenIrsaliye, "Gelen İrsaliye"), (ana.btnGidenIrsaliye, "Giden İrsaliye"),
                   (ana.btnFaturaKullanici, "e-Fatura Kullanıcıları"), (ana.btnIrsaliyeKullanici, "e-İrsaliye Kullanıcıları")}
               For Each b In beklenen
                   Dim once = Application.OpenForms.Count
                   b.Item1.PerformClick()
                   Assert.Equal(once + 1, Application.OpenForms.Count)
                   Assert.Equal(b.Item2, Application.OpenForms(Application.OpenForms.Count - 1).Text)
               Next
               Assert.IsType(Of FrmListKullanici)(Application.OpenForms(Application.OpenForms.Count - 1))
           End Sub)
    End Sub
End Class
