Namespace Obredex.Ent.Common.Enums
    ''' <summary>
    ''' Direction of an e-document: received (Gelen), sent (Giden), or received for purchase
    ''' (Alis), which the integrators treat as received.
    ''' </summary>
    Public Enum Yon
        Gelen
        Giden
        Alis
    End Enum

    Public Enum FisTipi
        Irsaliye
        Fatura
    End Enum
End Namespace
