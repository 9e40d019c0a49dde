Imports System.Reflection
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: runs the screens on one UI thread with the settings the start reads, and answers
''' the modal windows (message boxes, dialogs, file dialogs) that an action opens, from a timer.
''' </summary>
Public Module Ekran
    Private Kontrol As Control
    Public Posta As String

    ''' <summary>
    ''' Starts the UI thread once, reads the settings as the start does, and gives every call a
    ''' fresh copy of the sample mailbox.
    ''' </summary>
    Public Sub UI(eylem As Action)
        If Kontrol Is Nothing Then
            Dim hazir As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    Kontrol = New Control
                                    Kontrol.CreateControl()
                                    hazir.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            hazir.WaitOne()
        End If
        Dim hata As Exception = Nothing
        Kontrol.Invoke(Sub()
                           Try
                               Baslat.AyarlariOku()
                               Posta = IO.Path.Combine(IO.Path.GetTempPath(), "velvetix-" & Guid.NewGuid.ToString("N"))
                               KlasorKopyala(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ornek"), Posta)
                               Entegrator.Posta.Klasor = Posta
                               ObredexCommon.Islemler.LayoutPath = IO.Path.Combine(Posta, "Layout")
                               eylem()
                           Catch ex As Exception
                               hata = ex
                           Finally
                               For Each f In Application.OpenForms.Cast(Of Form).ToList
                                   f.Dispose()
                               Next
                           End Try
                       End Sub)
        If hata IsNot Nothing Then Throw New Exception(hata.Message, hata)
    End Sub

    Private Sub KlasorKopyala(kaynak As String, hedef As String)
        IO.Directory.CreateDirectory(hedef)
        For Each d In IO.Directory.GetFiles(kaynak)
            IO.File.Copy(d, IO.Path.Combine(hedef, IO.Path.GetFileName(d)))
        Next
        For Each k In IO.Directory.GetDirectories(kaynak)
            KlasorKopyala(k, IO.Path.Combine(hedef, IO.Path.GetFileName(k)))
        Next
    End Sub

    ''' <summary>
    ''' Runs the action; each modal window that opens meanwhile gets the next answer. Returns the
    ''' text of every window answered (a message box's message, else its title).
    ''' </summary>
    Public Function Yap(eylem As Action, ParamArray cevaplar() As Func(Of Form, Boolean)) As List(Of String)
        Dim gorulen As New List(Of String)
        Dim sira As Integer = 0
        Dim zaman As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler zaman.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                   If f Is Nothing Then Exit Sub
                                   Dim alan = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   Dim yazi As String = If(alan Is Nothing, f.Text, CStr(alan.GetValue(f)))
                                   If sira >= cevaplar.Length Then
                                       gorulen.Add(yazi)
                                       Iptal(f)
                                   ElseIf cevaplar(sira)(f) Then
                                       gorulen.Add(yazi)
                                       sira += 1
                                   End If
                               End Sub
        zaman.Start()
        Try
            eylem()
        Finally
            zaman.Stop()
            zaman.Dispose()
        End Try
        Return gorulen
    End Function

    ''' <summary>Presses OK (Tamam, Yes, Save).</summary>
    Public ReadOnly Tamam As Func(Of Form, Boolean) = Function(f) Dugme(f, "OK", "Tamam", "Yes", "Kaydet")
    '''<summary>Presses Cancel (İptal, Vazgeç, No), or closes a window that has none.</summary>
    Public ReadOnly Iptal As Func(Of Form, Boolean) = Function(f)
                                                           If Not Dugme(f, "Cancel", "İptal", "Vazgeç", "No") Then f.Close()
                                                           Return True
                                                       End Function

    ''' <summary>Types the text into the dialog's first text box, then presses OK.</summary>
    Public Function Yaz(metin As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim kutu = Tum(f).OfType(Of TextBoxBase).FirstOrDefault
                   If kutu IsNot Nothing Then kutu.Text = metin
                   Return Dugme(f, "OK", "Tamam")
               End Function
    End Function

    ''' <summary>Answers a save-file dialog with the given path.</summary>
    Public Function Dosya(yol As String) As Func(Of Form, Boolean)
        Return Function(f)
                   For Each c In Tum(f).OfType(Of ComboBox).Where(Function(x) x.DropDownStyle <> ComboBoxStyle.DropDownList AndAlso x.GetType Is GetType(ComboBox))
                       c.Text = yol
                   Next
                   Return Dugme(f, "Save", "Kaydet")
               End Function
    End Function

    Public Function Dugme(f As Form, ParamArray yazilar() As String) As Boolean
        Dim d = Tum(f).OfType(Of Button).FirstOrDefault(Function(b) yazilar.Contains(b.Text.Replace("&", "")))
        If d Is Nothing Then Return False
        d.PerformClick()
        Return True
    End Function

    Public Function Tum(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each x As Control In c.Controls
            l.Add(x)
            l.AddRange(Tum(x))
        Next
        Return l
    End Function

    ''' <summary>
    ''' Answers FrmExport: writes the path into txtDosya, then presses Kaydet (later, so that the
    ''' message box that follows is answered on the timer's next step).
    ''' </summary>
    Public Function Disari(yol As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.Name <> "FrmExport" Then Return False
                   Tum(f).First(Function(c) c.Name = "txtDosya").Text = yol
                   f.BeginInvoke(Sub() Dugme(f, "Kaydet"))
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Dışa Ver into liste.csv of the mailbox folder; checks that the file holds one line per row
    ''' of the grid, each with the row's value of the field. Returns the texts of the windows answered.
    ''' </summary>
    Public Function DisaVer(dugme As DevExpress.XtraBars.BarButtonItem, g As DevExpress.XtraGrid.Views.Grid.GridView, alan As String) As List(Of String)
        Dim yol = IO.Path.Combine(Posta, "liste.csv")
        Dim mesajlar = Yap(Sub() dugme.PerformClick(), Disari(yol), Tamam)
        Dim satirlar = IO.File.ReadAllLines(yol).Skip(1).ToArray
        Assert.NotEqual(0, g.DataRowCount)
        Assert.Equal(g.DataRowCount, satirlar.Length)
        For i = 0 To g.DataRowCount - 1
            Assert.Contains(CStr(g.GetRowCellValue(i, alan)), satirlar(i).Split(";"c))
        Next
        Return mesajlar
    End Function

    ''' <summary>The control a user sees in the middle of the form's lower half.</summary>
    Public Function Ekranda(f As Form) As Control
        Return f.GetChildAtPoint(New Point(f.ClientSize.Width \ 2, f.ClientSize.Height * 3 \ 4))
    End Function

    ''' <summary>
    ''' Breaks the integrator's state file, so that its calls on documents fail from now on; returns
    ''' the error those calls give.
    ''' </summary>
    Public Function ServisHatasi(ettn As String) As String
        IO.File.WriteAllText(IO.Path.Combine(Posta, "durum.xml"), "")
        Return Assert.ThrowsAny(Of Exception)(Sub() Entegrator.Posta.Bul(ettn)).Message
    End Function

    Public Function Acik(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).LastOrDefault
    End Function
End Module
