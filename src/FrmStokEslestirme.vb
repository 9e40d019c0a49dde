' Matches each line of an incoming IRSFIS or FATFIS document to a code in the local STKKART stock
' table before the document is imported. STKKOD and STKCINSI hold the line's own code and name,
' and IRSHARSTKKOD/FATHARSTKKOD and their CINS fields hold the chosen local code. A constructor
' fixes the document kind in FisTipi, Load builds an empty grid through Yeni and copies the lines
' into it, and edits, Enter and the pick button fill the local-code cells through queries on the
' one shared connection Baglan. btnAktar writes the chosen codes back into the document lines by
' row index, opens the document-type list and the document form, and archives the document when
' that form returns OK. Yanbekle must be False around every cell write made by code, so that
' CellValueChanged does not run the lookup again.
Imports System.Data.SqlClient

Imports ObredexCommon
Imports ObredexCommon.Obredex

Imports ObredexCommon.Obredex.Data.Eta.Models.ModelIrsaliyeGrup
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelFaturaGrup

Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Editors

Imports ObredexEntegratorUyumsoft
Imports ObredexEntegratorCommon.Obredex.Ent.Common

''' <summary>
''' The form handles one document kind at a time: the constructor used sets FisTipi, and Yeni, Load,
''' the lookups and btnAktar all choose tables, columns and dialogs by it.
''' </summary>
Public Class FrmStokEslestirme

    ''' <summary>
    ''' Shared by Yeni, Yantopla and the Enter handler, each of which closes it if it is open and
    ''' then reopens it before running commands; FormClosing closes it at the end.
    ''' </summary>
    Dim Baglan As SqlConnection = New SqlConnection(Command.Connection.ConnectionString)

    Dim bekle As Boolean = False
    ''' <summary>
    ''' Gate for CellValueChanged: while True, an edit runs Yantopla. Code that writes cells sets it
    ''' False first and True afterwards, so that writing a found code does not start another search
    ''' on that code.
    ''' </summary>
    Dim Yanbekle As Boolean = True
    ''' <summary>
    ''' Only the document passed to the constructor used replaces its default here; every read of
    ''' IrsFis or FatFis sits under a FisTipi check, so the other one is not read.
    ''' </summary>
    Dim IrsFis As New IRSFIS
    Dim FatFis As New FATFIS
    ''' <summary>
    ''' Identifier handed to IrsaliyeArsivle or FaturaArsivle once the document form returns OK.
    ''' </summary>
    Dim ettn As String = ""

    Dim Msg As Editors.Messages = New Editors.Messages(ApplicationName)

    Dim FisTipi As ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi

    ''' <summary>
    ''' Takes the document to be matched and the identifier later used to archive it.
    ''' </summary>
    Public Sub New(ByVal _IrsFis As IRSFIS, _ettn As String)
        Try

            InitializeComponent()

            IrsFis = _IrsFis

            ' Spreads an over-long first address over fields of 80 characters: for 200 characters,
            ' 1 to 80 stay in ADRES1, 81 to 160 go to ADRES2 and 161 to 200 to ADRES3. ADRES3
            ' takes all that is left, uncut, and is only set when ADRES1 was over 160 characters;
            ' ADRES2 is replaced whenever ADRES1 was over 80.
            If IrsFis.IRSFISADRES1.Length > 80 Then
                Dim Adres2 As String = IrsFis.IRSFISADRES1.Substring(80)
                IrsFis.IRSFISADRES1 = IrsFis.IRSFISADRES1.Substring(0, 80)
                If Adres2.Length > 80 Then
                    IrsFis.IRSFISADRES2 = Adres2.Substring(0, 80)
                    IrsFis.IRSFISADRES3 = Adres2.Substring(80)
                Else
                    IrsFis.IRSFISADRES2 = Adres2
                End If
            End If
            ' Binds the two designer columns to IRSHAR field names, so the same grid serves both
            ' kinds; EditorKeyDown tests FocusedColumn.FieldName against these names.
            colIRSHARSTKCINS.FieldName = "IRSHARSTKCINS"
            colSTKTEDSTKKOD.FieldName = "IRSHARSTKKOD"
            ettn = _ettn

            ' Must be set before Load runs, because Yeni picks the IRSHAR or FATHAR table from it.
            FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub New(ByVal _FatFis As FATFIS, _ettn As String)
        Try

            InitializeComponent()

            FatFis = _FatFis

            ' Same three-field address split as the IRSFIS constructor, on the FATFIS address
            ' fields.
            If FatFis.FATFISADRES1.Length > 80 Then
                Dim Adres2 As String = FatFis.FATFISADRES1.Substring(80)
                FatFis.FATFISADRES1 = FatFis.FATFISADRES1.Substring(0, 80)
                If Adres2.Length > 80 Then
                    FatFis.FATFISADRES2 = Adres2.Substring(0, 80)
                    FatFis.FATFISADRES3 = Adres2.Substring(80)
                Else
                    FatFis.FATFISADRES2 = Adres2
                End If
            End If

            ettn = _ettn

            ' ettn ends up holding FATFISACIKLAMA1, so that is the value FaturaArsivle receives;
            ' the _ettn argument is kept only until this line.
            ettn = _FatFis.FATFISACIKLAMA1

            ' Binds the columns to the FATHAR fields that Yeni's FATHAR query provides.
            colIRSHARSTKCINS.FieldName = "FATHARSTKCINS"
            colSTKTEDSTKKOD.FieldName = "FATHARSTKKOD"

            FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Fatura

        Catch ex As Exception
            Throw ex
        End Try
    End Sub



    ''' <summary>
    ''' Prepares the grid and tries to skip manual matching: when every document line's code is
    ''' found locally under the same code, the form closes and the import dialogs open at once;
    ''' otherwise it warns about unmatched rows and stays open.
    ''' </summary>
    Private Sub FrmStokEslestirme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Grid layout saving is tied to LayoutPath, KulKod and this form's Name.
            Dim Sr As New SaveRestore(LayoutPath, KulKod)
            Sr.EventObject(GridViewStokEslesme, Name)
            Dim Grid As New Views.Grid(GridViewStokEslesme)
            Grid.ListeAyar(50, False)
            ' The cells must be editable for the typed searches and Enter lookups to work.
            GridViewStokEslesme.OptionsBehavior.Editable = True

            ' Yeni must run first: it binds the empty table and adds the rows the loops below
            ' index from 0 to Count - 1.
            Yeni()

            Dim sayac As Integer = 0
            If FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye Then

                ' Grid row i holds document line i. Yeni provides a row for every line.
                For i As Integer = 0 To IrsFis.IRSHAREKET.Count - 1
                    ' SetRowCellValue raises CellValueChanged, and with Yanbekle True that runs
                    ' Yantopla's STKKOD case, which looks the code up exactly in STKKART and fills
                    ' IRSHARSTKKOD and IRSHARSTKCINS when found or blanks them. The test below
                    ' therefore counts lines whose code exists locally as it stands.
                    GridViewStokEslesme.SetRowCellValue(i, "STKKOD", IrsFis.IRSHAREKET(i).IRSHARSTKKOD)
                    GridViewStokEslesme.SetRowCellValue(i, "STKCINSI", IrsFis.IRSHAREKET(i).IRSHARSTKCINS)
                    If GridViewStokEslesme.GetRowCellValue(i, "STKKOD") = GridViewStokEslesme.GetRowCellValue(i, "IRSHARSTKKOD") Then
                        sayac += 1
                    End If
                Next

                ' Example: three lines with codes A, B and C, where only B is missing locally,
                ' give sayac 2; the loop below then finds B's row with a code but an empty local
                ' code, warns, and leaves the form open for matching. Spare rows past the last
                ' line have both cells empty and pass.
                If Not IrsFis.IRSHAREKET.Count = sayac Then

                    For i As Integer = 0 To GridViewStokEslesme.DataRowCount - 1
                        Dim irsStkKod As String
                        irsStkKod = GridViewStokEslesme.GetRowCellValue(i, "IRSHARSTKKOD").ToString.Trim
                        Dim tedStkKod As String
                        tedStkKod = GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim

                        If irsStkKod = "" And tedStkKod <> "" Then
                            Msg.Mesaj("Stoklar Eşleştirilemedi Lütfen Stokları Eşleştiriniz ...", True)
                            Exit Sub
                        End If
                    Next

                Else

                    ' Every line matched, so the form closes and the same type list, document form
                    ' and archiving steps as btnAktar run without user matching.
                    Me.Close()
                    Dim Frm As New ObredexIrsaliyeForms.FrmIrsaliye
                    Dim FrmList As New ObredexIrsaliyeForms.FrmIrsFisTipList(Gcflag.Alis, 0)
                    If FrmList.ShowDialog = DialogResult.OK Then
                        ' Only the first selected row's FisTipNo is used.
                        Dim FisTipNo As Integer = FrmList.Result.Item(0).FisTipNo
                        Frm.GibToObredex(FisTipNo, IrsFis)
                        If Frm.ShowDialog = DialogResult.OK Then
                            Dim Irs As New SIrsaliye
                            Dim sonuc As SIrsaliyeUyumsoft.FlagResponse
                            ' Archiving runs only after the document form returns OK, and the
                            ' message appears only when the returned FlagResponse.Value is True; a
                            ' False result shows nothing.
                            sonuc = Irs.IrsaliyeArsivle(ettn, True)
                            If sonuc.Value Then
                                Msg.Mesaj("İrsaliye Arşivlendi ...", False)
                            End If
                        End If
                    End If
                End If
            ElseIf FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Fatura Then

                ' Same as the IRSFIS branch on FATHAR fields, except that both cells are compared
                ' as strings.
                For i As Integer = 0 To FatFis.FATHAREKET.Count - 1
                    GridViewStokEslesme.SetRowCellValue(i, "STKKOD", FatFis.FATHAREKET(i).FATHARSTKKOD)
                    GridViewStokEslesme.SetRowCellValue(i, "STKCINSI", FatFis.FATHAREKET(i).FATHARSTKCINS)
                    If GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString = GridViewStokEslesme.GetRowCellValue(i, "FATHARSTKKOD").ToString Then
                        sayac += 1
                    End If
                Next

                If Not FatFis.FATHAREKET.Count = sayac Then

                    For i As Integer = 0 To GridViewStokEslesme.DataRowCount - 1
                        Dim fatHarStkKod As String
                        fatHarStkKod = GridViewStokEslesme.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim
                        Dim tedStkKod As String
                        tedStkKod = GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim

                        If fatHarStkKod = "" And tedStkKod <> "" Then
                            Msg.Mesaj("Stoklar Eşleştirilemedi Lütfen Stokları Eşleştiriniz ...", True)
                            Exit Sub
                        End If
                    Next

                Else

                    Me.Close()
                    Dim Frm As New ObredexFaturaForms.FrmFatura
                    Dim FrmList As New ObredexFaturaForms.FrmFatFisTipList(Gcflag.Alis, 0)
                    If FrmList.ShowDialog = DialogResult.OK Then
                        Dim FisTipNo As Integer = FrmList.Result.Item(0).FisTipNo
                        Frm.GibToObredex(FisTipNo, FatFis)
                        If Frm.ShowDialog = DialogResult.OK Then
                            Dim Fat As New SFatura
                            Dim sonuc As SFaturaUyumsoft.FlagResponse
                            ' Unlike IrsaliyeArsivle, this call also passes direction Alis,
                            ' FATFISEVRAKNO1 and FATFISVERHESNO.
                            sonuc = Fat.FaturaArsivle(ettn, True, ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Alis, FatFis.FATFISEVRAKNO1, FatFis.FATFISVERHESNO)
                            If sonuc.Value Then
                                Msg.Mesaj("Fatura Arşivlendi ...", False)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Rebinds the grid to an empty table shaped like IRSHAR or FATHAR, with two leading empty text
    ''' columns STKKOD and STKCINSI; WHERE 1=0 returns the columns but no rows. The connection is
    ''' left open afterwards, and later users close and reopen it.
    ''' </summary>
    Sub Yeni()
        Try
            ' Open on an SqlConnection that is already open throws, so the shared connection is
            ' closed first in case an earlier method left it open.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim Com As New SqlClient.SqlCommand
            Com.Connection = Baglan
            If FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye Then
                Com.CommandText = "SELECT '' STKKOD,'' STKCINSI,* FROM IRSHAR WHERE 1=0"
            ElseIf FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Fatura Then
                Com.CommandText = "SELECT '' STKKOD,'' STKCINSI,* FROM FATHAR WHERE 1=0"
            End If


            Dim Da As New SqlClient.SqlDataAdapter(Com)
            Dim Dt As New DataTable

            Da.Fill(Dt)


            GridControl1.DataSource = ""
            GridControl1.DataSource = Dt

            ' 0 To 50 is inclusive, so this adds 51 blank rows, or one row per document line when
            ' the document has more lines.
            For k As Integer = 0 To Math.Max(50, If(FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye, IrsFis.IRSHAREKET.Count, FatFis.FATHAREKET.Count) - 1)
                ' AddNewRow appends a blank row; for example 12 document lines give 51 rows and 70
                ' lines give 70 rows, so row i exists for every line i that Load fills.
                GridViewStokEslesme.AddNewRow()
            Next

            ' Focus starts on row 0, since the pick button writes into the focused row.
            Me.GridViewStokEslesme.FocusedRowHandle = 0

            bekle = False
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Fills a row's local-code cells from STKKART after a cell edit, reached through
    ''' CellValueChanged only while Yanbekle is True. A change to STKKOD is an exact code lookup; a
    ''' change to IRSHARSTKKOD or FATHARSTKKOD is taken as search text. Changes to any other column
    ''' only reopen and close the connection.
    ''' </summary>
    Sub Yantopla(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try

            Dim ColName As String = e.Column.FieldName.ToString

            '****************************************************
            '*Bu kısım değişen sıraya ait bilgileri getirmektedir*
            '****************************************************


            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim Com As New SqlClient.SqlCommand
            Com.Connection = Baglan

            Select Case ColName
                Case "STKKOD"

                    ' A blank code does nothing, so clearing STKKOD leaves the local-code cells as
                    ' they were.
                    Dim STKKOD As String = GridViewStokEslesme.GetRowCellValue(e.RowHandle, "STKKOD").ToString.Trim

                    Dim Dr As SqlClient.SqlDataReader

                    If STKKOD <> "" Then
                        ' Exact parameterized match on STKKOD. Unlike the searches, the table has
                        ' no SirketName prefix, so it is read from the connection's own database.
                        Com.CommandText = "SELECT STKKOD,STKCINSI FROM STKKART WHERE STKKOD=@STKKOD"
                        Com.Parameters.AddWithValue("@STKKOD", STKKOD)
                        Dr = Com.ExecuteReader

                        If (Dr.Read) Then
                            Dim TedStkKod As String = Dr("STKKOD").ToString.Trim
                            Dim TedStkCinsi As String = Dr("STKCINSI").ToString.Trim

                            ' Written with Yanbekle False so that filling IRSHARSTKKOD or
                            ' FATHARSTKKOD does not start the search case on the found code.
                            Yanbekle = False
                            If FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye Then
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKKOD", TedStkKod)
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKCINS", TedStkCinsi)
                            ElseIf FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Fatura Then
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKKOD", TedStkKod)
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKCINS", TedStkCinsi)
                            End If

                            Yanbekle = True
                            Dr.Close()
                        Else
                            ' No local stock has this code, so the local-code cells are emptied;
                            ' the checks in Load and btnAktar then stop on this row.
                            Yanbekle = False

                            If FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye Then
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKKOD", "")
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKCINS", "")
                            ElseIf FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Fatura Then
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKKOD", "")
                                GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKCINS", "")
                            End If

                            Yanbekle = True
                            Dr.Close()

                        End If
                    End If

                Case "FATHARSTKKOD"

                    Dim Dr As SqlDataReader = Nothing
                    ' Search text is the cell value upper-cased, trimmed, with each * turned into
                    ' the SQL wildcard %, matched anywhere in code and name joined. Typing vid*m8
                    ' searches %VID%M8% and would match a stock coded VIDA named M8 BULON, because
                    ' VIDAM8 BULON holds VID and then M8.
                    Com.Parameters.AddWithValue("@Ara", Replace(GridViewStokEslesme.GetRowCellValue(e.RowHandle, "FATHARSTKKOD").ToUpper.Trim, "*", "%"))
                    Com.CommandText = "select COUNT(*) from  " &
                        SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"
                    ' The count picks the path: exactly one hit fills the row at once, while zero
                    ' or several hits open the stock list.
                    Dim SayacFatHarStkKod As Integer = Com.ExecuteScalar

                    If SayacFatHarStkKod = 1 Then
                        Com.CommandText = "select top 1 STKKOD,STKCINSI from  " &
                           SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"

                        Dr = Com.ExecuteReader
                        If (Dr.Read) Then

                            Dim StkKod, StkCinsi As String

                            StkKod = Dr("STKKOD").ToString.Trim
                            StkCinsi = Dr("STKCINSI")

                            ' The reader and connection are closed before writing to the grid.
                            ' Yanbekle False keeps the write from re-entering Yantopla, which
                            ' would search the found code again as text.
                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If


                            Yanbekle = False
                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKKOD", StkKod)
                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKCINS", StkCinsi)
                            Yanbekle = True

                        Else
                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If
                        End If
                    Else
                        ' Zero or several hits: the stock list opens with the typed text in its
                        ' search box, and the row changes only when the user confirms with OK.
                        Dim FrmList As New ObredexStokForms.FrmListStk(True)
                        FrmList.txtAra.Text = GridViewStokEslesme.GetRowCellValue(e.RowHandle, "FATHARSTKKOD")

                        If FrmList.ShowDialog = DialogResult.OK Then
                            Yanbekle = False
                            ' Only the first selected stock is used.
                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKKOD", FrmList.Result.Item(0).StkKod)

                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "FATHARSTKCINS", FrmList.Result.Item(0).StkCinsi1)
                            Yanbekle = True
                        End If
                    End If

                ' Same search as the FATHARSTKKOD case, on the IRSHAR columns of an IRSFIS form.
                Case "IRSHARSTKKOD"

                    Dim Dr As SqlDataReader = Nothing
                    Com.Parameters.AddWithValue("@Ara", Replace(GridViewStokEslesme.GetRowCellValue(e.RowHandle, "IRSHARSTKKOD").ToUpper.Trim, "*", "%"))
                    Com.CommandText = "select COUNT(*) from  " &
                        SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"
                    Dim SayacIrsHarStkKod As Integer = Com.ExecuteScalar

                    If SayacIrsHarStkKod = 1 Then
                        Com.CommandText = "select top 1 STKKOD,STKCINSI from  " &
                           SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"

                        Dr = Com.ExecuteReader
                        If (Dr.Read) Then

                            Dim StkKod, StkCinsi As String

                            StkKod = Dr("STKKOD").ToString.Trim
                            StkCinsi = Dr("STKCINSI")

                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If


                            Yanbekle = False
                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKKOD", StkKod)
                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKCINS", StkCinsi)
                            Yanbekle = True

                        Else
                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If
                        End If
                    Else
                        Dim FrmList As New ObredexStokForms.FrmListStk(True)
                        FrmList.txtAra.Text = GridViewStokEslesme.GetRowCellValue(e.RowHandle, "IRSHARSTKKOD")

                        If FrmList.ShowDialog = DialogResult.OK Then
                            Yanbekle = False
                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKKOD", FrmList.Result.Item(0).StkKod)

                            GridViewStokEslesme.SetRowCellValue(e.RowHandle, "IRSHARSTKCINS", FrmList.Result.Item(0).StkCinsi1)
                            Yanbekle = True
                        End If
                    End If

            End Select


            ' Closes the connection left open by the STKKOD case, or by a search that
            ' opened the stock list.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the lookup only while Yanbekle is True, so writes made by code between Yanbekle = False
    ''' and True pass without a lookup. Yantopla reports its own errors through Msg.Hata; anything
    ''' thrown past it is dropped here without a message.
    ''' </summary>
    Private Sub GridViewStokEslesme_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewStokEslesme.CellValueChanged
        Try
            If Yanbekle Then
                Yantopla(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the shared connection left open by Yeni or a lookup; an error while closing is
    ''' ignored.
    ''' </summary>
    Private Sub FrmStokEslestirme_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Baglan.Close()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The pick button opens the stock list and writes the chosen code and name into the focused
    ''' row's local-code cells; Cancel leaves them unchanged, and Yanbekle stays False during the
    ''' writes so no search runs on the chosen code.
    ''' </summary>
    Private Sub secStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try
            Dim Frm As New ObredexStokForms.FrmListStk(True)
            If Frm.ShowDialog = DialogResult.OK Then
                Yanbekle = False

                If FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye Then
                    GridViewStokEslesme.SetFocusedRowCellValue("IRSHARSTKKOD", Frm.Result.Item(0).StkKod)
                    GridViewStokEslesme.SetFocusedRowCellValue("IRSHARSTKCINS", Frm.Result.Item(0).StkCinsi1)
                ElseIf FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Fatura Then
                    GridViewStokEslesme.SetFocusedRowCellValue("FATHARSTKKOD", Frm.Result.Item(0).StkKod)
                    GridViewStokEslesme.SetFocusedRowCellValue("FATHARSTKCINS", Frm.Result.Item(0).StkCinsi1)
                End If


                Yanbekle = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks every row before copying anything, so one unmatched line stops the transfer with
    ''' nothing written into the document.
    ''' </summary>
    Private Sub btnAktar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAktar.ItemClick
        Try

            If FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Irsaliye Then

                For i = 0 To GridViewStokEslesme.DataRowCount - 1
                    Dim irsStkKod As String
                    irsStkKod = GridViewStokEslesme.GetRowCellValue(i, "IRSHARSTKKOD").ToString.Trim
                    Dim tedStkKod As String
                    tedStkKod = GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim

                    ' A row with a document code but no local code is unmatched; focus moves to
                    ' its local-code cell so the user can fill it at once. Rows with both cells
                    ' empty are spare rows and pass.
                    If irsStkKod = "" And tedStkKod <> "" Then
                        GridViewStokEslesme.FocusedRowHandle = i
                        GridViewStokEslesme.FocusedColumn = GridViewStokEslesme.Columns("IRSHARSTKKOD")
                        Msg.Mesaj("Lütfen " & GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim & " Koduna Karşılık Bir Stok Kodu Seçiniz ...", True)
                        Exit Sub
                    End If

                Next

                For i = 0 To GridViewStokEslesme.DataRowCount - 1
                    Dim irsStkKod As String
                    irsStkKod = GridViewStokEslesme.GetRowCellValue(i, "IRSHARSTKKOD").ToString.Trim
                    Dim irsStkCins As String
                    irsStkCins = GridViewStokEslesme.GetRowCellValue(i, "IRSHARSTKCINS").ToString.Trim

                    Dim tedStkKod As String
                    tedStkKod = GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim

                    ' Row i maps to document line i, as filled in Load. After the check above,
                    ' this mainly skips the spare rows past the last line, whose STKKOD is empty.
                    If Not irsStkKod = "" And Not tedStkKod = "" Then
                        IrsFis.IRSHAREKET(i).IRSHARSTKKOD = irsStkKod
                        IrsFis.IRSHAREKET(i).IRSHARSTKCINS = irsStkCins
                    End If
                Next

                ' The form closes first, and the follow-up dialogs are then shown modally on their
                ' own.
                Me.Close()
                Dim Frm As New ObredexIrsaliyeForms.FrmIrsaliye
                Dim FrmList As New ObredexIrsaliyeForms.FrmIrsFisTipList(Gcflag.Alis, 0)
                If FrmList.ShowDialog = DialogResult.OK Then
                    Dim FisTipNo As Integer = FrmList.Result.Item(0).FisTipNo
                    ' GibToObredex receives the chosen FisTipNo and the document carrying the
                    ' copied codes before the document form is shown.
                    Frm.GibToObredex(FisTipNo, IrsFis)
                    If Frm.ShowDialog = DialogResult.OK Then
                        Dim Irs As New SIrsaliye
                        Dim sonuc As SIrsaliyeUyumsoft.FlagResponse
                        sonuc = Irs.IrsaliyeArsivle(ettn, True)
                        If sonuc.Value Then
                            Msg.Mesaj("İrsaliye Arşivlendi ...", False)
                        End If
                    End If
                End If

            ElseIf FisTipi = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.FisTipi.Fatura Then
                ' Same check and copy as the IRSFIS branch, on FATHAR fields and FATHAREKET lines.
                For i = 0 To GridViewStokEslesme.DataRowCount - 1
                    Dim fatHarStkKod As String
                    fatHarStkKod = GridViewStokEslesme.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim
                    Dim tedStkKod As String
                    tedStkKod = GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim

                    If fatHarStkKod = "" And tedStkKod <> "" Then
                        GridViewStokEslesme.FocusedRowHandle = i
                        GridViewStokEslesme.FocusedColumn = GridViewStokEslesme.Columns("FATHARSTKKOD")
                        Msg.Mesaj("Lütfen " & GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim & " Koduna Karşılık Bir Stok Kodu Seçiniz ...", True)
                        Exit Sub
                    End If

                Next

                For i = 0 To GridViewStokEslesme.DataRowCount - 1
                    Dim fatHarStkKod As String
                    fatHarStkKod = GridViewStokEslesme.GetRowCellValue(i, "FATHARSTKKOD").ToString.Trim
                    Dim fatHarStkCins As String
                    fatHarStkCins = GridViewStokEslesme.GetRowCellValue(i, "FATHARSTKCINS").ToString.Trim

                    Dim tedStkKod As String
                    tedStkKod = GridViewStokEslesme.GetRowCellValue(i, "STKKOD").ToString.Trim

                    If Not fatHarStkKod = "" And Not tedStkKod = "" Then
                        FatFis.FATHAREKET(i).FATHARSTKKOD = fatHarStkKod
                        FatFis.FATHAREKET(i).FATHARSTKCINS = fatHarStkCins
                    End If
                Next

                Me.Close()
                Dim Frm As New ObredexFaturaForms.FrmFatura
                Dim FrmList As New ObredexFaturaForms.FrmFatFisTipList(Gcflag.Alis, 0)
                If FrmList.ShowDialog = DialogResult.OK Then
                    Dim FisTipNo As Integer = FrmList.Result.Item(0).FisTipNo
                    Frm.GibToObredex(FisTipNo, FatFis)
                    If Frm.ShowDialog = DialogResult.OK Then
                        Dim Fat As New SFatura
                        Dim sonuc As SFaturaUyumsoft.FlagResponse
                        ' Archiving uses the same extra arguments as in Load's FATFIS branch.
                        sonuc = Fat.FaturaArsivle(ettn, True, ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Alis, FatFis.FATFISEVRAKNO1, FatFis.FATFISVERHESNO)
                        If sonuc.Value Then
                            Msg.Mesaj("Fatura Arşivlendi ...", False)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in an own-code column runs the same search as Yantopla on the focused row. Errors
    ''' here are reported through Msg.Hata, as in Yantopla.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown
        ' The own-code column's FieldName, set by the constructor, picks the branch: it is
        ' IRSHARSTKKOD on an IRSFIS form and FATHARSTKKOD on a FATFIS form.
        Try
            If e.KeyCode = Keys.Enter Then

                If GridViewStokEslesme.FocusedColumn.FieldName = "IRSHARSTKKOD" Then
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If

                    Baglan.Open()

                    Dim Com As New SqlCommand
                    Com.Connection = Baglan

                    Dim Dr As SqlDataReader = Nothing

                    ' Same search text rule as Yantopla: upper-cased, trimmed, with * turned into
                    ' %, here read from the focused row.
                    Com.Parameters.AddWithValue("@Ara", Replace(GridViewStokEslesme.GetFocusedRowCellValue("IRSHARSTKKOD").ToUpper.Trim, "*", "%"))
                    Com.CommandText = "select COUNT(*) from  " &
                      SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"
                    Dim SayacIrsHarStkKod As Integer = Com.ExecuteScalar
                    ' One hit fills the focused row directly; zero or several open the stock list
                    ' with the typed text.
                    If SayacIrsHarStkKod = 1 Then
                        Com.CommandText = "select top 1 STKKOD,STKCINSI from  " &
                                                                     SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"

                        Dr = Com.ExecuteReader
                        If (Dr.Read) Then
                            Dim StkKod, StkCinsi As String

                            StkKod = Dr("STKKOD").ToString.Trim
                            StkCinsi = Dr("STKCINSI")

                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If


                            ' Yanbekle False keeps these writes from also running Yantopla's
                            ' search on the found code.
                            Yanbekle = False
                            GridViewStokEslesme.SetFocusedRowCellValue("IRSHARSTKKOD", StkKod)
                            GridViewStokEslesme.SetFocusedRowCellValue("IRSHARSTKCINS", StkCinsi)
                            Yanbekle = True
                        Else
                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If
                        End If
                    Else
                        ' With zero or several hits, the row changes only if the user confirms a
                        ' stock in the list.
                        Dim FrmList As New ObredexStokForms.FrmListStk(True)
                        FrmList.txtAra.Text = GridViewStokEslesme.GetFocusedRowCellValue("IRSHARSTKKOD")

                        If FrmList.ShowDialog = DialogResult.OK Then
                            Yanbekle = False
                            GridViewStokEslesme.SetFocusedRowCellValue("IRSHARSTKKOD", FrmList.Result.Item(0).StkKod)

                            GridViewStokEslesme.SetFocusedRowCellValue("IRSHARSTKCINS", FrmList.Result.Item(0).StkCinsi1)
                            Yanbekle = True
                        End If
                    End If
                ElseIf GridViewStokEslesme.FocusedColumn.FieldName = "FATHARSTKKOD" Then
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If

                    Baglan.Open()

                    Dim Com As New SqlCommand
                    Com.Connection = Baglan

                    Dim Dr As SqlDataReader = Nothing

                    ' Same search text rule on the FATHARSTKKOD cell of a FATFIS form.
                    Com.Parameters.AddWithValue("@Ara", Replace(GridViewStokEslesme.GetFocusedRowCellValue("FATHARSTKKOD").ToUpper.Trim, "*", "%"))
                    Com.CommandText = "select COUNT(*) from  " &
                        SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"
                    Dim SayacFatHarStkKod As Integer = Com.ExecuteScalar

                    If SayacFatHarStkKod = 1 Then
                        Com.CommandText = "select top 1 STKKOD,STKCINSI from  " &
                                      SirketName & "..STKKART WITH(NOLOCK) WHERE UPPER(STKKOD) + UPPER(STKCINSI) LIKE '%' + @Ara + '%'"

                        Dr = Com.ExecuteReader
                        If (Dr.Read) Then
                            Dim StkKod, StkCinsi As String

                            StkKod = Dr("STKKOD").ToString.Trim
                            StkCinsi = Dr("STKCINSI")

                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If


                            ' As in the IRSFIS branch, the writes run with Yanbekle False so no
                            ' second search starts.
                            Yanbekle = False
                            GridViewStokEslesme.SetFocusedRowCellValue("FATHARSTKKOD", StkKod)
                            GridViewStokEslesme.SetFocusedRowCellValue("FATHARSTKCINS", StkCinsi)
                            Yanbekle = True
                        Else
                            Dr.Close()
                            If Baglan.State = ConnectionState.Open Then
                                Baglan.Close()
                            End If
                        End If
                    Else
                        Dim FrmList As New ObredexStokForms.FrmListStk(True)
                        FrmList.txtAra.Text = GridViewStokEslesme.GetFocusedRowCellValue("FATHARSTKKOD")

                        If FrmList.ShowDialog = DialogResult.OK Then
                            Yanbekle = False
                            GridViewStokEslesme.SetFocusedRowCellValue("FATHARSTKKOD", FrmList.Result.Item(0).StkKod)

                            GridViewStokEslesme.SetFocusedRowCellValue("FATHARSTKCINS", FrmList.Result.Item(0).StkCinsi1)
                            Yanbekle = True
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
