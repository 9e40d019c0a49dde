Imports ObredexCommon.Obredex.Enums.Eta

''' <summary>
''' Fatura fiş tipleri (FATFT) listesi, verilen yönde (alış / satış).
''' </summary>
Public Class FrmFatFisTipList
    Inherits ObredexForms.FrmFisTipList

    Public Sub New(ByVal _Gc As Gcflag, ByVal _FisTipNo As Integer)
        MyBase.New("FATFT", _Gc, _FisTipNo)
        Text = "Fatura Fiş Tipleri"
    End Sub
End Class
