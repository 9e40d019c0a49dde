''' <summary>
''' The ERP's transfer form of an e-document: the fiş's header boxes, its lines with the matched
''' own stock codes, Kaydet and Vazgeç (closes with Cancel, writing nothing). FrmFatura and
''' FrmIrsaliye fill and save it.
''' </summary>
Public Class FrmFisAktar
    Protected Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    ''' <summary>HarOnek: the line table (FATHAR, IRSHAR) whose columns the lines grid shows.</summary>
    Public Sub New(ByVal HarOnek As String)
        InitializeComponent()
        For Each Kolon As DevExpress.XtraGrid.Columns.GridColumn In GridViewHar.Columns
            Kolon.FieldName = HarOnek & Kolon.FieldName
        Next
    End Sub

    Private Sub btnVazgec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVazgec.ItemClick
        DialogResult = DialogResult.Cancel
    End Sub
End Class
