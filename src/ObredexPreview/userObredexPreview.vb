''' <summary>
''' Shows a PDF's pages. The pages are rendered to PNG by poppler-utils' pdftoppm and shown one
''' PictureBox per page in a scrolling panel; a failure is shown as text instead.
''' </summary>
Public Class userObredexPreview
    ''' <summary>
    ''' The PDF shown last.
    ''' </summary>
    Public Property Path As String

    Public Sub MyShow(path As String)
        Me.Path = path
        For Each c As Control In pnlSayfalar.Controls.Cast(Of Control).ToList()
            c.Dispose()
        Next
        lblHata.Visible = False

        ' pdftoppm gets the path as mono resolves it: a Windows "\" separator becomes "/".
        If IO.Path.DirectorySeparatorChar = "/"c Then path = path.Replace("\"c, "/"c)
        Dim klasor As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(klasor)
        Try
            Dim bilgi As New ProcessStartInfo("pdftoppm", "-png -r 80 """ & path & """ """ & IO.Path.Combine(klasor, "sayfa") & """") With {
                .UseShellExecute = False, .RedirectStandardError = True, .CreateNoWindow = True}
            Using p As Process = Process.Start(bilgi)
                Dim hata As String = p.StandardError.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New Exception("pdftoppm: " & hata.Trim())
            End Using
            ' pdftoppm pads the page numbers, so the names sort in page order.
            For Each dosya As String In IO.Directory.GetFiles(klasor, "sayfa*.png").OrderBy(Function(f) f)
                Using img As Image = Image.FromFile(dosya)
                    pnlSayfalar.Controls.Add(New PictureBox With {.Image = New Bitmap(img), .SizeMode = PictureBoxSizeMode.AutoSize})
                End Using
            Next
        Catch ex As Exception
            lblHata.Text = ex.Message
            lblHata.Visible = True
        Finally
            IO.Directory.Delete(klasor, True)
        End Try
    End Sub
End Class
