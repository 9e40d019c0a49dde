' Stand-in for DevExpress XtraGrid (DevExpress WinForms): GridControl, GridView, GridColumn, summary
' items and the grid's event arguments. A GridControl hosts a DataGridView that shows the bound rows.

Imports System.ComponentModel
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.Data
    ''' <summary>
    ''' Only Sum and Count exist here, while DevExpress also has Min, Max, Average, Custom and None.
    ''' </summary>
    Public Enum SummaryItemType
        Sum
        Count
    End Enum
End Namespace

Namespace DevExpress.XtraGrid

#Region "Özet"
    ''' <summary>
    ''' Summary items are stored and never computed or drawn in this stub, and
    ''' OptionsView.ShowFooter is never read, unlike DevExpress, which shows the totals in the view
    ''' footer.
    ''' </summary>
    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(tip As DevExpress.Data.SummaryItemType, alan As String, bicim As String)
            SummaryType = tip
            FieldName = alan
            DisplayFormat = bicim
        End Sub
    End Class
#End Region

#Region "GridControl"
    ''' <summary>
    ''' The grid control: a DataGridView (Tablo) that shows the rows of DataSource under the main view's columns.
    ''' </summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Friend WithEvents Tablo As New GridTablo With {.Dock = DockStyle.Fill}
        Private _gorunum As GridView
        Private _kaynak As Object
        Private _baslatiliyor As Integer

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property MenuManager As Object

        Public Event DataSourceChanged As EventHandler
        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            Tablo.Sahibi = Me
            Tablo.AllowUserToAddRows = False
            Tablo.AllowUserToDeleteRows = False
            Tablo.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Tablo.BackgroundColor = SystemColors.Window
            Controls.Add(Tablo)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _gorunum
            End Get
            Set(value As BaseView)
                _gorunum = TryCast(value, GridView)
                If _gorunum IsNot Nothing AndAlso _gorunum.GridControl IsNot Me Then _gorunum.GridControl = Me
                If _gorunum IsNot Nothing Then _gorunum.KaynakYukle(_kaynak)
                Kur()
            End Set
        End Property

        ''' <summary>
        ''' A list of objects, a DataTable, or "" / Nothing for no rows.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return _kaynak
            End Get
            Set(value As Object)
                ' The rows are copied once, through GridView.KaynakYukle; later changes to the
                ' DataTable or list stay unseen until DataSource is set again, unlike DevExpress,
                ' which follows a DataTable's or binding list's change notifications.
                _kaynak = value
                If _gorunum IsNot Nothing Then _gorunum.KaynakYukle(value)
                Kur()
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return Tablo.Focus()
        End Function

        Friend ReadOnly Property Baslatiliyor As Boolean
            Get
                Return _baslatiliyor > 0
            End Get
        End Property

        Friend Sub Kur()
            If _gorunum IsNot Nothing AndAlso Not Baslatiliyor Then _gorunum.Kur()
        End Sub

        Friend Sub TusBildir(e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _baslatiliyor += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _baslatiliyor -= 1
            Kur()
        End Sub

        Private Sub Tablo_DoubleClick(sender As Object, e As EventArgs) Handles Tablo.DoubleClick
            OnDoubleClick(e)
        End Sub
    End Class

    ''' <summary>
    ''' The DataGridView inside a GridControl. Enter in a cell (editing or not) goes to the view.
    ''' </summary>
    Friend Class GridTablo
        Inherits DataGridView
        Friend Sahibi As GridControl
        Private _surukle As DataGridViewColumn

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso Sahibi IsNot Nothing AndAlso TypeOf Sahibi.MainView Is GridView Then
                DirectCast(Sahibi.MainView, GridView).EnterBasildi()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ' Dropping a dragged column header on another moves the column there.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim h = HitTest(e.X, e.Y)
            _surukle = If(e.Button = MouseButtons.Left AndAlso h.Type = DataGridViewHitTestType.ColumnHeader, Columns(h.ColumnIndex), Nothing)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            Dim h = HitTest(e.X, e.Y)
            Dim kolon = _surukle
            _surukle = Nothing
            MyBase.OnMouseUp(e)
            If kolon IsNot Nothing AndAlso h.Type = DataGridViewHitTestType.ColumnHeader AndAlso h.ColumnIndex <> kolon.Index Then
                DirectCast(Sahibi.MainView, GridView).KolonTasi(DirectCast(kolon.Tag, GridColumn), DirectCast(Columns(h.ColumnIndex).Tag, GridColumn))
            End If
        End Sub
    End Class
#End Region

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    ''' <summary>
    ''' Only None and RowCell are reported, so a right click on a header, the row indicator or an
    ''' empty area gives None, unlike DevExpress, which names each of these parts.
    ''' </summary>
    Public Enum GridHitTest
        None
        RowCell
    End Enum

    Public Class GridHitInfo
        Public Property HitTest As GridHitTest
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Public Property Name As String = ""
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridMultiSelectMode
        RowSelect
        CheckBoxRowSelect
    End Enum

#Region "Seçenekler"
    Public Class GridOptionsView
        ''' <summary>
        ''' ShowGroupPanel is never read and rows cannot be grouped in this stub, unlike DevExpress,
        ''' which shows a panel where a dragged header groups the rows.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsBehavior
        Friend Gorunum As GridView
        Private _duzenlenebilir As Boolean = True
        Public Property AllowFixedGroups As DefaultBoolean = DefaultBoolean.Default
        Public Property Editable As Boolean
            Get
                Return _duzenlenebilir
            End Get
            Set(value As Boolean)
                _duzenlenebilir = value
                Gorunum.Kur()
            End Set
        End Property
    End Class

    Public Class GridOptionsSelection
        Friend Gorunum As GridView
        Private _coklu As Boolean
        ''' <summary>
        ''' MultiSelectMode is never read, so CheckBoxRowSelect adds no check box column, unlike
        ''' DevExpress, where that mode shows one for selecting rows.
        ''' </summary>
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
            Get
                Return _coklu
            End Get
            Set(value As Boolean)
                _coklu = value
                Gorunum.Kur()
            End Set
        End Property
    End Class

    Public Class GridViewAppearances
        ''' <summary>
        ''' HeaderPanel, like each column's AppearanceCell and AppearanceHeader, is stored and never
        ''' applied to the DataGridView, unlike DevExpress, which paints with these appearances.
        ''' </summary>
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Property Allow As Boolean = True
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property Point As Point
        Public Sub New(hitInfo As GridHitInfo, point As Point)
            Me.HitInfo = hitInfo
            Me.Point = point
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' The grid view: columns, focused row and column, selection, row values, events and layout.
    ''' Row handle = index of the row in the data source; the DataGridView keeps the same order.
    ''' </summary>
    Public Class GridView
        Inherits BaseView
        Implements ISupportInitialize

        Private Const InvalidRowHandle As Integer = Integer.MinValue

        Private _grid As GridControl
        Private _satirlar As New List(Of Object)
        Private _tablo As DataTable
        Private _alanlar As New List(Of String)
        Private _tur As Type
        Private _odak As Integer = InvalidRowHandle
        Private _odakKolon As GridColumn
        Private _baslatiliyor As Integer
        Private _kuruluyor As Boolean
        Private _bekleyen As CellValueChangedEventArgs
        Private _bildirilen As Integer

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property RowHeight As Integer = -1
        Public Property ColumnPanelRowHeight As Integer = -1
        ''' <summary>
        ''' BestFitMaxRowCount is never read and this view has no best fit, unlike DevExpress, where
        ''' it limits the rows measured when columns are best-fitted.
        ''' </summary>
        Public Property BestFitMaxRowCount As Integer = -1

        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event PopupMenuShowing As EventHandler(Of PopupMenuShowingEventArgs)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            OptionsBehavior.Gorunum = Me
            OptionsSelection.Gorunum = Me
        End Sub

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid IsNot Nothing Then Baglanti(False)
                _grid = value
                If _grid Is Nothing Then Exit Property
                Baglanti(True)
                If _grid.MainView IsNot Me Then _grid.MainView = Me
            End Set
        End Property

        Private Sub Baglanti(ekle As Boolean)
            Dim t As GridTablo = _grid.Tablo
            If ekle Then
                AddHandler t.CellValueChanged, AddressOf Tablo_CellValueChanged
                AddHandler t.CellEndEdit, AddressOf Tablo_CellEndEdit
                AddHandler t.CurrentCellChanged, AddressOf Tablo_CurrentCellChanged
                AddHandler t.CurrentCellDirtyStateChanged, AddressOf Tablo_DirtyStateChanged
                AddHandler t.CellMouseClick, AddressOf Tablo_CellMouseClick
                AddHandler t.CellPainting, AddressOf Tablo_CellPainting
                AddHandler t.MouseUp, AddressOf Tablo_MouseUp
                AddHandler t.EditingControlShowing, AddressOf Tablo_EditingControlShowing
                AddHandler t.ColumnWidthChanged, AddressOf Tablo_ColumnWidthChanged
            Else
                RemoveHandler t.CellValueChanged, AddressOf Tablo_CellValueChanged
                RemoveHandler t.CellEndEdit, AddressOf Tablo_CellEndEdit
                RemoveHandler t.CurrentCellChanged, AddressOf Tablo_CurrentCellChanged
                RemoveHandler t.CurrentCellDirtyStateChanged, AddressOf Tablo_DirtyStateChanged
                RemoveHandler t.CellMouseClick, AddressOf Tablo_CellMouseClick
                RemoveHandler t.CellPainting, AddressOf Tablo_CellPainting
                RemoveHandler t.MouseUp, AddressOf Tablo_MouseUp
                RemoveHandler t.EditingControlShowing, AddressOf Tablo_EditingControlShowing
                RemoveHandler t.ColumnWidthChanged, AddressOf Tablo_ColumnWidthChanged
            End If
        End Sub

#Region "Veri kaynağı"
        ''' <summary>
        ''' Reads the rows and the field names of a DataTable or of a list of objects.
        ''' </summary>
        Friend Sub KaynakYukle(kaynak As Object)
            _satirlar = New List(Of Object)
            _odak = 0
            _alanlar = New List(Of String)
            _tablo = Nothing
            _tur = Nothing
            If TypeOf kaynak Is DataTable Then
                _tablo = DirectCast(kaynak, DataTable)
                For Each r As DataRow In _tablo.Rows
                    _satirlar.Add(r)
                Next
                For Each c As DataColumn In _tablo.Columns
                    _alanlar.Add(c.ColumnName)
                Next
            ElseIf TypeOf kaynak Is IEnumerable AndAlso Not TypeOf kaynak Is String Then
                For Each o In DirectCast(kaynak, IEnumerable)
                    _satirlar.Add(o)
                Next
                Dim liste = kaynak.GetType().GetInterfaces().FirstOrDefault(Function(i) i.IsGenericType AndAlso i.GetGenericTypeDefinition() Is GetType(IEnumerable(Of )))
                If liste IsNot Nothing Then _tur = liste.GetGenericArguments()(0)
                If (_tur Is Nothing OrElse _tur Is GetType(Object)) AndAlso _satirlar.Count > 0 AndAlso _satirlar(0) IsNot Nothing Then _tur = _satirlar(0).GetType()
                If _tur IsNot Nothing Then
                    For Each p In _tur.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                        If p.CanRead AndAlso p.GetIndexParameters().Length = 0 Then _alanlar.Add(p.Name)
                    Next
                    For Each f In _tur.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                        _alanlar.Add(f.Name)
                    Next
                End If
            End If
            ' A view without designer columns shows every field of the new source.
            Columns.OtomatikKur(_alanlar)
        End Sub

        Private Function Oku(satir As Integer, alan As String) As Object
            If satir < 0 OrElse satir >= _satirlar.Count OrElse String.IsNullOrEmpty(alan) Then Return Nothing
            Dim o = _satirlar(satir)
            If TypeOf o Is DataRow Then
                Dim r = DirectCast(o, DataRow)
                Return If(r.Table.Columns.Contains(alan), r(alan), Nothing)
            End If
            If o Is Nothing Then Return Nothing
            Dim p = o.GetType().GetProperty(alan)
            If p IsNot Nothing Then Return p.GetValue(o, Nothing)
            Dim f = o.GetType().GetField(alan)
            Return If(f IsNot Nothing, f.GetValue(o), Nothing)
        End Function

        Private Sub Yaz(satir As Integer, alan As String, deger As Object)
            Dim o = _satirlar(satir)
            If TypeOf o Is DataRow Then
                Dim r = DirectCast(o, DataRow)
                If r.Table.Columns.Contains(alan) Then r(alan) = If(deger, DBNull.Value)
                Exit Sub
            End If
            If o Is Nothing Then Exit Sub
            Dim p = o.GetType().GetProperty(alan)
            If p IsNot Nothing AndAlso p.CanWrite Then
                p.SetValue(o, If(deger Is Nothing OrElse TypeOf deger Is DBNull, Nothing, CTypeDynamic(deger, p.PropertyType)), Nothing)
                Exit Sub
            End If
            Dim f = o.GetType().GetField(alan)
            If f IsNot Nothing Then f.SetValue(o, If(deger Is Nothing OrElse TypeOf deger Is DBNull, Nothing, CTypeDynamic(deger, f.FieldType)))
        End Sub

        Private Function AlanTuru(alan As String) As Type
            If _tablo IsNot Nothing Then Return If(_tablo.Columns.Contains(alan), _tablo.Columns(alan).DataType, Nothing)
            If _tur Is Nothing OrElse String.IsNullOrEmpty(alan) Then Return Nothing
            Dim p = _tur.GetProperty(alan)
            If p IsNot Nothing Then Return p.PropertyType
            Dim f = _tur.GetField(alan)
            Return If(f IsNot Nothing, f.FieldType, Nothing)
        End Function

        Private Shared Function Esit(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            Return a.Equals(b)
        End Function
#End Region

#Region "Tabloyu kurma"
        ''' <summary>
        ''' Builds the DataGridView's columns from the visible columns and fills its rows from the data.
        ''' </summary>
        Friend Sub Kur()
            If _grid Is Nothing OrElse _grid.Baslatiliyor OrElse _baslatiliyor > 0 OrElse _grid.MainView IsNot Me Then Exit Sub
            Dim t = _grid.Tablo
            _kuruluyor = True
            Try
                t.Columns.Clear()
                t.MultiSelect = OptionsSelection.MultiSelect
                t.RowHeadersVisible = OptionsView.ShowIndicator
                t.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                If RowHeight > 0 Then t.RowTemplate.Height = RowHeight
                If ColumnPanelRowHeight > 0 Then
                    t.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                    t.ColumnHeadersHeight = ColumnPanelRowHeight
                End If
                For Each k In VisibleColumns
                    Dim dk As DataGridViewColumn
                    If TypeOf k.ColumnEdit Is RepositoryItemCheckEdit Then
                        dk = New DataGridViewCheckBoxColumn
                    Else
                        dk = New DataGridViewTextBoxColumn
                        dk.ValueType = AlanTuru(k.FieldName)
                    End If
                    dk.Tag = k
                    dk.HeaderText = If(String.IsNullOrEmpty(k.Caption), k.FieldName, k.Caption)
                    ' Header clicks never sort in this stub, unlike DevExpress, where a header
                    ' click sorts the column unless sorting is turned off.
                    dk.SortMode = DataGridViewColumnSortMode.NotSortable
                    dk.ReadOnly = Not KolonDuzenlenir(k) OrElse ButonTamHucre(k)
                    If k.Width > 0 Then
                        dk.Width = k.Width
                        dk.FillWeight = k.Width
                    End If
                    If k.DisplayFormat.FormatType <> FormatType.None Then dk.DefaultCellStyle.Format = k.DisplayFormat.FormatString
                    t.Columns.Add(dk)
                Next
                If t.Columns.Count > 0 Then
                    For i = 0 To _satirlar.Count - 1
                        t.Rows.Add()
                        SatirGoster(i)
                    Next
                End If
            Finally
                _kuruluyor = False
            End Try
            FocusedRowHandle = If(_odak >= 0 AndAlso _odak < _satirlar.Count, _odak, If(_satirlar.Count > 0, 0, InvalidRowHandle))
        End Sub

        Private Function KolonDuzenlenir(k As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso k.OptionsColumn.AllowEdit
        End Function

        ' A button editor with its text hidden or disabled is a button over the whole cell.
        Private Shared Function ButonTamHucre(k As GridColumn) As Boolean
            Dim b = TryCast(k.ColumnEdit, RepositoryItemButtonEdit)
            Return b IsNot Nothing AndAlso b.TextEditStyle <> TextEditStyles.Standard
        End Function

        Private Sub SatirGoster(satir As Integer)
            Dim t = _grid.Tablo
            If satir >= t.Rows.Count Then Exit Sub
            _kuruluyor = True
            Try
                For Each dk As DataGridViewColumn In t.Columns
                    Dim k = DirectCast(dk.Tag, GridColumn)
                    Dim v = Oku(satir, k.FieldName)
                    ' A value that is not a Boolean, Nothing and DBNull included, shows as
                    ' unchecked, unlike a DevExpress check column, which shows a null value in the
                    ' grayed state.
                    If TypeOf dk Is DataGridViewCheckBoxColumn Then v = TypeOf v Is Boolean AndAlso CBool(v)
                    t.Rows(satir).Cells(dk.Index).Value = v
                Next
            Finally
                _kuruluyor = False
            End Try
            If t.IsCurrentCellInEditMode AndAlso t.CurrentCell.RowIndex = satir Then t.RefreshEdit()
        End Sub

        Private Function TabloKolonu(k As GridColumn) As DataGridViewColumn
            If _grid Is Nothing Then Return Nothing
            Return _grid.Tablo.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(d) d.Tag Is k)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _baslatiliyor += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _baslatiliyor -= 1
            Kur()
        End Sub
#End Region

#Region "Satır değerleri"
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return _satirlar.Count
            End Get
        End Property

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return Oku(rowHandle, fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return Oku(rowHandle, column.FieldName)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Dim v = Oku(rowHandle, column.FieldName)
            If TypeOf v Is IFormattable AndAlso column.DisplayFormat.FormatType <> FormatType.None AndAlso column.DisplayFormat.FormatString <> "" Then
                Return DirectCast(v, IFormattable).ToString(column.DisplayFormat.FormatString, Nothing)
            End If
            Return If(v Is Nothing, "", v.ToString())
        End Function

        ''' <summary>
        ''' Writes a value into the data and the shown cell; raises CellValueChanged when the value changed.
        ''' </summary>
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            If rowHandle < 0 OrElse rowHandle >= _satirlar.Count Then Exit Sub
            Dim eski = Oku(rowHandle, fieldName)
            Yaz(rowHandle, fieldName, value)
            Dim yeni = Oku(rowHandle, fieldName)
            If _grid IsNot Nothing Then SatirGoster(rowHandle)
            If Not Esit(eski, yeni) Then RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, KolonBul(fieldName), yeni))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return Oku(FocusedRowHandle, fieldName)
        End Function

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        Private Function KolonBul(alan As String) As GridColumn
            Return If(Columns(alan), New GridColumn With {.FieldName = alan})
        End Function

        ''' <summary>
        ''' Adds an empty row (all cells DBNull) to the bound DataTable and focuses it.
        ''' </summary>
        Public Sub AddNewRow()
            If _tablo Is Nothing Then Exit Sub
            Dim r = _tablo.NewRow()
            _tablo.Rows.Add(r)
            _satirlar.Add(r)
            If _grid IsNot Nothing AndAlso _grid.Tablo.Columns.Count > 0 Then
                _grid.Tablo.Rows.Add()
                SatirGoster(_satirlar.Count - 1)
            End If
            FocusedRowHandle = _satirlar.Count - 1
        End Sub
#End Region

#Region "Odak ve seçim"
        Public Property FocusedRowHandle As Integer
            Get
                Return If(_odak >= 0 AndAlso _odak < _satirlar.Count, _odak, InvalidRowHandle)
            End Get
            Set(value As Integer)
                _odak = value
                If _grid Is Nothing OrElse value < 0 OrElse value >= _grid.Tablo.Rows.Count Then Exit Property
                Dim t = _grid.Tablo
                HucreyeGit(value, If(TabloKolonu(FocusedColumn), t.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(d) d.DisplayIndex).FirstOrDefault()))
                t.ClearSelection()
                t.Rows(value).Selected = True
                _odak = value
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                Return If(_odakKolon, VisibleColumns.FirstOrDefault())
            End Get
            Set(value As GridColumn)
                _odakKolon = value
                If FocusedRowHandle >= 0 Then HucreyeGit(FocusedRowHandle, TabloKolonu(value))
                _odakKolon = value
            End Set
        End Property

        Private Sub HucreyeGit(satir As Integer, dk As DataGridViewColumn)
            Dim t = _grid.Tablo
            If dk Is Nothing OrElse satir >= t.Rows.Count Then Exit Sub
            If t.CurrentCell Is t.Rows(satir).Cells(dk.Index) Then Exit Sub
            t.CurrentCell = t.Rows(satir).Cells(dk.Index)
        End Sub

        Public Function GetSelectedRows() As Integer()
            If OptionsSelection.MultiSelect AndAlso _grid IsNot Nothing AndAlso _grid.Tablo.Columns.Count > 0 Then
                Return _grid.Tablo.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
            End If
            Return If(FocusedRowHandle >= 0, {FocusedRowHandle}, New Integer() {})
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Return GetSelectedRows().Contains(rowHandle)
        End Function

        ''' <summary>
        ''' Adds a row to the selection (with MultiSelect), as Ctrl+click does.
        ''' </summary>
        Public Sub SelectRow(rowHandle As Integer)
            If _grid IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < _grid.Tablo.Rows.Count Then _grid.Tablo.Rows(rowHandle).Selected = True
        End Sub

        Public Sub Focus()
            If _grid IsNot Nothing Then _grid.Focus()
        End Sub

        ''' <summary>Saves the value of the cell being edited into the data.</summary>
        Public Sub PostEditor()
            If _grid IsNot Nothing Then _grid.Tablo.EndEdit()
        End Sub
#End Region

#Region "Kolonlar ve düzen"
        ''' <summary>
        ''' The shown columns in display order.
        ''' </summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(k) k.Visible).OrderBy(Function(k) k.VisibleIndex).ToList()
            End Get
        End Property

        ''' <summary>
        ''' The XML holds only each column's Name, FieldName, Visible, VisibleIndex and Width in the
        ''' stub's own shape, unlike DevExpress, which saves the whole view layout in its own
        ''' serialized format.
        ''' </summary>
        Public Sub SaveLayoutToXml(path As String)
            Dim x As New XElement("Layout")
            For Each k In Columns
                x.Add(New XElement("Column", New XAttribute("Name", k.Name), New XAttribute("FieldName", k.FieldName),
                    New XAttribute("Visible", k.Visible), New XAttribute("VisibleIndex", k.VisibleIndex), New XAttribute("Width", k.Width)))
            Next
            x.Save(path)
        End Sub

        Public Sub RestoreLayoutFromXml(path As String)
            _baslatiliyor += 1
            Try
                For Each c In XElement.Load(path).Elements("Column")
                    Dim ad = CStr(c.@Name), alan = CStr(c.@FieldName)
                    Dim k = Columns.FirstOrDefault(Function(y) If(ad <> "", y.Name = ad, y.FieldName = alan))
                    If k Is Nothing Then Continue For
                    k.Width = CInt(c.@Width)
                    k.VisibleIndex = If(CBool(c.@Visible), CInt(c.@VisibleIndex), -1)
                Next
            Finally
                _baslatiliyor -= 1
            End Try
            Kur()
        End Sub
#End Region

#Region "Tablo olayları"
        ' A column resized in the grid keeps its new width.
        Private Sub Tablo_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If Not _kuruluyor Then DirectCast(e.Column.Tag, GridColumn).GenislikAl(e.Column.Width)
        End Sub

        ''' <summary>
        ''' A header dragged onto another: the column takes that place and the visible columns are renumbered.
        ''' </summary>
        Friend Sub KolonTasi(kolon As GridColumn, hedef As GridColumn)
            KolonYerlestir(kolon, VisibleColumns.IndexOf(hedef))
        End Sub

        ''' <summary>
        ''' Puts the column at that place among the visible ones and renumbers them; False while initializing.
        ''' </summary>
        Friend Function KolonYerlestir(kolon As GridColumn, yer As Integer) As Boolean
            If _grid Is Nothing OrElse _grid.Baslatiliyor OrElse _baslatiliyor > 0 Then Return False
            Dim liste = VisibleColumns
            liste.Remove(kolon)
            liste.Insert(Math.Min(yer, liste.Count), kolon)
            For i = 0 To liste.Count - 1
                liste(i).SiraAl(i)
            Next
            Kur()
            Return True
        End Function

        Private Sub Tablo_CurrentCellChanged(sender As Object, e As EventArgs)
            Dim h = _grid.Tablo.CurrentCell
            If _kuruluyor OrElse h Is Nothing Then Exit Sub
            _odak = h.RowIndex
            _odakKolon = DirectCast(_grid.Tablo.Columns(h.ColumnIndex).Tag, GridColumn)
        End Sub

        Private Sub Tablo_DirtyStateChanged(sender As Object, e As EventArgs)
            If TypeOf _grid.Tablo.CurrentCell Is DataGridViewCheckBoxCell Then _grid.Tablo.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ' A user edit is written to the data at once; CellValueChanged follows when the editor closes.
        Private Sub Tablo_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _kuruluyor OrElse e.RowIndex < 0 OrElse e.RowIndex >= _satirlar.Count Then Exit Sub
            Dim k = DirectCast(_grid.Tablo.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim eski = Oku(e.RowIndex, k.FieldName)
            Yaz(e.RowIndex, k.FieldName, _grid.Tablo.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            Dim yeni = Oku(e.RowIndex, k.FieldName)
            If Esit(eski, yeni) Then Exit Sub
            _bekleyen = New CellValueChangedEventArgs(e.RowIndex, k, yeni)
            If Not _grid.Tablo.IsCurrentCellInEditMode OrElse TypeOf _grid.Tablo.CurrentCell Is DataGridViewCheckBoxCell Then BekleyeniBildir()
        End Sub

        Private Sub Tablo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            BekleyeniBildir()
        End Sub

        Private Sub BekleyeniBildir()
            Dim b = _bekleyen
            _bekleyen = Nothing
            If b Is Nothing Then Exit Sub
            _bildirilen += 1
            SatirGoster(b.RowHandle)
            RaiseEvent CellValueChanged(Me, b)
        End Sub

        ''' <summary>
        ''' Enter in a cell: an open editor posts its value (raising CellValueChanged when it changed);
        ''' otherwise EditorKeyDown is raised.
        ''' </summary>
        Friend Sub EnterBasildi()
            If _grid.Tablo.IsCurrentCellInEditMode Then
                Dim once = _bildirilen
                _grid.Tablo.EndEdit()
                BekleyeniBildir()
                If _bildirilen <> once Then Exit Sub
            End If
            _grid.TusBildir(New KeyEventArgs(Keys.Enter))
        End Sub

        Private Sub Tablo_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            RemoveHandler e.Control.KeyDown, AddressOf Editor_KeyDown
            AddHandler e.Control.KeyDown, AddressOf Editor_KeyDown
        End Sub

        Private Sub Editor_KeyDown(sender As Object, e As KeyEventArgs)
            _grid.TusBildir(e)
        End Sub

        ' Left click on a button editor's button: focuses the row and raises the item's ButtonClick.
        Private Sub Tablo_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            Dim dk = _grid.Tablo.Columns(e.ColumnIndex)
            Dim k = DirectCast(dk.Tag, GridColumn)
            Dim b = TryCast(k.ColumnEdit, RepositoryItemButtonEdit)
            If b Is Nothing OrElse Not KolonDuzenlenir(k) Then Exit Sub
            If Not ButonTamHucre(k) AndAlso e.X < dk.Width - ButonGenislik Then Exit Sub
            FocusedRowHandle = e.RowIndex
            ' The event always gets the first of Buttons, unlike DevExpress, which passes the
            ' button that was actually pressed.
            b.RaiseButtonClick(New ButtonPressedEventArgs(b.Buttons.FirstOrDefault()))
        End Sub

        Private Const ButonGenislik As Integer = 20

        Private Sub Tablo_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            Dim k = DirectCast(_grid.Tablo.Columns(e.ColumnIndex).Tag, GridColumn)
            If Not TypeOf k.ColumnEdit Is RepositoryItemButtonEdit Then Exit Sub
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim r = e.CellBounds
            If Not ButonTamHucre(k) Then r = New Rectangle(r.Right - ButonGenislik, r.Y, ButonGenislik, r.Height)
            r.Inflate(-2, -2)
            ControlPaint.DrawButton(e.Graphics, r, ButtonState.Normal)
            ' Every button editor draws one "..." button, whatever Buttons holds, unlike
            ' DevExpress, which draws each button by its kind, caption or image.
            TextRenderer.DrawText(e.Graphics, "...", _grid.Tablo.Font, r, SystemColors.ControlText)
            e.Handled = True
        End Sub

        ' Right click: PopupMenuShowing with the hit cell and the point in GridControl coordinates.
        Private Sub Tablo_MouseUp(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Exit Sub
            Dim t = _grid.Tablo
            Dim h = t.HitTest(e.X, e.Y)
            Dim bilgi As New GridHitInfo With {.HitTest = GridHitTest.None}
            If h.Type = DataGridViewHitTestType.Cell Then
                bilgi.HitTest = GridHitTest.RowCell
                If Not t.Rows(h.RowIndex).Selected Then FocusedRowHandle = h.RowIndex
            End If
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(bilgi, _grid.PointToClient(t.PointToScreen(e.Location))))
        End Sub
#End Region

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Friend Kolon As GridColumn
        Private _duzenlenir As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property AllowEdit As Boolean
            Get
                Return _duzenlenir
            End Get
            Set(value As Boolean)
                _duzenlenir = value
                Kolon.Degisti()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A grid column. Visible and VisibleIndex go together: VisibleIndex -1 hides the column.
    ''' </summary>
    Public Class GridColumn
        Inherits Component

        Friend View As GridView
        Friend Otomatik As Boolean
        Private _alan As String = ""
        Private _baslik As String = ""
        Private _sira As Integer = -1
        Private _genislik As Integer = 75
        Private _editor As RepositoryItem

        Public Property Name As String = ""
        Public ReadOnly Property OptionsColumn As New OptionsColumn With {.Kolon = Me}
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Summary As New List(Of DevExpress.XtraGrid.GridSummaryItem)

        Friend Sub Degisti()
            If View IsNot Nothing Then View.Kur()
        End Sub

        Public Property FieldName As String
            Get
                Return _alan
            End Get
            Set(value As String)
                _alan = If(value, "")
                Degisti()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _baslik
            End Get
            Set(value As String)
                _baslik = If(value, "")
                Degisti()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _sira >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Exit Property
                _sira = If(value, Integer.MaxValue, -1)
                Degisti()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _sira
            End Get
            Set(value As Integer)
                ' On a set-up view a new place moves the column and renumbers the others.
                If View IsNot Nothing AndAlso value >= 0 AndAlso View.KolonYerlestir(Me, value) Then Exit Property
                _sira = Math.Max(value, -1)
                Degisti()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _genislik
            End Get
            Set(value As Integer)
                _genislik = value
                Degisti()
            End Set
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _editor
            End Get
            Set(value As RepositoryItem)
                _editor = value
                Degisti()
            End Set
        End Property

        ' Order and width given by the grid itself; the grid is not rebuilt.
        Friend Sub SiraAl(sira As Integer)
            _sira = sira
        End Sub

        Friend Sub GenislikAl(genislik As Integer)
            _genislik = genislik
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As GridView

        Friend Sub New(view As GridView)
            _view = view
        End Sub

        ''' <summary>
        ''' The column bound to a field, or Nothing.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(k) k.FieldName = fieldName)
            End Get
        End Property

        Public Sub AddRange(kolonlar As GridColumn())
            For Each k In kolonlar
                Add(k)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.Kur()
        End Sub

        ''' <summary>
        ''' For a view without designer columns, the columns are made anew from the data's fields.
        ''' </summary>
        Friend Sub OtomatikKur(alanlar As List(Of String))
            If Me.Any(Function(k) Not k.Otomatik) Then Exit Sub
            Clear()
            For i = 0 To alanlar.Count - 1
                Dim k As New GridColumn With {.Otomatik = True, .Name = "col" & alanlar(i), .FieldName = alanlar(i)}
                k.SiraAl(i)
                k.View = _view
                Items.Add(k)
            Next
        End Sub
    End Class

End Namespace
