Namespace Obredex.Data.Eta.Models.ModelFaturaGrup
    ''' <summary>
    ''' An invoice header (FATFIS) with its lines (FATHAR).
    ''' </summary>
    Public Class FATFIS
        ''' <summary>
        ''' Yaz returns the new REFNO but never writes it back here, so this stays 0 unless the
        ''' caller sets it. FisKayit reads every listed column through CallByName by that exact
        ''' name, so any property given to Yaz as a column must keep the table's column name.
        ''' </summary>
        Public Property FATFISREFNO As Integer
        Public Property FATFTKOD As Integer
        ''' <summary>
        ''' Neither Uyumsoft mapping in this document leaves this unset, but a FATFIS built
        ''' elsewhere without it carries Date's default value into an INSERT.
        ''' </summary>
        Public Property FATFISTAR As Date
        ''' <summary>
        ''' Every string property starts as "", so one that is never assigned reaches FisKayit's
        ''' AddWithValue as an empty string rather than Nothing.
        ''' </summary>
        Public Property FATFISCARKOD As String = ""
        Public Property FATFISVERHESNO As String = ""
        Public Property FATFISCARUNVAN As String = ""
        ''' <summary>
        ''' Uyumsoft lists and transfers both put the invoice number here.
        ''' </summary>
        Public Property FATFISEVRAKNO1 As String = ""
        ''' <summary>
        ''' Holds the Uyumsoft type or ProfileID; the list turns "EARSIVFATURA" into "E-Arşiv" and
        ''' keeps every other type as it is.
        ''' </summary>
        Public Property FATFISOZKOD3 As String = ""
        Public Property FATFISMALTOP As Decimal
        Public Property FATFISKDVTUTARI As Decimal
        Public Property FATFISKDVMATRAHI As Decimal
        Public Property FATFISGENINDTOP As Decimal
        Public Property FATFISGENTOPLAM As Decimal
        Public Property FATFISDOVKOD As String = ""
        Public Property FATFISONAYKOD As String = ""
        Public Property FATFISONAYNOT As String = ""
        ''' <summary>
        ''' Uyumsoft code stores the document's ETTN (DocumentId or UUID) here.
        ''' </summary>
        Public Property FATFISACIKLAMA1 As String = ""
        ''' <summary>
        ''' FaturaHareketList fills this from the supplier's address; nothing shown here fills
        ''' ADRES2 or ADRES3.
        ''' </summary>
        Public Property FATFISADRES1 As String = ""
        Public Property FATFISADRES2 As String = ""
        Public Property FATFISADRES3 As String = ""
        ''' <summary>
        ''' Starts as an empty list, so a header with no lines can be enumerated safely;
        ''' FaturaHareketList replaces it with the parsed lines.
        ''' </summary>
        Public Property FATHAREKET As New List(Of FATHAR)
    End Class

    Public Class FATHAR
        ''' <summary>
        ''' If Yaz gets this as the first line column, it overwrites the value with the header's new
        ''' REFNO before each line's INSERT.
        ''' </summary>
        Public Property FATHARFISREFNO As Integer
        Public Property FATHARSTKKOD As String = ""
        Public Property FATHARSTKCINS As String = ""
        Public Property FATHARMIKTAR As Decimal
        Public Property FATHARBIRIM As String = ""
        Public Property FATHARFIYAT As Decimal
        Public Property FATHARKDVORAN As Decimal
        Public Property FATHARTUTAR As Decimal
    End Class
End Namespace

Namespace Obredex.Data.Eta.Models.ModelIrsaliyeGrup
    ''' <summary>
    ''' A despatch header (IRSFIS) with its lines (IRSHAR).
    ''' </summary>
    Public Class IRSFIS
        ''' <summary>
        ''' As with FATFISREFNO, this is only set if the caller assigns it.
        ''' </summary>
        Public Property IRSFISREFNO As Integer
        Public Property IRSFISTIPI As Integer
        Public Property IRSFISTAR As Date
        Public Property IRSFISCARKOD As String = ""
        Public Property IRSFISVERHESNO As String = ""
        Public Property IRSFISCARUNVAN As String = ""
        Public Property IRSFISEVRAKNO1 As String = ""
        Public Property IRSFISMALTOP As Decimal
        Public Property IRSFISKDVTUTARI As Decimal
        Public Property IRSFISGENTOPLAM As Decimal
        Public Property IRSFISONAYKOD As String = ""
        Public Property IRSFISONAYNOT As String = ""
        Public Property IRSFISACIKLAMA1 As String = ""
        Public Property IRSFISADRES1 As String = ""
        Public Property IRSFISADRES2 As String = ""
        Public Property IRSFISADRES3 As String = ""
        ''' <summary>
        ''' Starts as an empty list rather than Nothing.
        ''' </summary>
        Public Property IRSHAREKET As New List(Of IRSHAR)
    End Class

    Public Class IRSHAR
        ''' <summary>
        ''' If Yaz gets this as the first line column, it is overwritten with the new REFNO.
        ''' </summary>
        Public Property IRSHARFISREFNO As Integer
        Public Property IRSHARSTKKOD As String = ""
        Public Property IRSHARSTKCINS As String = ""
        Public Property IRSHARMIKTAR As Decimal
        Public Property IRSHARBIRIM As String = ""
        Public Property IRSHARFIYAT As Decimal
        Public Property IRSHARKDVORAN As Decimal
        Public Property IRSHARTUTAR As Decimal
    End Class
End Namespace
