Imports ObredexCommon.Obredex.Enums.Eta

''' <summary>
''' İrsaliye fiş tipleri (IRSFT) listesi, verilen yönde (alış / satış).
''' </summary>
Public Class FrmIrsFisTipList
    Inherits ObredexForms.FrmFisTipList

    Public Sub New(ByVal _Gc As Gcflag, ByVal _FisTipNo As Integer)
        MyBase.New("IRSFT", _Gc, _FisTipNo)
        Text = "İrsaliye Fiş Tipleri"
    End Sub
End Class
