' Stand-in for DevExpress.XtraLayout (DevExpress WinForms layout control): a TableLayoutPanel that
' places each added control in a row, with its caption in the left column.

Namespace DevExpress.XtraLayout

    Public Class LayoutControlItem
        Private ReadOnly _etiket As Label

        Friend Sub New(etiket As Label)
            _etiket = etiket
        End Sub

        ' Başlık görünmezse denetim satırın tamamını kaplar.
        Public Property TextVisible As Boolean
            Get
                Return _etiket.Visible
            End Get
            Set(value As Boolean)
                _etiket.Visible = value
            End Set
        End Property
    End Class

    Public Class LayoutControl
        Inherits TableLayoutPanel

        Public Sub New()
            ColumnCount = 2
            ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        End Sub

        Public Function AddItem(text As String, control As Control) As LayoutControlItem
            Dim etiket As New Label With {.Text = text, .AutoSize = True, .Anchor = AnchorStyles.Left Or AnchorStyles.Top}
            Dim satir = RowCount
            RowCount = satir + 1
            RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            control.Dock = DockStyle.Fill
            Controls.Add(etiket, 0, satir)
            Controls.Add(control, 1, satir)
            Return New LayoutControlItem(etiket)
        End Function
    End Class

End Namespace
