' Stand-in for the EDM e-invoice web service reference (SFaturaEDM): its types and client, working
' on the mailbox store (Posta) and speaking EDM's status words.
Imports Entegrator

Namespace ObredexEntegratorEDM.SFaturaEDM
    Public Enum INVOICE_CONTENT_TYPE
        PDF
        HTML
        XML
    End Enum

    Public Enum MarkInvoiceRequestMARKValue
        READ
        UNREAD
    End Enum

    Public Class base64Binary
        Public Value As Byte()
    End Class

    Public Class INVOICE_SEARCH_KEY
        Public START_DATE As Date?
        Public END_DATE As Date?
        Public DIRECTION As String = "IN"   ' IN gelen, OUT giden
        Public ID As String = ""
        Public UUID As String = ""
        Public VKN As String = ""
        Public TITLE As String = ""
        Public STATUS As String = ""        ' "" tümü
    End Class

    Public Class INVOICEHEADER
        Public SENDER, SUPPLIER, FROM, RECEIVER, CUSTOMER, [TO] As String
        Public ISSUE_DATE As Date
        Public PROFILEID, INVOICE_TYPE_CODE, DIRECTION As String
        Public STATUS, STATUS_DESCRIPTION, RESPONSE_DESCRIPTION As String
        Public IS_READ As Boolean
    End Class

    Public Class INVOICE
        Public ID, UUID As String
        Public HEADER As INVOICEHEADER
        Public CONTENT As base64Binary
    End Class

    Public Class USER
        Public IDENTIFIER, TITLE, [ALIAS], TYPE As String
        Public REGISTER_TIME, ALIAS_CREATION_TIME As Date
    End Class

    ''' <summary>
    ''' Every method on this client runs in-process against the files that Posta reads and writes,
    ''' with no network call. A WCF port client generated from the EDM e-invoice service instead
    ''' sends each method as a SOAP request to the service, and that request can fail with a
    ''' communication exception.
    ''' </summary>
    Public Class EFaturaEDMPortClient
        ' Nötr durum → EDM durum sözcüğü
        Private Shared ReadOnly Gelen As New Dictionary(Of String, String) From {
            {"Alindi", "RECEIVE - SUCCEED"}, {"Bekliyor", "RECEIVE - WAIT_APPLICATION_RESPONSE"}, {"Kabul", "ACCEPT - SUCCEED"},
            {"Red", "REJECT - SUCCEED"}, {"Hata", "Hatali"}}
        Private Shared ReadOnly Giden As New Dictionary(Of String, String) From {
            {"Taslak", "LOAD - SUCCEED"}, {"Bekliyor", "SEND - WAIT_APPLICATION_RESPONSE"}, {"Alindi", "SEND - SUCCEED"}, {"Kabul", "SEND - SUCCEED"},
            {"Red", "REJECTED - SUCCEED"}, {"Iptal", "CANCELLED - SUCCEED"}, {"Hata", "SEND - FAILED"}}

        ''' <summary>Faturalar: arama anahtarına uyanlar; HEADER_ONLY "N" ise istenen içerikle.</summary>
        Public Function GetInvoice(key As INVOICE_SEARCH_KEY, HEADER_ONLY As String, CONTENT_TYPE As INVOICE_CONTENT_TYPE) As INVOICE()
            Dim liste As New List(Of INVOICE)
            For Each b In EdmOrtak.Ara("Invoice", key.DIRECTION, key.START_DATE, key.END_DATE, key.ID, key.VKN, key.TITLE, key.UUID)
                Dim durum = EdmOrtak.Sozcuk(b, Gelen, Giden)
                If key.STATUS <> "" AndAlso key.STATUS <> durum Then Continue For
                liste.Add(New INVOICE With {.ID = b.No, .UUID = b.Ettn,
                    .HEADER = New INVOICEHEADER With {.SENDER = b.GondericiVkn, .SUPPLIER = b.GondericiUnvan, .FROM = b.GondericiEtiket,
                        .RECEIVER = b.AliciVkn, .CUSTOMER = b.AliciUnvan, .TO = b.AliciEtiket, .ISSUE_DATE = b.Tarih, .PROFILEID = b.Profil,
                        .INVOICE_TYPE_CODE = EdmOrtak.Alan(b, "InvoiceTypeCode"), .DIRECTION = If(b.Yon = "Giden", "OUT", "IN"),
                        .STATUS = durum, .STATUS_DESCRIPTION = EdmOrtak.Aciklama(b.Durum), .RESPONSE_DESCRIPTION = b.YanitNot, .IS_READ = b.Okundu},
                    .CONTENT = If(HEADER_ONLY = "N", New base64Binary With {.Value = EdmOrtak.Icerik(b, CONTENT_TYPE.ToString)}, Nothing)})
            Next
            Return liste.ToArray
        End Function

        ''' <summary>Uygulama yanıtı: STATUS "KABUL" ya da "RED", açıklamasıyla.</summary>
        Public Sub SendInvoiceResponseWithServerSign(INVOICE As INVOICE(), STATUS As String, DESCRIPTION As String)
            If STATUS <> "KABUL" AndAlso STATUS <> "RED" Then Throw New Exception("Geçersiz yanıt : " & STATUS)
            For Each f In INVOICE
                Dim b = EdmOrtak.Yanitlanacak(f.UUID, "Invoice")
                b.Durum = If(STATUS = "KABUL", "Kabul", "Red")
                b.YanitNot = If(DESCRIPTION, "")
                Posta.Kaydet(b)
            Next
        End Sub

        Public Sub MarkInvoice(MARK As MarkInvoiceRequestMARKValue, INVOICE As INVOICE())
            For Each f In INVOICE
                Dim b = Posta.Bul(f.UUID)
                If b Is Nothing Then Throw New Exception("Fatura bulunamadı : " & f.UUID)
                b.Okundu = (MARK = MarkInvoiceRequestMARKValue.READ)
                Posta.Kaydet(b)
            Next
        End Sub

        Public Function GetCounter() As Integer
            Return Posta.Kontor()
        End Function

        ''' <summary>e-Fatura'ya kayıtlı kullanıcılar; IDENTIFIER boşsa hepsi.</summary>
        Public Function CheckUser(IDENTIFIER As String) As USER()
            Return EdmOrtak.Kayitlilar(IDENTIFIER, False).Select(Function(k) New USER With {.IDENTIFIER = k.Vkn, .TITLE = k.Unvan, .ALIAS = k.Etiket,
                .TYPE = k.Tip, .REGISTER_TIME = k.KayitTar, .ALIAS_CREATION_TIME = k.EtiketTar}).ToArray
        End Function
    End Class
End Namespace
