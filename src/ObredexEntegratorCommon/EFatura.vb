Namespace Obredex.Ent.Data.Model.EFatura
    ''' <summary>
    ''' An e-invoice as the EDM service lists it: one row of the EDM invoice grid.
    ''' </summary>
    Public Class EFATFIS
        Public Property FATFISETTN As String = ""
        Public Property FATFISEVRNO As String = ""
        Public Property FATFISTAR As Date
        Public Property FATFISGONDERICI As String = ""
        Public Property FATFISGONDERICIUNVAN As String = ""
        Public Property FATFISGONDERICIETIKET As String = ""
        Public Property FATFISALICI As String = ""
        Public Property FATFISALICIUNVAN As String = ""
        Public Property FATFISALICIETIKET As String = ""
        Public Property FATFISSENARYO As String = ""
        Public Property FATFISFATTIP As String = ""
        ' EDM'in durum sözcüğü ("RECEIVE - SUCCEED" ...) ve açıklaması
        Public Property FATFISENTDURUM As String = ""
        Public Property FATFISENTDURUMACIK As String = ""
        ' Kabul / red ile gönderilen açıklama
        Public Property FATFISUYGYANITACIK As String = ""
        ' Gelen / Giden
        Public Property FATFISTIP As String = ""
        Public Property FATFISOKUNDUFLAG As Boolean
        ' Servisin verdiği içerik (base64Binary) ve istenen içerik tipinin baytları (PDF, HTML, XML)
        Public Property XML As Object
        Public Property XMLSTR As Byte()
    End Class
End Namespace
