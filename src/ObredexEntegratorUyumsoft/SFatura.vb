Imports ObredexCommon.Obredex.Data.Eta.Models.ModelFaturaGrup
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model
Imports ObredexEntegratorUyumsoft.SFaturaUyumsoft

''' <summary>
''' The ERP's Uyumsoft e-invoice calls: lists mapped to FATFIS rows, responses, e-Arşiv cancel,
''' archive, the document's lines for the transfer, registered users.
''' </summary>
Public Class SFatura
    ''' <summary>
    ''' Every call on this instance goes through this one client.
    ''' </summary>
    Public kullanici As New IntegrationClient

#Region "Liste"
    ''' <summary>
    ''' Incoming invoices. Dates inclusive (Nothing = open), counterparty VKN, title (contains), number,
    ''' status code 7/8/9 (9999 or Nothing = all); arsiv True lists only archived, False only the others.
    ''' </summary>
    Public Function GelenFaturaList(basTar As Date?, bitTar As Date?, vkn As String, unvan As String, evrakNo As String, durum As Integer?, arsiv As Boolean) As List(Of FATFIS)
        ' The inbox and outbox lists share the same query and mapping and differ only in which
        ' service call they use.
        Return Doldur(kullanici.GetInboxInvoiceList(Sorgu(basTar, bitTar, vkn, unvan, evrakNo, durum, arsiv)))
    End Function

    Public Function GidenFaturaList(basTar As Date?, bitTar As Date?, vkn As String, unvan As String, evrakNo As String, durum As Integer?, arsiv As Boolean) As List(Of FATFIS)
        Return Doldur(kullanici.GetOutboxInvoiceList(Sorgu(basTar, bitTar, vkn, unvan, evrakNo, durum, arsiv)))
    End Function

    Private Function Sorgu(basTar As Date?, bitTar As Date?, vkn As String, unvan As String, evrakNo As String, durum As Integer?, arsiv As Boolean) As InvoiceQueryModel
        ' A durum of 9999 sends Nothing, so there is no status filter. Nothing gives
        ' GetValueOrDefault = 0 and passes through as Nothing, and 8 is sent as 8. IsArchived is
        ' always sent, so every list is either archived only or unarchived only.
        Return New InvoiceQueryModel With {.StartDate = basTar, .EndDate = bitTar, .TargetVknTckn = vkn, .TargetTitle = unvan, .InvoiceNumber = evrakNo,
            .Status = If(durum.GetValueOrDefault = 9999, Nothing, durum), .IsArchived = arsiv}
    End Function

    Private Function Doldur(cevap As InvoiceListResponse) As List(Of FATFIS)
        ' A missing Value means the service failed, and its Message is raised as the exception
        ' text. An empty array gives an empty list instead.
        If cevap.Value Is Nothing Then Throw New Exception(cevap.Message)
        ' The ETTN goes into FATFISACIKLAMA1, which the screens can hand back to the ettn-based
        ' calls below.
        Return cevap.Value.Select(Function(f) New FATFIS With {
            .FATFISACIKLAMA1 = f.DocumentId, .FATFISEVRAKNO1 = f.InvoiceId, .FATFISTAR = f.ExecutionDate,
            .FATFISVERHESNO = f.TargetTcknVkn, .FATFISCARUNVAN = f.TargetTitle,
            .FATFISOZKOD3 = If(f.Type = "EARSIVFATURA", "E-Arşiv", f.Type), .FATFISONAYKOD = f.StatusText, .FATFISONAYNOT = f.Message,
            .FATFISMALTOP = f.TaxExclusiveAmount, .FATFISKDVTUTARI = f.TaxTotal, .FATFISGENTOPLAM = f.PayableAmount, .FATFISDOVKOD = f.DocumentCurrencyCode,
            .FATFISKDVMATRAHI = f.TaxableAmount, .FATFISGENINDTOP = f.AllowanceTotalAmount}).ToList
    End Function
#End Region

#Region "İşlemler"
    Public Function FaturaOnayla(ettn As String) As FlagResponse
        ' The FlagResponse comes back unchecked, so the caller decides whether it succeeded.
        Return kullanici.SendInvoiceResponse(ettn, True, "")
    End Function

    Public Function FaturaReddet(ettn As String, aciklama As String) As FlagResponse
        ' A rejection carries the caller's explanation, while an approval sends "".
        Return kullanici.SendInvoiceResponse(ettn, False, aciklama)
    End Function

    Public Function EArsivIptal(ettn As String) As FlagResponse
        ' The cancel is passed straight to the service. Its outcome is only in the returned
        ' FlagResponse.
        Return kullanici.CancelEArchiveInvoice(ettn)
    End Function

    ''' <summary>Archives (flag True) or unarchives: the inbox for Gelen/Alis, the outbox for Giden.</summary>
    Public Function FaturaArsivle(ettn As String, flag As Boolean, yon As Yon, seri As String, sira As String) As FlagResponse
        ' Only Giden goes to the outbox; Gelen and Alis fall through to the inbox.
        If yon = Yon.Giden Then Return kullanici.SetOutboxInvoiceArchived(ettn, flag)
        Return kullanici.SetInboxInvoiceArchived(ettn, flag)
    End Function

    ''' <summary>An incoming invoice with its supplier, address and lines, for the transfer into the ERP.</summary>
    Public Function FaturaHareketList(ettn As String) As FATFIS
        ' Reads only from the inbox, so an outgoing invoice's ETTN gets nothing here.
        Dim cevap = kullanici.GetInboxInvoiceData(ettn)
        ' Uses the same failure rule as Doldur, raising the service's Message when Value is
        ' missing.
        If cevap.Value Is Nothing Then Throw New Exception(cevap.Message)
        ' The supplier's fields are read from under AccountingSupplierParty/Party.
        Dim k = Kok(cevap.Value.Data)
        Dim taraf = Alt(k, "AccountingSupplierParty", "Party")
        ' The IssueDate text goes through CDate, which throws if the text cannot be turned into a
        ' date.
        Dim fis As New FATFIS With {.FATFISACIKLAMA1 = Yazi(k, "UUID"), .FATFISEVRAKNO1 = Yazi(k, "ID"), .FATFISTAR = CDate(Yazi(k, "IssueDate")),
            .FATFISVERHESNO = Yazi(taraf, "PartyIdentification", "ID"), .FATFISCARUNVAN = Yazi(taraf, "PartyName", "Name"), .FATFISADRES1 = Adres(taraf),
            .FATFISDOVKOD = Yazi(k, "DocumentCurrencyCode"), .FATFISOZKOD3 = Yazi(k, "ProfileID"),
            .FATFISMALTOP = Sayi(k, "LegalMonetaryTotal", "LineExtensionAmount"), .FATFISKDVTUTARI = Sayi(k, "TaxTotal", "TaxAmount"),
            .FATFISGENTOPLAM = Sayi(k, "LegalMonetaryTotal", "PayableAmount")}
        ' Lines are read from the InvoiceLine entries with their InvoicedQuantity. FATHARFISREFNO
        ' stays 0 until FisKayit.Yaz fills it.
        fis.FATHAREKET = Satirlar(k, "InvoiceLine", "InvoicedQuantity").Select(Function(s) New FATHAR With {
            .FATHARSTKKOD = s.Kod, .FATHARSTKCINS = s.Ad, .FATHARMIKTAR = s.Miktar, .FATHARBIRIM = s.Birim,
            .FATHARFIYAT = s.Fiyat, .FATHARKDVORAN = s.KdvOran, .FATHARTUTAR = s.Tutar}).ToList
        ' FATFISREFNO and FATFTKOD are still unset here, so the caller must supply them before a
        ' transfer.
        Return fis
    End Function
#End Region

#Region "Kullanıcılar"
    Public Function GetKul(vkn As String) As List(Of KULLANICI)
        ' Asks the service for the users of a single VKN.
        Return Kullanicilar(vkn)
    End Function

    Public Function GetKulList() As List(Of KULLANICI)
        ' An empty VKN is passed to the user query.
        Return Kullanicilar("")
    End Function

    ''' <summary>
    ''' For an alias containing "defaultpk", each "defaultpk" becomes "defaultgb". An alias without
    ''' it is copied unchanged into both alias fields.
    ''' </summary>
    Private Function Kullanicilar(vkn As String) As List(Of KULLANICI)
        ' The sender alias (GB) is the receiver alias (PK) with its "pk" part changed.
        Return kullanici.GetEInvoiceUsers(vkn).Value.Select(Function(k) New KULLANICI With {
            .KULVKN = k.Identifier, .KULUNVAN = k.Title, .KULTIPI = k.Type, .KULFLAG = k.IsActive, .KULALICIURN = k.Alias,
            .KULGONDERICIURN = k.Alias.Replace("defaultpk", "defaultgb"), .KULILKKAYITTAR = k.FirstCreationTime, .KULSISTEMKAYITTAR = k.AliasCreationTime}).ToList
    End Function
#End Region
End Class
