' Stand-in for the Uyumsoft e-despatch web service (its service reference SIrsaliyeUyumsoft):
' the client and the answer types the screens and ObredexEntegratorUyumsoft use, over the mailbox store.
Imports Entegrator

Namespace ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft

#Region "Answers"
    Public Class Response
        Public Property Message As String = ""
    End Class
    Public Class FlagResponse
        Inherits Response
        Public Property Value As Boolean
    End Class
    Public Class IDType
        Public Property Value As String
    End Class
    Public Class PartyIdentificationType
        Public Property ID As IDType
    End Class
    Public Class PartyType
        Public Property PartyIdentification As PartyIdentificationType()
    End Class
    Public Class CustomerPartyType
        Public Property Party As PartyType
    End Class
    Public Class DespatchAdviceType
        Public Property ID As IDType
        Public Property DeliveryCustomerParty As CustomerPartyType
    End Class
    Public Class DespatchInfo
        Public Property DespatchAdvice As DespatchAdviceType
    End Class
    Public Class DespatchResponse
        Inherits Response
        Public Property Value As DespatchInfo
    End Class
    Public Class DocumentData
        Public Property Data As Byte()
    End Class
    Public Class DespatchesData
        Public Property Items As DocumentData()
    End Class
    Public Class DespatchesDataResponse
        Inherits Response
        Public Property Value As DespatchesData
    End Class
    Public Class DespatchView
        Public Property Html As String
    End Class
    Public Class DespatchViewResponse
        Inherits Response
        Public Property Value As DespatchView
    End Class
    Public Class DespatchQueryModel
        Public DespatchIds As String()
        Public StartDate, EndDate As Date?
        Public DespatchNumber As String
        Public Status As Integer?
        Public IsArchived As Boolean?
    End Class
    Public Class InboxDespatchQueryModel
        Inherits DespatchQueryModel
    End Class
    Public Class OutboxDespatchQueryModel
        Inherits DespatchQueryModel
    End Class
    Public Class DespatchListItem
        Public DespatchId, DocumentId, TargetTcknVkn, TargetTitle, StatusText, Message As String
        Public ExecutionDate As Date
        Public TaxExclusiveAmount, TaxTotal, PayableAmount As Decimal
    End Class
    Public Class DespatchListResponse
        Inherits Response
        Public Property Value As DespatchListItem()
    End Class
    Public Class ReceiptAdviceResponse
        Inherits Response
        Public Property Value As Decimal()
    End Class
    Public Class UserInfo
        Public Identifier, Title, [Alias], Type As String
        Public FirstCreationTime, AliasCreationTime As Date
        Public IsActive As Boolean
    End Class
    Public Class UserListResponse
        Inherits Response
        Public Property Value As UserInfo()
    End Class
#End Region

    ''' <summary>The e-despatch service client: inbox = Gelen, outbox = Giden.</summary>
    Public Class IntegrationClient

#Region "Belge"
        Public Function GetInboxDespatch(despatchId As String) As DespatchResponse
            Return Irsaliye(despatchId, "Gelen")
        End Function
        Public Function GetOutboxDespatch(despatchId As String) As DespatchResponse
            Return Irsaliye(despatchId, "Giden")
        End Function
        Public Function GetInboxDespatchPdf(despatchId As String) As DespatchesDataResponse
            Return Veri({despatchId}, "Gelen", True)
        End Function
        Public Function GetOutboxDespatchPdf(despatchId As String) As DespatchesDataResponse
            Return Veri({despatchId}, "Giden", True)
        End Function
        Public Function GetInboxDespatchesData(query As InboxDespatchQueryModel) As DespatchesDataResponse
            Return Veri(query.DespatchIds, "Gelen", False)
        End Function
        Public Function GetOutboxDespatchesData(query As OutboxDespatchQueryModel) As DespatchesDataResponse
            Return Veri(query.DespatchIds, "Giden", False)
        End Function
        Public Function GetInboxDespatchView(despatchId As String) As DespatchViewResponse
            Return Gorunum(despatchId, "Gelen")
        End Function
        Public Function GetOutboxDespatchView(despatchId As String) As DespatchViewResponse
            Return Gorunum(despatchId, "Giden")
        End Function

        Private Function Irsaliye(id As String, kutu As String) As DespatchResponse
            Dim b = Kutudan(id, kutu, "DespatchAdvice")
            If b Is Nothing Then Return New DespatchResponse With {.Message = "İrsaliye bulunamadı"}
            Dim taraf As New PartyType With {.PartyIdentification = {New PartyIdentificationType With {.ID = New IDType With {.Value = b.AliciVkn}}}}
            Return New DespatchResponse With {.Value = New DespatchInfo With {.DespatchAdvice = New DespatchAdviceType With {
                .ID = New IDType With {.Value = b.No}, .DeliveryCustomerParty = New CustomerPartyType With {.Party = taraf}}}}
        End Function
        ' PDF, or the stored UBL XML, one item per despatch asked for
        Private Function Veri(idler As String(), kutu As String, pdf As Boolean) As DespatchesDataResponse
            Dim belgeler = idler.Select(Function(id) Kutudan(id, kutu, "DespatchAdvice")).ToList
            If belgeler.Contains(Nothing) Then Return New DespatchesDataResponse With {.Message = "İrsaliye bulunamadı"}
            Return New DespatchesDataResponse With {.Value = New DespatchesData With {
                .Items = belgeler.Select(Function(b) New DocumentData With {.Data = If(pdf, Posta.Pdf(b), b.Xml)}).ToArray}}
        End Function
        Private Function Gorunum(id As String, kutu As String) As DespatchViewResponse
            Dim b = Kutudan(id, kutu, "DespatchAdvice")
            If b Is Nothing Then Return New DespatchViewResponse With {.Message = "İrsaliye bulunamadı"}
            Return New DespatchViewResponse With {.Value = New DespatchView With {.Html = Posta.Html(b)}}
        End Function
#End Region

#Region "Liste"
        Public Function GetInboxDespatchList(query As InboxDespatchQueryModel) As DespatchListResponse
            Return Liste("Gelen", query)
        End Function
        Public Function GetOutboxDespatchList(query As OutboxDespatchQueryModel) As DespatchListResponse
            Return Liste("Giden", query)
        End Function

        Private Function Liste(kutu As String, q As DespatchQueryModel) As DespatchListResponse
            Dim belgeler = Listele(kutu, "DespatchAdvice", q.StartDate, q.EndDate, "", "", q.DespatchNumber, q.Status, q.IsArchived)
            Return New DespatchListResponse With {.Value = belgeler.Select(Function(b) New DespatchListItem With {
                .DespatchId = b.No, .DocumentId = b.Ettn, .ExecutionDate = b.Tarih,
                .TargetTcknVkn = If(kutu = "Giden", b.AliciVkn, b.GondericiVkn), .TargetTitle = If(kutu = "Giden", b.AliciUnvan, b.GondericiUnvan),
                .StatusText = Yazi(Kod(b)), .Message = b.YanitNot,
                .TaxExclusiveAmount = b.MalToplam, .TaxTotal = b.KdvToplam, .PayableAmount = b.GenelToplam}).ToArray}
        End Function
#End Region

#Region "İşlemler"
        ''' <summary>
        ''' Receipt advice for an incoming despatch awaiting it: the received quantity of each line.
        ''' All as sent = accepted, all zero = rejected, else partly accepted.
        ''' </summary>
        Public Function SendReceiptAdvice(despatchId As String, receivedQuantities As Decimal()) As FlagResponse
            Dim b = Posta.Bul(despatchId)
            If b Is Nothing OrElse b.Tur <> "DespatchAdvice" Then Return New FlagResponse With {.Message = "İrsaliye bulunamadı"}
            If b.Yon <> "Gelen" Then Return New FlagResponse With {.Message = "Yalnız gelen irsaliye yanıtlanabilir"}
            If b.Durum <> "Bekliyor" Then Return New FlagResponse With {.Message = "İrsaliye yanıtlanamaz, durumu: " & Yazi(Kod(b))}
            If receivedQuantities.Length <> b.Satirlar.Count Then Return New FlagResponse With {.Message = "Satır sayısı irsaliyeninkiyle aynı olmalı"}
            b.Teslim = receivedQuantities.ToList
            If receivedQuantities.All(Function(m) m = 0) Then
                b.Durum = "Red"
            ElseIf b.Satirlar.Select(Function(s, i) s.Miktar = receivedQuantities(i)).All(Function(x) x) Then
                b.Durum = "Kabul"
            Else
                b.Durum = "KismiKabul"
            End If
            Posta.Kaydet(b)
            Return New FlagResponse With {.Value = True}
        End Function

        ''' <summary>The receipt advice sent for a despatch (received quantity per line).</summary>
        Public Function GetReceiptAdvice(despatchId As String) As ReceiptAdviceResponse
            Dim b = Posta.Bul(despatchId)
            If b Is Nothing OrElse b.Teslim.Count = 0 Then Return New ReceiptAdviceResponse With {.Message = "İrsaliye yanıtı bulunamadı"}
            Return New ReceiptAdviceResponse With {.Value = b.Teslim.ToArray}
        End Function

        ''' <summary>Archives or unarchives a despatch of either box.</summary>
        Public Function SetDespatchArchived(despatchId As String, archived As Boolean) As FlagResponse
            Dim b = Posta.Bul(despatchId)
            If b Is Nothing OrElse b.Tur <> "DespatchAdvice" Then Return New FlagResponse With {.Message = "İrsaliye bulunamadı"}
            b.Arsiv = archived
            Posta.Kaydet(b)
            Return New FlagResponse With {.Value = True}
        End Function

        ''' <summary>Registered e-despatch users, one VKN/TCKN or all when empty.</summary>
        Public Function GetEDespatchUsers(vknTckn As String) As UserListResponse
            Return New UserListResponse With {.Value = UyumsoftOrtak.Kullanicilar(vknTckn, True).Select(Function(k) New UserInfo With {
                .Identifier = k.Vkn, .Title = k.Unvan, .Alias = k.Etiket, .Type = k.Tip, .FirstCreationTime = k.KayitTar, .AliasCreationTime = k.EtiketTar, .IsActive = k.Aktif}).ToArray}
        End Function
#End Region

    End Class
End Namespace
