Namespace Obredex.Enums
    Public Enum EnumsEntegrator
        Edm = 1
        Uyumsoft = 2
    End Enum
End Namespace

Namespace Obredex.Enums.Eta
    ''' <summary>
    ''' Direction of a fiş: purchase (giriş) or sale (çıkış).
    ''' </summary>
    Public Enum Gcflag
        Alis = 1
        Satis = 2
    End Enum
End Namespace
