' Stand-in for DevExpress.XtraEditors (DevExpress WinForms editors), built on System.Windows.Forms:
' XtraForm, XtraUserControl, XtraDialog, TextEdit, MemoEdit, DateEdit, CheckEdit, RadioGroup,
' LabelControl, GroupControl, PanelControl and the repository items (Properties) the designers set.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls

#Region "Sabitler"
    Public Enum ButtonPredefines
        Glyph = 0
        Ellipsis = 1
        Delete = 2
        Combo = 4
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum CheckBoxStyle
        [Default]
        CheckBox
        SvgToggle1
    End Enum

    Public Enum StyleIndeterminate
        Grayed
        Unchecked
        Inactive
    End Enum
#End Region

#Region "Düğmeler"
    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class EditorButton
        Public ReadOnly Property Kind As ButtonPredefines
        Public ReadOnly Property Caption As String
        Public ReadOnly Property ImageOptions As EditorButtonImageOptions

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
            Caption = ""
            ImageOptions = New EditorButtonImageOptions
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
#End Region

#Region "RadioGroup öğeleri"
    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    ' Her değişiklikte Degisti olayını verir; RadioGroup düğmelerini yeniden kurar.
    Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)
        Friend Event Degisti As EventHandler

        Public Sub AddRange(items As RadioGroupItem())
            For Each i In items
                Items.Add(i)
            Next
            RaiseEvent Degisti(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Degisti(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As RadioGroupItem)
            MyBase.SetItem(index, item)
            RaiseEvent Degisti(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Degisti(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Degisti(Me, EventArgs.Empty)
        End Sub
    End Class
#End Region

End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Class MaskProperties
        Public Property BeepOnError As Boolean
    End Class

    ' Maske ayarları ad/değer olarak saklanır; DateEdit "mask" değerini tarih biçimi olarak kullanır.
    Public Class MaskSettings
        Private ReadOnly _degerler As New Dictionary(Of String, Object)
        Public Sub [Set](ad As String, deger As Object)
            _degerler(ad) = deger
        End Sub
        Friend Function Oku(ad As String) As Object
            Dim d As Object = Nothing
            _degerler.TryGetValue(ad, d)
            Return d
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository

#Region "Repository öğeleri"
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        ' The editor control that owns these properties (Nothing for a grid's repository item).
        Friend Sahibi As Control
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ContextImageOptions
        Public Property Image As Image
        Public Property SvgImageColorizationMode As SvgImageColorizationMode
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public ReadOnly Property ContextImageOptions As New ContextImageOptions
        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New DevExpress.XtraEditors.Mask.MaskSettings
        Public Property BeepOnError As Boolean
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                If TypeOf Sahibi Is TextBoxBase Then DirectCast(Sahibi, TextBoxBase).MaxLength = If(value > 0, value, 32767)
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public Property TextEditStyle As TextEditStyles = TextEditStyles.Standard
        Public Event ButtonClick As ButtonPressedEventHandler

        ' Izgara hücresindeki düğmeye basılınca çağrılır; olay öğeyi gönderen olarak verir.
        Public Sub RaiseButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Public Property NullText As String = ""
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property NullStyle As StyleIndeterminate
        Public Property ValueGrayed As Object
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                If Sahibi IsNot Nothing Then Sahibi.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
    End Class
#End Region

End Namespace

Namespace DevExpress.XtraEditors

#Region "Formlar"
    Public Class FormIconOptions
        Public Property Image As Image
    End Class

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property IconOptions As New FormIconOptions
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public NotInheritableClass XtraDialog
    End Class
#End Region

End Namespace
