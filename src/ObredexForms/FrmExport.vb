Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon

''' <summary>
''' The dialog behind every "Dışa Ver": writes the grid's visible columns and rows, as shown,
''' to a CSV file (UTF-8 with a BOM, ';' separated) that the user picks.
''' </summary>
Public Class FrmExport
    ''' <summary>
    ''' The grid to export; it is only read, when Kaydet is pressed, so the file reflects the rows
    ''' and columns the grid shows at that moment.
    ''' </summary>
    Private ReadOnly _view As GridView
    Private ReadOnly _baslik As String
    Private Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Public Sub New(view As GridView, title As String)
        InitializeComponent()
        _view = view
        _baslik = title
        ' The default target is the user's Documents folder with the title plus ".csv"; btnSec can
        ' replace it, and whatever the box holds at save time is used, so a typed path works too.
        txtDosya.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), title & ".csv")
    End Sub

#Region " Butonlar "
    Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
        Try
            Using dlg As New SaveFileDialog
                ' The dialog opens with the title as the file name and only lists .csv files;
                ' Cancel keeps the current path.
                dlg.FileName = _baslik
                dlg.Filter = "CSV Dosyası (*.csv)|*.csv"
                If dlg.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = dlg.FileName
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        Try
            ' VisibleColumns come in on-screen order, so the CSV columns follow what the user sees
            ' and hidden columns are left out.
            Dim kolonlar = _view.VisibleColumns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).ToList()
            Dim sb As New Text.StringBuilder
            ' The header row uses each column's caption and falls back to the field name when the
            ' caption is empty.
            sb.AppendLine(String.Join(";", kolonlar.Select(Function(k) Alan(If(String.IsNullOrEmpty(k.Caption), k.FieldName, k.Caption)))))
            For i As Integer = 0 To _view.DataRowCount - 1
                Dim satir As Integer = i
                ' GetRowCellDisplayText gives the formatted text, so numbers and dates are written
                ' as the grid displays them, not as raw values.
                sb.AppendLine(String.Join(";", kolonlar.Select(Function(k) Alan(_view.GetRowCellDisplayText(satir, k)))))
            Next
            ' UTF8Encoding(True) writes the BOM, and WriteAllText replaces any existing file at
            ' the path.
            IO.File.WriteAllText(txtDosya.Text, sb.ToString(), New Text.UTF8Encoding(True))
            Msg.Mesaj(_view.DataRowCount & " Satır Dışa Verildi ...", False)
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnVazgec_Click(sender As Object, e As EventArgs) Handles btnVazgec.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
#End Region

    ''' <summary>
    ''' One CSV field: quoted (quotes doubled) when it holds ';', '"' or a line break.
    ''' </summary>
    Private Shared Function Alan(deger As String) As String
        If deger Is Nothing Then Return ""
        ' Text without ';', '"', CR or LF is returned as it is; e.g. a;b becomes "a;b" and say
        ' "hi" becomes "say ""hi""", and Nothing gives an empty field.
        If deger.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return deger
        Return """" & deger.Replace("""", """""") & """"
    End Function
End Class
