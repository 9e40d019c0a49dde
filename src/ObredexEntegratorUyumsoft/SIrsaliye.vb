Imports ObredexCommon.Obredex.Data.Eta.Models.ModelIrsaliyeGrup
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model
Imports ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft

''' <summary>
''' The ERP's Uyumsoft e-despatch calls: lists mapped to IRSFIS rows, archive, the document's lines,
''' the receipt advice (response with received quantities), registered users.
''' </summary>
Public Class SIrsaliye
    Public kullanici As New IntegrationClient

#Region "Liste"
    ''' <summary>
    ''' Incoming despatches. Dates inclusive (Nothing = open), status code 1000/1010/1100 (9999 or Nothing = all),
    ''' arsiv True lists only archived, False only the others; number contains.
    ''' </summary>
    Public Function GelenIrsaliyeList(basTar As Date?, bitTar As Date?, durum As Integer?, arsiv As Boolean, evrakNo As String) As List(Of IRSFIS)
        Return Doldur(kullanici.GetInboxDespatchList(New InboxDespatchQueryModel With {.StartDate = basTar, .EndDate = bitTar,
            .Status = If(durum.GetValueOrDefault = 9999, Nothing, durum), .IsArchived = arsiv, .DespatchNumber = evrakNo}))
    End Function

    Public Function GidenIrsaliyeList(basTar As Date?, bitTar As Date?, durum As Integer?, arsiv As Boolean, evrakNo As String) As List(Of IRSFIS)
        Return Doldur(kullanici.GetOutboxDespatchList(New OutboxDespatchQueryModel With {.StartDate = basTar, .EndDate = bitTar,
            .Status = If(durum.GetValueOrDefault = 9999, Nothing, durum), .IsArchived = arsiv, .DespatchNumber = evrakNo}))
    End Function

    Private Function Doldur(cevap As DespatchListResponse) As List(Of IRSFIS)
        If cevap.Value Is Nothing Then Throw New Exception(cevap.Message)
        Return cevap.Value.Select(Function(i) New IRSFIS With {
            .IRSFISACIKLAMA1 = i.DocumentId, .IRSFISEVRAKNO1 = i.DespatchId, .IRSFISTAR = i.ExecutionDate,
            .IRSFISVERHESNO = i.TargetTcknVkn, .IRSFISCARUNVAN = i.TargetTitle, .IRSFISONAYKOD = i.StatusText, .IRSFISONAYNOT = i.Message,
            .IRSFISMALTOP = i.TaxExclusiveAmount, .IRSFISKDVTUTARI = i.TaxTotal, .IRSFISGENTOPLAM = i.PayableAmount}).ToList
    End Function
#End Region

#Region "İşlemler"
    Public Function IrsaliyeArsivle(ettn As String, flag As Boolean) As FlagResponse
        Return kullanici.SetDespatchArchived(ettn, flag)
    End Function

    ''' <summary>A despatch (inbox first, then outbox) with its supplier, address and lines.</summary>
    Public Function IrsaliyeHareketList(ettn As String) As IRSFIS
        Dim cevap = kullanici.GetInboxDespatchesData(New InboxDespatchQueryModel With {.DespatchIds = {ettn}})
        If cevap.Value Is Nothing Then cevap = kullanici.GetOutboxDespatchesData(New OutboxDespatchQueryModel With {.DespatchIds = {ettn}})
        If cevap.Value Is Nothing Then Throw New Exception(cevap.Message)
        Dim k = Kok(cevap.Value.Items(0).Data)
        Dim taraf = Alt(k, "DespatchSupplierParty", "Party")
        Dim fis As New IRSFIS With {.IRSFISACIKLAMA1 = Yazi(k, "UUID"), .IRSFISEVRAKNO1 = Yazi(k, "ID"), .IRSFISTAR = CDate(Yazi(k, "IssueDate")),
            .IRSFISVERHESNO = Yazi(taraf, "PartyIdentification", "ID"), .IRSFISCARUNVAN = Yazi(taraf, "PartyName", "Name"), .IRSFISADRES1 = Adres(taraf)}
        fis.IRSHAREKET = Satirlar(k, "DespatchLine", "DeliveredQuantity").Select(Function(s) New IRSHAR With {
            .IRSHARSTKKOD = s.Kod, .IRSHARSTKCINS = s.Ad, .IRSHARMIKTAR = s.Miktar, .IRSHARBIRIM = s.Birim,
            .IRSHARFIYAT = s.Fiyat, .IRSHARKDVORAN = s.KdvOran, .IRSHARTUTAR = s.Tutar}).ToList
        fis.IRSFISMALTOP = fis.IRSHAREKET.Sum(Function(h) h.IRSHARTUTAR)
        fis.IRSFISKDVTUTARI = fis.IRSHAREKET.Sum(Function(h) Math.Round(h.IRSHARTUTAR * h.IRSHARKDVORAN / 100, 2))
        fis.IRSFISGENTOPLAM = fis.IRSFISMALTOP + fis.IRSFISKDVTUTARI
        Return fis
    End Function

    ''' <summary>Sends the receipt advice: received quantity of each line, in line order.</summary>
    Public Function IrsaliyeYanitla(ettn As String, miktarlar As Decimal()) As FlagResponse
        Return kullanici.SendReceiptAdvice(ettn, miktarlar)
    End Function

    ''' <summary>The receipt advice that was sent (Value Nothing with a Message when none).</summary>
    Public Function IrsaliyeYanit(ettn As String) As ReceiptAdviceResponse
        Return kullanici.GetReceiptAdvice(ettn)
    End Function
#End Region

#Region "Kullanıcılar"
    Public Function GetKul(vkn As String) As List(Of KULLANICI)
        Return Kullanicilar(vkn)
    End Function

    Public Function GetKulList() As List(Of KULLANICI)
        Return Kullanicilar("")
    End Function

    Private Function Kullanicilar(vkn As String) As List(Of KULLANICI)
        ' The sender alias (GB) is the receiver alias (PK) with its "pk" part changed.
        Return kullanici.GetEDespatchUsers(vkn).Value.Select(Function(k) New KULLANICI With {
            .KULVKN = k.Identifier, .KULUNVAN = k.Title, .KULTIPI = k.Type, .KULFLAG = k.IsActive, .KULALICIURN = k.Alias,
            .KULGONDERICIURN = k.Alias.Replace("defaultpk", "defaultgb"), .KULILKKAYITTAR = k.FirstCreationTime, .KULSISTEMKAYITTAR = k.AliasCreationTime}).ToList
    End Function
#End Region
End Class
