Namespace Obredex.Editors
    ''' <summary>
    ''' The ERP's message boxes: every message, error and question is captioned with the
    ''' application name given at construction.
    ''' </summary>
    Public Class Messages
        Private ReadOnly _baslik As String

        Public Sub New(applicationName As String)
            _baslik = applicationName
        End Sub

#Region " Mesajlar "
        ''' <summary>
        ''' Shows a message; a warning icon when uyari is True, an information icon otherwise.
        ''' </summary>
        Public Sub Mesaj(text As String, uyari As Boolean)
            MessageBox.Show(text, _baslik, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        Public Sub Hata(ex As Exception)
            Hata(ex.Message)
        End Sub

        Public Sub Hata(text As String)
            MessageBox.Show(text, _baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' Asks with OK / Cancel and returns DialogResult.OK or DialogResult.Cancel; a warning
        ''' icon when uyari is True, a question icon otherwise.
        ''' </summary>
        Public Function Sor(question As String, uyari As Boolean) As DialogResult
            Return MessageBox.Show(question, _baslik, MessageBoxButtons.OKCancel, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
        End Function
#End Region
    End Class
End Namespace
