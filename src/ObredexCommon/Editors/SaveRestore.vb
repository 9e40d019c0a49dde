Imports DevExpress.XtraGrid.Views.Grid

Namespace Obredex.Editors
    ''' <summary>
    ''' Keeps each user's grid layouts: one file per form and view under
    ''' &lt;layoutPath&gt;\&lt;userCode&gt;\&lt;formName&gt;.&lt;viewName&gt;.xml.
    ''' </summary>
    Public Class SaveRestore
        Private ReadOnly _layoutPath As String
        Private ReadOnly _kulKod As String

        Public Sub New(layoutPath As String, userCode As String)
            _layoutPath = layoutPath
            _kulKod = userCode
        End Sub

        ''' <summary>
        ''' Restores the saved layout of the view now, and saves it when the view's form closes.
        ''' </summary>
        Public Sub EventObject(view As GridView, formName As String)
            Dim dosya As String = IO.Path.Combine(_layoutPath, _kulKod, formName & "." & view.Name & ".xml")
            If IO.File.Exists(dosya) Then view.RestoreLayoutFromXml(dosya)

            AddHandler view.GridControl.FindForm().FormClosed,
                Sub(s, e)
                    IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dosya))
                    view.SaveLayoutToXml(dosya)
                End Sub
        End Sub
    End Class
End Namespace
