' Stand-in for DevExpress.XtraBars (DevExpress WinForms bars): BarManager turns its bars into
' MenuStrips docked in the form's bar dock controls, each BarItem into menu items that follow its
' Caption, image, Visibility and ItemShortcut and raise ItemClick; PopupMenu opens a ContextMenuStrip.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

#Region "Sabitler"
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        PaintStyle = 2
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum
#End Region

#Region "Öğeler"
    Public Class BarShortcut
        Inherits KeyShortcut
        Public Sub New(key As Keys)
            MyBase.New(key)
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _enabled As Boolean = True
        ' Bu öğeyi gösteren menü öğeleri (her bağlantı için bir tane).
        Friend ReadOnly Gorunumler As New List(Of ToolStripItem)

        Public Property Id As Integer
        Public Property Name As String = ""
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public Property ItemShortcut As BarShortcut
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                For Each t In Gorunumler.OfType(Of ToolStripMenuItem)()
                    t.Text = value
                Next
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                For Each t In Gorunumler
                    t.Visible = Gorunur
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                For Each t In Gorunumler
                    t.Enabled = value
                Next
            End Set
        End Property

        Friend ReadOnly Property Gorunur As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        ' ItemClick'i bir tıklama gibi verir.
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public Property AllowDrawArrow As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    ' Bir çubukta ya da alt menüde bir öğenin yeri; BeginGroup öncesine ayraç koyar.
    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' The userDefine and paintStyle arguments are dropped in this stub, unlike DevExpress,
        ''' where the link keeps them to override how its item is shown.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub
        ''' <summary>
        ''' Only item and beginGroup are kept; caption, visible, width, keyTip and paintStyle are
        ''' ignored in this stub, unlike DevExpress, where the link stores each of these values and
        ''' uses them when it draws.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean,
                       visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, keyTip As String,
                       paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        ' Öğe için bir menü öğesi (alt menüde bağlantıları) kurar.
        Friend Function MenuOgesi() As ToolStripMenuItem
            Dim m As New ToolStripMenuItem(Item.Caption, Item.ImageOptions.Image) With {.Name = Item.Name, .Visible = Item.Gorunur, .Enabled = Item.Enabled}
            If Item.ItemShortcut IsNot Nothing AndAlso Item.ItemShortcut.Key <> Keys.None Then
                m.ShortcutKeyDisplayString = New KeysConverter().ConvertToString(Item.ItemShortcut.Key)
            End If
            If TypeOf Item Is BarSubItem Then
                BarManager.Ekle(m.DropDownItems, DirectCast(Item, BarSubItem).LinksPersistInfo)
            Else
                Dim oge = Item
                AddHandler m.Click, Sub(s, e) oge.PerformClick()
            End If
            Item.Gorunumler.Add(m)
            Return m
        End Function
    End Class
#End Region

#Region "Çubuklar"
    ''' <summary>
    ''' Every option here is stored and never read by the stub, so borders, drag grips, rotation,
    ''' whole-row and multiline layout do not change the MenuStrip, unlike DevExpress bars, which
    ''' are drawn by these settings.
    ''' </summary>
    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' DockCol, DockRow and CanDockStyle are never read, and any DockStyle other than Bottom
        ''' docks at the top; bars cannot be dragged or floated, unlike DevExpress, where these set
        ''' each bar's place and where it may dock.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager

        ' Boşken yer kaplamaz; üstteki, menü şeridi kadar yükselir.
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return Size.Empty
            End Get
        End Property
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Property Form As Control
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Tasarım bitince çubuklar menü şeritlerine dönüşür, kısayollar forma bağlanır.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing Then Return
            For Each b In Bars
                Dim alttaMi = (b.DockStyle = BarDockStyle.Bottom)
                Dim serit As New MenuStrip With {.Dock = If(alttaMi, DockStyle.Bottom, DockStyle.Top), .Text = b.Text,
                                                 .ImageScalingSize = New Size(16, 16)}
                If b IsNot MainMenu Then serit.GripStyle = ToolStripGripStyle.Hidden
                Ekle(serit.Items, b.LinksPersistInfo)
                Dim yuva = DockControls.FirstOrDefault(Function(d) d.Dock = If(alttaMi, DockStyle.Bottom, DockStyle.Top))
                If yuva Is Nothing Then
                    Form.Controls.Add(serit)
                Else
                    yuva.Controls.Add(serit)
                    yuva.Height = yuva.Controls.Cast(Of Control).Sum(Function(c) c.PreferredSize.Height)
                End If
            Next
            Dim frm = TryCast(Form, Form)
            If frm IsNot Nothing Then
                frm.KeyPreview = True
                AddHandler frm.KeyDown, AddressOf Kisayol
            End If
        End Sub

        Friend Shared Sub Ekle(hedef As ToolStripItemCollection, baglar As List(Of LinkPersistInfo))
            For Each l In baglar
                ' Ayraç öğesiyle birlikte gizlenir.
                If l.BeginGroup AndAlso hedef.Count > 0 Then
                    Dim ayrac As New ToolStripSeparator With {.Visible = l.Item.Gorunur}
                    l.Item.Gorunumler.Add(ayrac)
                    hedef.Add(ayrac)
                End If
                hedef.Add(l.MenuOgesi())
            Next
        End Sub

        Private Sub Kisayol(sender As Object, e As KeyEventArgs)
            For Each i In Items
                If i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = e.KeyData AndAlso i.Gorunur AndAlso i.Enabled Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    i.PerformClick()
                    Return
                End If
            Next
        End Sub
    End Class

    ' Sağ tık menüsü: yalnızca Manager'ın Items'ında kayıtlı öğelerin bağlantılarını gösterir.
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private _menu As ContextMenuStrip

        Public Sub ShowPopup(p As Point)
            If _menu Is Nothing Then _menu = New ContextMenuStrip
            For Each t As ToolStripItem In _menu.Items
                For Each l In LinksPersistInfo
                    l.Item.Gorunumler.Remove(t)
                Next
            Next
            _menu.Items.Clear()
            BarManager.Ekle(_menu.Items, LinksPersistInfo.Where(Function(l) Manager IsNot Nothing AndAlso Manager.Items.Contains(l.Item)).ToList())
            _menu.Show(p)
        End Sub
    End Class

    Public Class FormAssistant
        Inherits Component
    End Class
#End Region

End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPage
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
    End Class
End Namespace
