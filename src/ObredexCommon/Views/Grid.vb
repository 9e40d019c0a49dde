Imports DevExpress.XtraGrid.Views.Grid

Namespace Obredex.Views
    ''' <summary>
    ''' The ERP's standard set-up of a list grid.
    ''' </summary>
    Public Class Grid
        Private ReadOnly _view As GridView

        Public Sub New(view As GridView)
            _view = view
        End Sub

        ''' <summary>
        ''' Read-only list (callers turn editing back on where they need it), multi-select when
        ''' cokluSecim is True, no group panel, best fit measured over the first satir rows.
        ''' </summary>
        Public Sub ListeAyar(satir As Integer, cokluSecim As Boolean)
            _view.OptionsBehavior.Editable = False
            _view.OptionsSelection.MultiSelect = cokluSecim
            _view.OptionsView.ShowGroupPanel = False
            _view.BestFitMaxRowCount = satir
        End Sub
    End Class
End Namespace
