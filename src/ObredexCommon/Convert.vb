Namespace Obredex
    ''' <summary>
    ''' The ERP's value converter. The screens create one but call none of its members.
    ''' </summary>
    Public Class Convert
    End Class
End Namespace
