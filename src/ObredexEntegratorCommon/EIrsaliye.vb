Namespace Obredex.Ent.Data.Model.EIrsaliye
    ''' <summary>
    ''' An e-despatch as the EDM service lists it: one row of the EDM despatch grid.
    ''' </summary>
    Public Class EIRSFIS
        Public Property IRSFISETTN As String = ""
        Public Property IRSFISEVRAKNO1 As String = ""
        Public Property IRSFISTAR As Date
        Public Property IRSFISGONDERICI As String = ""
        Public Property IRSFISGONDERICIUNVAN As String = ""
        Public Property IRSFISGONDERICIETIKET As String = ""
        Public Property IRSFISALICI As String = ""
        Public Property IRSFISALICIUNVAN As String = ""
        Public Property IRSFISALICIETIKET As String = ""
        Public Property IRSFISSENARYO As String = ""
        Public Property IRSFISTIP As String = ""
        ' EDM'in durum sözcüğü ve açıklaması
        Public Property IRSFISENTDURUM As String = ""
        Public Property IRSFISENTDURUMACIK As String = ""
        Public Property IRSFISUYGYANITACIK As String = ""
        ' Servisin verdiği içerik (SIrsaliyeEDM.base64Binary) ve istenen içerik tipinin baytları
        Public Property XML As Object
        Public Property XMLSTR As Byte()
    End Class
End Namespace
