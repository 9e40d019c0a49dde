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

    ' Izgara hücresindeki düğme; ButtonPressedEventArgs.Button olarak geri verilir.
    Public Class EditorButton
        ''' <summary>
        ''' The kind is ignored, and the stub keeps no kind, caption or image at all, unlike
        ''' DevExpress, whose EditorButton exposes each of them.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines)
        End Sub

        ''' <summary>
        ''' Every argument is dropped here, so a ButtonClick handler cannot tell buttons apart by
        ''' Kind, Caption or Tag, unlike DevExpress.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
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

        Public Sub AddRange(yeniler As RadioGroupItem())
            For Each i In yeniler
                Items.Add(i)
            Next
            RaiseEvent Degisti(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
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
        ''' <summary>
        ''' The settings are only stored: no editor masks its input, and only DateEdit reads the
        ''' "mask" value, as its date format, unlike DevExpress, which restricts typing to the mask.
        ''' </summary>
        Public ReadOnly Property MaskSettings As New DevExpress.XtraEditors.Mask.MaskSettings
        Public Property BeepOnError As Boolean
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                ' A value of 0 or less restores the TextBox default of 32767 characters, while in
                ' DevExpress a MaxLength of 0 means no limit.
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
        ''' <summary>
        ''' IconOptions.Image is never copied to the form's Icon in this stub, unlike DevExpress,
        ''' where it sets the form's icon.
        ''' </summary>
        Public ReadOnly Property IconOptions As New FormIconOptions
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    ' Denetimi, verilen düğmelerle kalıcı (modal) bir pencerede gösterir; basılan düğmenin sonucunu döner.
    Public NotInheritable Class XtraDialog
        Public Shared Function Show(control As Control, caption As String, buttons As MessageBoxButtons) As DialogResult
            Dim sonuclar As DialogResult()
            Select Case buttons
                Case MessageBoxButtons.OKCancel : sonuclar = {DialogResult.OK, DialogResult.Cancel}
                Case MessageBoxButtons.YesNo : sonuclar = {DialogResult.Yes, DialogResult.No}
                Case MessageBoxButtons.YesNoCancel : sonuclar = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case MessageBoxButtons.RetryCancel : sonuclar = {DialogResult.Retry, DialogResult.Cancel}
                Case MessageBoxButtons.AbortRetryIgnore : sonuclar = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                Case Else : sonuclar = {DialogResult.OK}
            End Select
            Using frm As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False,
                                        .MaximizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterParent}
                Dim alt As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
                For i = sonuclar.Length - 1 To 0 Step -1
                    Dim btn As New Button With {.Text = sonuclar(i).ToString(), .DialogResult = sonuclar(i)}
                    alt.Controls.Add(btn)
                    If i = 0 Then frm.AcceptButton = btn
                    If sonuclar(i) = DialogResult.Cancel OrElse sonuclar.Length = 1 Then frm.CancelButton = btn
                Next
                Dim eskiDock = control.Dock
                control.Dock = DockStyle.Fill
                frm.ClientSize = New Size(Math.Max(control.Width, 360), control.Height + alt.Height)
                frm.Controls.Add(control)
                frm.Controls.Add(alt)
                Dim sonuc = frm.ShowDialog()
                ' Denetim pencereyle birlikte yok edilmesin: çağıran değerlerini sonra okur.
                frm.Controls.Remove(control)
                control.Dock = eskiDock
                Return sonuc
            End Using
        End Function
    End Class
#End Region

#Region "Metin editörleri"
    Public Class TextEdit
        Inherits TextBox
        Private ReadOnly _properties As RepositoryItemTextEdit

        Public Sub New()
            Me.New(New RepositoryItemTextEdit)
        End Sub
        Protected Sub New(properties As RepositoryItemTextEdit)
            _properties = properties
            properties.Sahibi = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property

        ' Enter bir sonraki denetime geçer.
        Public Property EnterMoveNextControl As Boolean

        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If EnterMoveNextControl AndAlso Not Multiline AndAlso e.KeyCode = Keys.Enter AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    ' EditValue bir Date ya da Nothing; metin maske biçimiyle (varsayılan dd.MM.yyyy) yazılır ve okunur.
    Public Class DateEdit
        Inherits TextEdit

        ''' <summary>
        ''' No calendar popup is built; the date is typed as text, and Buttons and
        ''' CalendarTimeProperties are never read, unlike the DevExpress DateEdit, which opens a
        ''' calendar from its button.
        ''' </summary>
        Public Sub New()
            MyBase.New(New RepositoryItemDateEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Private ReadOnly Property Bicim As String
            Get
                Dim m = Properties.MaskSettings.Oku("mask")
                Return If(m Is Nothing OrElse m.ToString() = "", "dd.MM.yyyy", m.ToString())
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Dim t As Date
                If Date.TryParseExact(Text.Trim(), Bicim, CultureInfo.CurrentCulture, DateTimeStyles.None, t) OrElse
                   Date.TryParseExact(Text.Trim(), "dd.MM.yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, t) OrElse
                   Date.TryParse(Text.Trim(), CultureInfo.CurrentCulture, DateTimeStyles.None, t) Then Return t
                Return Nothing
            End Get
            Set(value As Object)
                If TypeOf value Is Date Then
                    Text = DirectCast(value, Date).ToString(Bicim, CultureInfo.CurrentCulture)
                Else
                    Text = ""
                End If
            End Set
        End Property
    End Class
#End Region

#Region "Seçim editörleri"
    Public Class CheckEdit
        Inherits CheckBox

        Public ReadOnly Property Properties As New RepositoryItemCheckEdit With {.Sahibi = Me}

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                ' Nothing and DBNull give an unchecked box here, and ValueGrayed, NullStyle and
                ' CheckBoxOptions.Style are never read, so there is no grayed or toggle look,
                ' unlike DevExpress, where a null value can show the grayed state.
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property
    End Class

    ' Properties.Items'tan kurulan radyo düğmeleri; SelectedIndex -1 ya da aralık dışıysa hiçbiri seçili değildir.
    Public Class RadioGroup
        Inherits Panel

        Private _secili As Integer = -1
        Private ReadOnly _dugmeler As New List(Of RadioButton)
        Public ReadOnly Property Properties As New RepositoryItemRadioGroup

        Public Sub New()
            Properties.Sahibi = Me
            AddHandler Properties.Items.Degisti, AddressOf Kur
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return _secili
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then value = -1
                If value = _secili Then Return
                _secili = value
                For i = 0 To _dugmeler.Count - 1
                    _dugmeler(i).Checked = (i = value)
                Next
            End Set
        End Property

        Public Property EditValue As Object
            Get
                If _secili < 0 Then Return Nothing
                Return Properties.Items(_secili).Value
            End Get
            Set(value As Object)
                Dim bulunan = -1
                For i = 0 To Properties.Items.Count - 1
                    If Object.Equals(Properties.Items(i).Value, value) Then bulunan = i : Exit For
                Next
                SelectedIndex = bulunan
            End Set
        End Property

        Private Sub Kur(sender As Object, e As EventArgs)
            SuspendLayout()
            For Each d In _dugmeler
                Controls.Remove(d)
                d.Dispose()
            Next
            _dugmeler.Clear()
            If _secili >= Properties.Items.Count Then _secili = -1
            For i = 0 To Properties.Items.Count - 1
                Dim d As New RadioButton With {.Text = Properties.Items(i).Description, .Tag = i, .AutoCheck = False,
                                               .Checked = (i = _secili), .AutoEllipsis = True}
                AddHandler d.Click, Sub(s, a) SelectedIndex = CInt(DirectCast(s, Control).Tag)
                _dugmeler.Add(d)
                Controls.Add(d)
            Next
            Yerlestir()
            ResumeLayout()
        End Sub

        ' Düğmeler, yüksekliğe sığan satır sayısıyla sütun sütun dizilir.
        Private Sub Yerlestir()
            If _dugmeler.Count = 0 Then Return
            Dim satirYuk = 20
            Dim satir = Math.Max(1, Math.Min(_dugmeler.Count, (ClientSize.Height - 4) \ satirYuk))
            Dim sutun = CInt(Math.Ceiling(_dugmeler.Count / satir))
            Dim genislik = Math.Max(40, (ClientSize.Width - 4) \ sutun)
            For i = 0 To _dugmeler.Count - 1
                _dugmeler(i).SetBounds(2 + (i \ satir) * genislik, 2 + (i Mod satir) * satirYuk, genislik, satirYuk)
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Yerlestir()
        End Sub
    End Class
#End Region

#Region "Kaplar ve etiket"
    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class CaptionImageOptions
        Public Property Image As Image
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        ''' <summary>
        ''' The caption image is stored and never drawn in this stub, unlike DevExpress, which shows
        ''' it beside the group caption.
        ''' </summary>
        Public ReadOnly Property CaptionImageOptions As New CaptionImageOptions
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
#End Region

End Namespace
