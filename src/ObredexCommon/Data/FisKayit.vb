Imports System.Data.SqlClient

Namespace Obredex.Data
    ''' <summary>
    ''' Writes a fiş and its lines into the company database in one transaction, each column's
    ''' value taken from the model's property of the same name.
    ''' </summary>
    Public Module FisKayit
        ''' <summary>
        ''' Returns the fiş's new REFNO; each line gets it in its first column (the ...FISREFNO).
        ''' </summary>
        Public Function Yaz(FisTablo As String, Fis As Object, FisKolonlar() As String, HarTablo As String, Satirlar As IEnumerable, HarKolonlar() As String) As Integer
            ' The transaction is opened in T-SQL: the fiş and its lines are written all or none.
            Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                Baglan.Open()
                Dim Com As New SqlCommand("BEGIN TRANSACTION", Baglan)
                Com.ExecuteNonQuery()
                Try
                    Ekle(Com, FisTablo, Fis, FisKolonlar)
                    Com.CommandText = "SELECT @@IDENTITY"
                    Com.Parameters.Clear()
                    Dim RefNo As Integer = CInt(Com.ExecuteScalar)
                    For Each Har In Satirlar
                        CallByName(Har, HarKolonlar(0), CallType.Let, RefNo)
                        Ekle(Com, HarTablo, Har, HarKolonlar)
                    Next
                    Com.CommandText = "COMMIT TRANSACTION"
                    Com.Parameters.Clear()
                    Com.ExecuteNonQuery()
                    Return RefNo
                Catch
                    Com.CommandText = "ROLLBACK TRANSACTION"
                    Com.Parameters.Clear()
                    Com.ExecuteNonQuery()
                    Throw
                End Try
            End Using
        End Function

        ''' <summary>A parameterised INSERT of the listed columns.</summary>
        Private Sub Ekle(Com As SqlCommand, Tablo As String, Nesne As Object, Kolonlar() As String)
            Com.CommandText = "INSERT INTO " & Tablo & " (" & String.Join(",", Kolonlar) & ") VALUES (@" & String.Join(",@", Kolonlar) & ")"
            Com.Parameters.Clear()
            For Each Kolon As String In Kolonlar
                Com.Parameters.AddWithValue("@" & Kolon, CallByName(Nesne, Kolon, CallType.Get))
            Next
            Com.ExecuteNonQuery()
        End Sub
    End Module
End Namespace
