Namespace Obredex.Ent.Data.Model
    ''' <summary>
    ''' A registered e-document user (GİB user list), one row of the user grids.
    ''' </summary>
    Public Class KULLANICI
        Public Property KULVKN As String = ""
        Public Property KULUNVAN As String = ""
        Public Property KULTIPI As String = ""
        ' EDM listesi (GridViewKulList): etiket (URN), kayıt ve etiket oluşturma tarihi
        Public Property KULURN As String = ""
        Public Property KULEIRSKAYITTAR As Date
        Public Property KULETIKETOLUSTURMATAR As Date
        ' Uyumsoft listesi (GridViewKullaniciList): aktif mi, alıcı / gönderici etiketi, kayıt tarihleri
        Public Property KULFLAG As Boolean
        Public Property KULALICIURN As String = ""
        Public Property KULGONDERICIURN As String = ""
        Public Property KULILKKAYITTAR As Date
        Public Property KULSISTEMKAYITTAR As Date
    End Class
End Namespace
