Imports System.Data.SqlClient
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexFaturaForms
Imports ObredexIrsaliyeForms
Imports ObredexStokForms
Imports Xunit

''' <summary>
''' Gelen belgenin ERP'ye aktarımı (Uyumsoft): stok eşleştirme, fiş tipi, fatura / irsaliye formu,
''' FATFIS+FATHAR / IRSFIS+IRSHAR kaydı ve arşiv. Örnek: 101 (DMR…101) ve 201 (DMR…201) yalnız var
''' olan kodlar taşır; 102 (KBL…045) ve 202 (KBL…078) STK003 yanında olmayan TDR-999'u taşır.
''' STKKART: STK001 VIDA M8 … STK003 KABLO 3X1.5, STK007 KABLO 3X2.5, STK008 RULMAN 6204.
''' </summary>
Public Class AktarimTests
    ''' <summary>
    ''' ETTNs of the four sample documents; the helpers find their rows by matching these against
    ''' FATFISACIKLAMA1 or IRSFISACIKLAMA1, both in the list grids and in the database.
    ''' </summary>
    Private Const F101 = "a1b2c3d4-0001-4a00-8000-000000000101"
    Private Const F102 = "a1b2c3d4-0002-4a00-8000-000000000102"
    Private Const I201 = "b1b2c3d4-0001-4b00-8000-000000000201"
    Private Const I202 = "b1b2c3d4-0002-4b00-8000-000000000202"

    ''' <summary>Cevaplanan pencerelerde görülenler (listelenen tipler, stok listesinin araması ve kodları).</summary>
    Private ReadOnly Iz As New List(Of String)

#Region " Yardımcılar "
    ''' <summary>Gelen faturaları listeler, ETTN'in satırını seçer, Fatura Aktar'a basar.</summary>
    Private Shared Function FaturaAktar(ettn As String, ParamArray cevaplar() As Func(Of Form, Boolean)) As List(Of String)
        ' Listing must raise no window, so Assert.Empty catches any message before the transfer
        ' starts; the responders are handed only to the transfer click, and the texts it collects
        ' are returned to the test.
        Dim f As New FrmListFatura(Yon.Gelen)
        f.Show()
        Assert.Empty(Yap(Sub() f.btnListele.PerformClick()))
        Sec(f.GridViewFatList, "FATFISACIKLAMA1", ettn)
        Return Yap(Sub() f.btnFaturaAktar.PerformClick(), cevaplar)
    End Function

    ''' <summary>
    ''' Same sequence as FaturaAktar, on the dispatch list, keyed by IRSFISACIKLAMA1.
    ''' </summary>
    Private Shared Function IrsaliyeAktar(ettn As String, ParamArray cevaplar() As Func(Of Form, Boolean)) As List(Of String)
        Dim f As New FrmListIrsaliye(Yon.Gelen)
        f.Show()
        Assert.Empty(Yap(Sub() f.btnListele.PerformClick()))
        Sec(f.GridViewIrsList, "IRSFISACIKLAMA1", ettn)
        Return Yap(Sub() f.btnIrsaliyeAktar.PerformClick(), cevaplar)
    End Function

    Private Shared Function Satir(g As GridView, alan As String, deger As String) As Integer
        ' Scans data rows 0 to DataRowCount-1 and returns the first whose cell text equals deger.
        ' First throws when nothing matches, so a missing ETTN or code fails the test here.
        ' Convert.ToString turns DBNull into "".
        Return Enumerable.Range(0, g.DataRowCount).First(Function(i) Convert.ToString(g.GetRowCellValue(i, alan)) = deger)
    End Function

    Private Shared Sub Sec(g As GridView, alan As String, deger As String)
        g.FocusedRowHandle = Satir(g, alan, deger)
        g.SelectRow(g.FocusedRowHandle)
    End Sub

    Private Shared Function Liste(g As GridView, alan As String) As String
        ' Joins every row's value with commas and no spaces; fiş types 1 and 2 give "1,2", the
        ' form the Iz assertions compare against.
        Return String.Join(",", Enumerable.Range(0, g.DataRowCount).Select(Function(i) Convert.ToString(g.GetRowCellValue(i, alan))))
    End Function

    ''' <summary>
    ''' T tipi pencereyi eylemle cevaplar; başka bir pencereyi (ör. hata mesajı) kapatır ki test
    ''' beklemede kalmadan mesajlarda düşsün.
    ''' </summary>
    Private Shared Function Cevap(Of T As Form)(eylem As Action(Of T)) As Func(Of Form, Boolean)
        ' Every responder returns True whether it acted or closed the window, so a window of an
        ' unexpected type shows up only through wrong counts or texts in the asserting test.
        Return Function(f)
                   If TypeOf f Is T Then eylem(DirectCast(f, T)) Else f.Close()
                   Return True
               End Function
    End Function

    ''' <summary>Fiş tipi listesinde tipi seçip Seç'e basar; listelenen tipleri Iz'e yazar.</summary>
    Private Function FatTip(no As Integer) As Func(Of Form, Boolean)
        ' The number is matched as text, so no=2 looks for the row whose FISTIPNO cell reads "2".
        Return Cevap(Of FrmFatFisTipList)(Sub(f) Secip(f.GridViewFisTip, "FISTIPNO", no.ToString, f.btnSec))
    End Function

    Private Function IrsTip(no As Integer) As Func(Of Form, Boolean)
        Return Cevap(Of FrmIrsFisTipList)(Sub(f) Secip(f.GridViewFisTip, "FISTIPNO", no.ToString, f.btnSec))
    End Function

    ''' <summary>Stok listesinde kartı seçer; aramayı ve listelenen kodları Iz'e yazar.</summary>
    Private Function Stok(kod As String) As Func(Of Form, Boolean)
        Return Cevap(Of FrmListStk)(Sub(f)
                                        ' The search text is recorded with an "ara " prefix before
                                        ' choosing, so an empty search is recorded as "ara ",
                                        ' which the button test expects.
                                        Iz.Add("ara " & f.txtAra.Text)
                                        Secip(f.GridViewStk, "STKKOD", kod, f.btnSec)
                                    End Sub)
    End Function

    Private Sub Secip(g As GridView, alan As String, deger As String, dugme As BarButtonItem)
        ' Records the listed values, focuses the matching row without selecting it, then presses
        ' the form's select button; Satir throws if the wanted value is not listed.
        Iz.Add(Liste(g, alan))
        g.FocusedRowHandle = Satir(g, alan, deger)
        dugme.PerformClick()
    End Sub

    ''' <summary>
    ''' Built once and shared by all tests; like every Cevap responder, each also closes any other
    ''' window type it is handed.
    ''' </summary>
    Private Shared ReadOnly FatKaydet As Func(Of Form, Boolean) = Cevap(Of FrmFatura)(Sub(f) f.btnKaydet.PerformClick())
    Private Shared ReadOnly IrsKaydet As Func(Of Form, Boolean) = Cevap(Of FrmIrsaliye)(Sub(f) f.btnKaydet.PerformClick())
    Private Shared ReadOnly FatVazgec As Func(Of Form, Boolean) = Cevap(Of FrmFatura)(Sub(f) f.btnVazgec.PerformClick())
    ''' <summary>Stok listesini seçmeden kapatır.</summary>
    Private Shared ReadOnly StokKapat As Func(Of Form, Boolean) = Cevap(Of FrmListStk)(Sub(f) f.Close())

    ''' <summary>
    ''' ETTN'li fişler, kayıt sırasıyla: "tip evrakno: kod ad, kod ad". t "FAT" ya da "IRS".
    ''' </summary>
    Private Shared Function Kayitlar(t As String, ettn As String) As List(Of String)
        ' Only the fiş type column differs: invoices keep it in FATFTKOD, dispatches in
        ' IRSFISTIPI; every other name comes from the prefix, so t="IRS" queries IRSFIS and
        ' IRSHAR.
        Dim tip = If(t = "FAT", "FATFTKOD", "IRSFISTIPI")
        Dim sonuc As New List(Of String)
        ' Headers are ordered by reference number and lines by their own reference, so the last
        ' entry is the newest fiş and its lines keep insertion order.
        For Each r As DataRow In Sorgu($"SELECT {t}FISREFNO R,{tip} T,{t}FISEVRAKNO1 E FROM {t}FIS WHERE {t}FISACIKLAMA1=@p0 ORDER BY {t}FISREFNO", ettn).Rows
            Dim har = Sorgu($"SELECT {t}HARSTKKOD K,{t}HARSTKCINS C FROM {t}HAR WHERE {t}HARFISREFNO=@p0 ORDER BY {t}HARREFNO", r("R")).Rows.Cast(Of DataRow)
            ' Two lines under type 2, evrak DMR2026000000101 give "2 DMR2026000000101: STK001 VIDA
            ' M8, STK002 SOMUN M8"; a header without lines ends in ": ".
            sonuc.Add($"{r("T")} {r("E")}: " & String.Join(", ", har.Select(Function(h) $"{h("K")} {h("C")}")))
        Next
        Return sonuc
    End Function

    Private Shared Function Sorgu(sql As String, ParamArray p() As Object) As DataTable
        ' Uses a separate connection built from the application's connection string; values bind
        ' by index, the first to @p0, the second to @p1.
        Using b As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            Dim c As New SqlCommand(sql, b)
            For i = 0 To p.Length - 1
                c.Parameters.AddWithValue("@p" & i, p(i))
            Next
            Dim d As New DataTable
            ' Fill opens and closes the connection itself. INSERT and DELETE also go through here;
            ' they return no result set, so the table comes back empty.
            Call New SqlDataAdapter(c).Fill(d)
            Return d
        End Using
    End Function

    ''' <summary>Satırın tedarikçi kodu, kendi kodu ve adı: "TDR-999||".</summary>
    Private Shared Function Eslesme(g As GridView, r As Integer, t As String) As String
        ' Cells are trimmed and DBNull reads as "", so a line with no stock card gives
        ' "TDR-999||".
        Return String.Join("|", {"STKKOD", t & "HARSTKKOD", t & "HARSTKCINS"}.Select(Function(a) Convert.ToString(g.GetRowCellValue(r, a)).Trim))
    End Function

    ''' <summary>Eşleştirme ekranının ızgarasına Enter, ızgaranın aldığı yoldan.</summary>
    Private Shared Sub Enter(e As FrmStokEslestirme)
        ' ProcessCmdKey is protected, so it is reached by reflection with an empty Message; Invoke
        ' dispatches virtually, so an override in the grid's class handles the key as it would a
        ' real keypress.
        Dim m = GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(e.GridControl1.Tablo, New Object() {New Message, Keys.Enter})
    End Sub

    ''' <summary>Satırın düğmeli hücresinin düğmesine sol tık, ızgaranın aldığı yoldan.</summary>
    Private Shared Sub Dugmeye(e As FrmStokEslestirme, r As Integer)
        Dim t = e.GridControl1.Tablo
        ' Finds the table column whose Tag is the GridColumn using the secStkKod editor; every
        ' column's Tag must be a GridColumn or the cast fails, and First throws if no column uses
        ' that editor.
        Dim k = t.Columns.Cast(Of DataGridViewColumn).First(Function(c) DirectCast(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).ColumnEdit Is e.secStkKod)
        Dim m = GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Raises the protected click handler directly with a single left click 5 pixels in from
        ' the cell's right edge and top, so the grid's own handling runs as for a mouse click.
        m.Invoke(t, New Object() {New DataGridViewCellMouseEventArgs(k.Index, r, k.Width - 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
    End Sub
#End Region

#Region " Hepsi eşleşen belge "
    <Fact>
    Public Sub KodlariVarOlanBelgeDogrudanKaydedilipArsivlenir()
        UI(Sub()
               ' Counts are compared before and after because other tests here also save fişler
               ' for 101 into the same database.
               Dim fOnce = Kayitlar("FAT", F101).Count
               Assert.False(Entegrator.Posta.Bul(F101).Arsiv)
               ' Responders follow the expected windows: the fiş type list (type 2), the invoice
               ' form saved, then Tamam on the archive message, which gives three texts.
               Dim m = FaturaAktar(F101, FatTip(2), FatKaydet, Tamam)
               ' Uyarı yok: önce fiş tipi listesi (yalnız alış tipleri), sonra form, sonra arşiv.
               Assert.Equal("Fatura Arşivlendi ...", m.Last)
               Assert.Equal(3, m.Count)
               ' One entry, because only the fiş type list was answered by a recording responder;
               ' "1,2" are the types it listed.
               Assert.Equal({"1,2"}, Iz)
               Dim f = Kayitlar("FAT", F101)
               Assert.Equal(fOnce + 1, f.Count)
               Assert.Equal("2 DMR2026000000101: STK001 VIDA M8, STK002 SOMUN M8", f.Last)
               Assert.True(Entegrator.Posta.Bul(F101).Arsiv)

               ' xUnit builds a new instance for each test, so Iz starts empty per test but has to
               ' be cleared between the invoice and dispatch halves here.
               Iz.Clear()
               Dim iOnce = Kayitlar("IRS", I201).Count
               m = IrsaliyeAktar(I201, IrsTip(1), IrsKaydet, Tamam)
               Assert.Equal("İrsaliye Arşivlendi ...", m.Last)
               Assert.Equal(3, m.Count)
               Assert.Equal({"1,2"}, Iz)
               Dim i = Kayitlar("IRS", I201)
               Assert.Equal(iOnce + 1, i.Count)
               Assert.Equal("1 DMR2026000000201: STK001 VIDA M8, STK004 PUL M8", i.Last)
               Assert.True(Entegrator.Posta.Bul(I201).Arsiv)
           End Sub)
    End Sub

    <Fact>
    Public Sub FormdanVazgecilinceHicbirSeyYazilmazArsivlenmez()
        UI(Sub()
               Dim once = Kayitlar("FAT", F101).Count
               ' No Tamam is given: pressing Vazgeç ends the flow before any archive message,
               ' leaving two texts.
               Dim m = FaturaAktar(F101, FatTip(1), FatVazgec)
               Assert.Equal(2, m.Count)
               Assert.Equal(once, Kayitlar("FAT", F101).Count)
               Assert.False(Entegrator.Posta.Bul(F101).Arsiv)
           End Sub)
    End Sub
#End Region

#Region " Eksik kodlu belge "
    <Fact>
    Public Sub EksikKodluFaturaYazarakEslestirilipAktarilir()
        UI(Sub()
               Dim once = Kayitlar("FAT", F102).Count
               ' Only Tamam is given: the unmatched-stock warning is the sole message, and the
               ' matching form stays open for the test to drive.
               Assert.Equal({"Stoklar Eşleştirilemedi Lütfen Stokları Eşleştiriniz ..."}, FaturaAktar(F102, Tamam))
               Dim e = Acik(Of FrmStokEslestirme)()
               Assert.True(e.Visible)
               Dim g = e.GridViewStokEslesme
               ' Izgara FATHAR'ın kolonlarını taşır; var olan kod hemen eşleşir, olmayan boş kalır.
               Dim kolonlar = DirectCast(e.GridControl1.DataSource, DataTable).Columns
               For Each a In {"STKKOD", "STKCINSI", "FATHARSTKKOD", "FATHARSTKCINS", "FATHARMIKTAR", "FATHARFISREFNO"}
                   Assert.True(kolonlar.Contains(a), a)
               Next
               ' Row 0's STK003 has a card and is filled at once; row 1's TDR-999 has none and
               ' stays blank.
               Assert.Equal("STK003|STK003|KABLO 3X1.5", Eslesme(g, 0, "FAT"))
               Assert.Equal("TDR-999||", Eslesme(g, 1, "FAT"))
               ' Transfer is refused while a row is unmatched: it names the code, focuses that row
               ' and writes nothing.
               Assert.Equal({"Lütfen TDR-999 Koduna Karşılık Bir Stok Kodu Seçiniz ..."}, Yap(Sub() e.btnAktar.PerformClick(), Tamam))
               Assert.Equal(1, g.FocusedRowHandle)
               Assert.Equal(once, Kayitlar("FAT", F102).Count)

               ' Yazılan metin kod ve adda aranır: tek sonuç satırı doldurur, * joker karakterdir.
               Assert.Empty(Yap(Sub() g.SetRowCellValue(1, "FATHARSTKKOD", "rulman")))
               Assert.Equal("TDR-999|STK008|RULMAN 6204", Eslesme(g, 1, "FAT"))
               Assert.Empty(Yap(Sub() g.SetRowCellValue(1, "FATHARSTKKOD", "vi*m8")))
               Assert.Equal("TDR-999|STK001|VIDA M8", Eslesme(g, 1, "FAT"))
               ' Çok sonuç stok listesini aramayla süzülmüş açar; seçilen kart yazılır.
               Assert.Single(Yap(Sub() g.SetRowCellValue(1, "FATHARSTKKOD", "kablo"), Stok("STK007")))
               Assert.Equal({"ara kablo", "STK003,STK007"}, Iz)
               Assert.Equal("TDR-999|STK007|KABLO 3X2.5", Eslesme(g, 1, "FAT"))

               Iz.Clear()
               ' The former TDR-999 line is saved with the chosen STK007, next to the STK003
               ' matched at once.
               Dim m = Yap(Sub() e.btnAktar.PerformClick(), FatTip(1), FatKaydet, Tamam)
               Assert.Equal("Fatura Arşivlendi ...", m.Last)
               Assert.Equal(3, m.Count)
               Dim f = Kayitlar("FAT", F102)
               Assert.Equal(once + 1, f.Count)
               Assert.Equal("1 KBL2026000000045: STK003 KABLO 3X1.5, STK007 KABLO 3X2.5", f.Last)
               Assert.True(Entegrator.Posta.Bul(F102).Arsiv)
           End Sub)
    End Sub

    <Fact>
    Public Sub EksikKodluIrsaliyeDugmeVeEnterIleEslestirilipAktarilir()
        UI(Sub()
               Dim once = Kayitlar("IRS", I202).Count
               Assert.Equal({"Stoklar Eşleştirilemedi Lütfen Stokları Eşleştiriniz ..."}, IrsaliyeAktar(I202, Tamam))
               Dim e = Acik(Of FrmStokEslestirme)()
               Assert.True(e.Visible)
               Dim g = e.GridViewStokEslesme
               Dim kolonlar = DirectCast(e.GridControl1.DataSource, DataTable).Columns
               For Each a In {"STKKOD", "IRSHARSTKKOD", "IRSHARSTKCINS", "IRSHARMIKTAR", "IRSHARFISREFNO"}
                   Assert.True(kolonlar.Contains(a), a)
               Next
               Assert.Equal("STK003|STK003|KABLO 3X1.5", Eslesme(g, 0, "IRS"))
               Assert.Equal("TDR-999||", Eslesme(g, 1, "IRS"))
               Assert.Equal({"Lütfen TDR-999 Koduna Karşılık Bir Stok Kodu Seçiniz ..."}, Yap(Sub() e.btnAktar.PerformClick(), Tamam))
               ' The refusal also focuses the code column, which the Enter step below relies on.
               Assert.Equal("IRSHARSTKKOD", g.FocusedColumn.FieldName)

               ' Çok sonuçlu aramadan vazgeçilince yazılan kalır; Enter aynı aramayı süzülmüş listeyle yineler.
               Assert.Single(Yap(Sub() g.SetRowCellValue(1, "IRSHARSTKKOD", "kablo"), StokKapat))
               ' Closing the list without choosing keeps the typed "kablo" as the code and leaves
               ' the name empty.
               Assert.Equal("TDR-999|kablo|", Eslesme(g, 1, "IRS"))
               ' Enter repeats the search for the focused cell, so row 1 and its code column must
               ' be focused first.
               g.FocusedRowHandle = 1
               g.FocusedColumn = g.Columns("IRSHARSTKKOD")
               Assert.Single(Yap(Sub() Enter(e), Stok("STK007")))
               Assert.Equal({"ara kablo", "STK003,STK007"}, Iz)
               Assert.Equal("TDR-999|STK007|KABLO 3X2.5", Eslesme(g, 1, "IRS"))

               ' Satır düğmesi tüm kartları listeler; seçilen kart tıklanan satıra yazılır.
               Iz.Clear()
               g.FocusedRowHandle = 0
               ' Row 0 is focused on purpose: the card must land in the clicked row 1. The button
               ' lists all eight cards under an empty search, recorded as "ara ".
               Assert.Single(Yap(Sub() Dugmeye(e, 1), Stok("STK008")))
               Assert.Equal({"ara ", "STK001,STK002,STK003,STK004,STK005,STK006,STK007,STK008"}, Iz)
               Assert.Equal("TDR-999|STK008|RULMAN 6204", Eslesme(g, 1, "IRS"))
               Assert.Equal("STK003|STK003|KABLO 3X1.5", Eslesme(g, 0, "IRS"))

               Dim m = Yap(Sub() e.btnAktar.PerformClick(), IrsTip(2), IrsKaydet, Tamam)
               Assert.Equal("İrsaliye Arşivlendi ...", m.Last)
               Dim i = Kayitlar("IRS", I202)
               Assert.Equal(once + 1, i.Count)
               Assert.Equal("2 KBL2026000000078: STK003 KABLO 3X1.5, STK008 RULMAN 6204", i.Last)
               Assert.True(Entegrator.Posta.Bul(I202).Arsiv)
           End Sub)
    End Sub

    <Fact>
    Public Sub EllidenCokSatirliBelgeninSonSatiriDaEslestirilir()
        UI(Sub()
               ' 102'nin ilk satırı (STK003) 50 kez yinelenir: TDR-999 52. satır olur.
               Dim yol = IO.Path.Combine(Posta, "Gelen", F102 & ".xml")
               Dim x = XDocument.Load(yol)
               ' Each copy goes right after the first line, so copies fill rows 1 to 50 and
               ' TDR-999 moves from row 1 to row 51, past fifty rows.
               Dim ilk = x.Root.Elements.First(Function(s) s.Name.LocalName = "InvoiceLine")
               For i = 1 To 50
                   ilk.AddAfterSelf(New XElement(ilk))
               Next
               x.Save(yol)
               ' Iptal answers the warning; only the matching grid's rows are checked.
               Assert.Equal({"Stoklar Eşleştirilemedi Lütfen Stokları Eşleştiriniz ..."}, FaturaAktar(F102, Iptal))
               Dim g = Acik(Of FrmStokEslestirme)().GridViewStokEslesme
               Assert.Equal("STK003|STK003|KABLO 3X1.5", Eslesme(g, 50, "FAT"))
               Assert.Equal("TDR-999||", Eslesme(g, 51, "FAT"))
           End Sub)
    End Sub

    <Fact>
    Public Sub BulunanYaDaSecilenKodYenidenAranmaz()
        UI(Sub()
               ' STK0081 ile "STK008" iki kartta geçer: bulunan ya da seçilen STK008 yeniden aranırsa liste açılır.
               Sorgu("INSERT INTO STKKART (STKKOD,STKCINSI,STKBIRIM) VALUES (@p0,@p1,@p2)", "STK0081", "RULMAN 6205", "ADET")
               ' Finally removes the card even when an assertion fails, so other tests still see
               ' the eight sample cards.
               Try
                   FaturaAktar(F102, Tamam)
                   IrsaliyeAktar(I202, Tamam)
                   For Each t In {"FAT", "IRS"}
                       ' Both matching forms are open at once; each pass picks the one whose view
                       ' has that prefix's code column.
                       Dim g = Application.OpenForms.OfType(Of FrmStokEslestirme).First(Function(e) e.GridViewStokEslesme.Columns(t & "HARSTKKOD") IsNot Nothing).GridViewStokEslesme
                       ' "6204" has one hit and fills STK008 silently; Assert.Empty shows the
                       ' written STK008 is not searched again.
                       Assert.Empty(Yap(Sub() g.SetRowCellValue(1, t & "HARSTKKOD", "6204")))
                       Assert.Equal("TDR-999|STK008|RULMAN 6204", Eslesme(g, 1, t))
                       ' "rulman" hits STK008 and STK0081, so the list opens; Single shows
                       ' choosing STK008 opens nothing further.
                       Assert.Single(Yap(Sub() g.SetRowCellValue(1, t & "HARSTKKOD", "rulman"), Stok("STK008")))
                       Assert.Equal("TDR-999|STK008|RULMAN 6204", Eslesme(g, 1, t))
                   Next
               Finally
                   Sorgu("DELETE FROM STKKART WHERE STKKOD=@p0", "STK0081")
               End Try
           End Sub)
    End Sub
#End Region

#Region " Arşiv hatası "
    ''' <summary>Fiş tipini seçerken entegratör servisini bozar: kayıttan sonraki arşiv çağrısı hata verir.</summary>
    Private Function BozupFatTip(no As Integer, hata As List(Of String)) As Func(Of Form, Boolean)
        Return Function(f)
                   ' The service is broken while the fiş type list is answered, so the later save
                   ' goes ahead and only the archive call after it fails; the expected text is
                   ' kept for comparison.
                   hata.Add(ServisHatasi(F101))
                   Return FatTip(no)(f)
               End Function
    End Function

    <Fact>
    Public Sub KendiligindenAktarimdaArsivHatasiGosterilir()
        UI(Sub()
               Dim hata As New List(Of String)
               Dim m = FaturaAktar(F101, BozupFatTip(2, hata), FatKaydet, Tamam)
               ' ElementAtOrDefault yields Nothing when fewer than three texts arrive, so a short
               ' flow fails the comparison rather than throwing; the third text is where the
               ' archive message appears.
               Assert.Equal(hata(0), m.ElementAtOrDefault(2))
           End Sub)
    End Sub

    <Fact>
    Public Sub EslestirilenAktarimdaArsivHatasiGosterilir()
        UI(Sub()
               FaturaAktar(F102, Tamam)
               Dim e = Acik(Of FrmStokEslestirme)()
               ' "rulman" fills row 1 with STK008, so Aktar goes straight to the fiş type list.
               Assert.Empty(Yap(Sub() e.GridViewStokEslesme.SetRowCellValue(1, "FATHARSTKKOD", "rulman")))
               Dim hata As New List(Of String)
               Dim m = Yap(Sub() e.btnAktar.PerformClick(), BozupFatTip(1, hata), FatKaydet, Tamam)
               Assert.Equal(hata(0), m.ElementAtOrDefault(2))
           End Sub)
    End Sub
#End Region

End Class
