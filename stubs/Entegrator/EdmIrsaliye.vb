' Stand-in for the EDM e-despatch web service reference (SIrsaliyeEDM): its types and client, working
' on the mailbox store (Posta) and speaking EDM's status words.
Imports Entegrator

Namespace ObredexEntegratorEDM.SIrsaliyeEDM
    Public Enum DESPATCH_CONTENT_TYPE
        PDF
        HTML
        XML
        Updateable
    End Enum

    Public Enum MarkDespatchRequestMARKValue
        READ
        NOT_READ
    End Enum

    ''' <summary>Belge içeriği, servisin verdiği biçimde.</summary>
    Public Class base64Binary
        Public Value As Byte()
    End Class

    Public Class DESPATCH_SEARCH_KEY
        Public START_DATE As Date?
        Public END_DATE As Date?
        Public DIRECTION As String = "IN"   ' IN gelen, OUT giden
        Public ID As String = ""
        Public UUID As String = ""
        Public VKN As String = ""
        Public TITLE As String = ""
        Public STATUS As String = ""        ' "" tümü
    End Class

    Public Class DESPATCHHEADER
        Public SENDER, SUPPLIER, FROM, RECEIVER, CUSTOMER, [TO] As String
        Public ISSUE_DATE As Date
        Public PROFILEID, DESPATCH_TYPE_CODE As String
        Public STATUS, STATUS_DESCRIPTION, RESPONSE_DESCRIPTION As String
    End Class

    Public Class DESPATCH
        Public ID, UUID As String
        Public HEADER As DESPATCHHEADER
        Public CONTENT As base64Binary
    End Class

    Public Class USER
        Public IDENTIFIER, TITLE, [ALIAS], TYPE As String
        Public REGISTER_TIME, ALIAS_CREATION_TIME As Date
    End Class

    ''' <summary>
    ''' Calls on this e-despatch client are answered in-process from the folder that Posta reads. A
    ''' WCF port client generated from the EDM service sends each call over the network as a SOAP
    ''' message, so its results and failures come from the remote service.
    ''' </summary>
    Public Class EIrsaliyeEDMPortClient
        ' Nötr durum → EDM durum sözcüğü
        Private Shared ReadOnly Gelen As New Dictionary(Of String, String) From {
            {"Alindi", "RECEIVE - SUCCEED"}, {"Bekliyor", "RECEIVE - WAIT_SYSTEM_RESPONSE"}, {"Kabul", "ACCEPT - SUCCEED"},
            {"Red", "REJECT - SUCCEED"}, {"KismiKabul", "PARTIALACCEPT - SUCCEED"}, {"Hata", "ACCEPT - FAILED"}}
        Private Shared ReadOnly Giden As New Dictionary(Of String, String) From {
            {"Taslak", "Taslak"}, {"Bekliyor", "SEND - WAIT_APPLICATION_RESPONSE"}, {"Alindi", "SEND - SUCCEED"}, {"Kabul", "ACCEPTED - SUCCEED"},
            {"Red", "REJECTED - SUCCEED"}, {"KismiKabul", "PARTIALACCEPTED - SUCCEED"}, {"Iptal", "CANCELLED - SUCCEED"}, {"Hata", "SEND - FAILED"}}

        ''' <summary>
        ''' İrsaliyeler: arama anahtarına uyanlar. HEADER_ONLY "N" ise istenen içerikle; Updateable
        ''' (yanıtlanacak UBL) başlıkla da gelir.
        ''' </summary>
        Public Function GetDespatch(key As DESPATCH_SEARCH_KEY, HEADER_ONLY As String, CONTENT_TYPE As DESPATCH_CONTENT_TYPE) As DESPATCH()
            Dim liste As New List(Of DESPATCH)
            For Each b In EdmOrtak.Ara("DespatchAdvice", key.DIRECTION, key.START_DATE, key.END_DATE, key.ID, key.VKN, key.TITLE, key.UUID)
                Dim durum = EdmOrtak.Sozcuk(b, Gelen, Giden)
                If key.STATUS <> "" AndAlso key.STATUS <> durum Then Continue For
                Dim icerikli = HEADER_ONLY = "N" OrElse CONTENT_TYPE = DESPATCH_CONTENT_TYPE.Updateable
                liste.Add(New DESPATCH With {.ID = b.No, .UUID = b.Ettn,
                    .HEADER = New DESPATCHHEADER With {.SENDER = b.GondericiVkn, .SUPPLIER = b.GondericiUnvan, .FROM = b.GondericiEtiket,
                        .RECEIVER = b.AliciVkn, .CUSTOMER = b.AliciUnvan, .TO = b.AliciEtiket, .ISSUE_DATE = b.Tarih, .PROFILEID = b.Profil,
                        .DESPATCH_TYPE_CODE = EdmOrtak.Alan(b, "DespatchAdviceTypeCode"),
                        .STATUS = durum, .STATUS_DESCRIPTION = EdmOrtak.Aciklama(b.Durum), .RESPONSE_DESCRIPTION = b.YanitNot},
                    .CONTENT = If(icerikli, New base64Binary With {.Value = EdmOrtak.Icerik(b, CONTENT_TYPE.ToString)}, Nothing)})
            Next
            Return liste.ToArray
        End Function

        ''' <summary>
        ''' İrsaliye yanıtı (alındı bildirimi): "KABUL" her satırı tam, "RED" hiç teslim alınmamış
        ''' bildirir.
        ''' </summary>
        Public Sub SendDespatchResponse(DESPATCH As DESPATCH(), STATUS As String)
            If STATUS <> "KABUL" AndAlso STATUS <> "RED" Then Throw New Exception("Geçersiz yanıt : " & STATUS)
            For Each d In DESPATCH
                Dim b = EdmOrtak.Yanitlanacak(d.UUID, "DespatchAdvice")
                b.Durum = If(STATUS = "KABUL", "Kabul", "Red")
                b.Teslim = b.Satirlar.Select(Function(s) If(STATUS = "KABUL", s.Miktar, 0D)).ToList
                Posta.Kaydet(b)
            Next
        End Sub

        Public Sub MarkDespatch(MARK As MarkDespatchRequestMARKValue, DESPATCH As DESPATCH())
            For Each d In DESPATCH
                Dim b = Posta.Bul(d.UUID)
                If b Is Nothing Then Throw New Exception("İrsaliye bulunamadı : " & d.UUID)
                b.Okundu = (MARK = MarkDespatchRequestMARKValue.READ)
                Posta.Kaydet(b)
            Next
        End Sub

        Public Function GetCounter() As Integer
            Return Posta.Kontor()
        End Function

        ''' <summary>e-İrsaliye'ye kayıtlı kullanıcılar; IDENTIFIER boşsa hepsi.</summary>
        Public Function CheckUser(IDENTIFIER As String) As USER()
            Return EdmOrtak.Kayitlilar(IDENTIFIER, True).Select(Function(k) New USER With {.IDENTIFIER = k.Vkn, .TITLE = k.Unvan, .ALIAS = k.Etiket,
                .TYPE = k.Tip, .REGISTER_TIME = k.KayitTar, .ALIAS_CREATION_TIME = k.EtiketTar}).ToArray
        End Function
    End Class
End Namespace
