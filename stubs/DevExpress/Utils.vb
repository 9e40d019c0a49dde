' Stand-in for DevExpress.Utils (DevExpress WinForms): the small appearance, format and tooltip
' objects that the designer files set. They only hold their values.

Namespace DevExpress.Utils

#Region "Sabitler"
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum SvgImageColorizationMode
        [Default]
        None
        Full
    End Enum
#End Region

#Region "Görünüm"
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class

    Public Class AppearanceObject
        ''' <summary>
        ''' Setting Font or ForeColor here does not switch on Options.UseFont or UseForeColor,
        ''' unlike DevExpress, which sets the matching Use option itself.
        ''' </summary>
        Public Property Font As Font
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
#End Region

#Region "Biçim, kısayol, ipucu"
    ' Bir kolonun DisplayFormat'ı: tür ve biçim metni.
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ToolTipItem
        Public Property Text As String = ""
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class
#End Region

End Namespace
