Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model.EFatura
Imports ObredexEntegratorEDM.SFaturaEDM

''' <summary>
''' EDM e-Fatura işlemleri: liste ve belge getirme, kabul / red yanıtı, okundu işareti, kalan
''' kontör, kayıtlı kullanıcılar. Servisin hatası çağırana fırlatılır (ekran Msg.Hata ile gösterir).
''' </summary>
Public Class SFatura
    ''' <summary>
    ''' Every call on this instance goes through this one client.
    ''' </summary>
    Private Servis As New EFaturaEDMPortClient

#Region " Fatura Listesi "
    ''' <summary>
    ''' Süzgece uyan faturalar (Nothing / "" açık süzgeç); Ettn verilirse yalnız o fatura.
    ''' SadeceBaslik "N" ise XMLSTR istenen içeriği (PDF, HTML, XML) taşır.
    ''' </summary>
    Public Function DoldurFaturaModel(BasTar As Date?, BitTar As Date?, _Yon As Yon, EvrakNo As String, Vkn As String, Unvan As String,
                                      Ettn As String, SadeceBaslik As String, IcerikTipi As INVOICE_CONTENT_TYPE, DurumKodu As String) As List(Of EFATFIS)
        ' Holds one EFATFIS per INVOICE the service returns, in the service's order.
        Dim Liste As New List(Of EFATFIS)
        For Each f In Bul(BasTar, BitTar, _Yon, EvrakNo, Vkn, Unvan, Ettn, SadeceBaslik, IcerikTipi, DurumKodu)
            Dim h = f.HEADER
            ' "OUT" becomes "Giden"; any other DIRECTION, including Nothing, becomes "Gelen".
            ' XMLSTR takes CONTENT's bytes whenever CONTENT is present, whatever SadeceBaslik is.
            Liste.Add(New EFATFIS With {.FATFISETTN = f.UUID, .FATFISEVRNO = f.ID, .FATFISTAR = h.ISSUE_DATE,
                .FATFISGONDERICI = h.SENDER, .FATFISGONDERICIUNVAN = h.SUPPLIER, .FATFISGONDERICIETIKET = h.FROM,
                .FATFISALICI = h.RECEIVER, .FATFISALICIUNVAN = h.CUSTOMER, .FATFISALICIETIKET = h.TO,
                .FATFISSENARYO = h.PROFILEID, .FATFISFATTIP = h.INVOICE_TYPE_CODE, .FATFISENTDURUM = h.STATUS, .FATFISENTDURUMACIK = h.STATUS_DESCRIPTION,
                .FATFISUYGYANITACIK = h.RESPONSE_DESCRIPTION, .FATFISTIP = If(h.DIRECTION = "OUT", "Giden", "Gelen"), .FATFISOKUNDUFLAG = h.IS_READ,
                .XML = f.CONTENT, .XMLSTR = If(f.CONTENT Is Nothing, Nothing, f.CONTENT.Value)})
        Next
        Return Liste
    End Function

    ''' <summary>
    ''' Builds the search key for the list, the response and the read mark.
    ''' </summary>
    Private Function Bul(BasTar As Date?, BitTar As Date?, _Yon As Yon, EvrakNo As String, Vkn As String, Unvan As String,
                         Ettn As String, SadeceBaslik As String, IcerikTipi As INVOICE_CONTENT_TYPE, DurumKodu As String) As INVOICE()
        ' Giden sends "OUT", while Gelen and Alis both send "IN". A DurumKodu of Nothing becomes
        ' "", and the status filter still applies when Ettn is given.
        Dim Anahtar As New INVOICE_SEARCH_KEY With {.START_DATE = BasTar, .END_DATE = BitTar, .DIRECTION = If(_Yon = Yon.Giden, "OUT", "IN"),
            .ID = EvrakNo, .VKN = Vkn, .TITLE = Unvan, .UUID = Ettn, .STATUS = If(DurumKodu, "")}
        ' SadeceBaslik and IcerikTipi pass through unchanged and decide how much content the
        ' service returns.
        Return Servis.GetInvoice(Anahtar, SadeceBaslik, IcerikTipi)
    End Function
#End Region

#Region " Yanıt ve Okundu "
    ''' <summary>Faturaya "KABUL" ya da "RED" yanıtı, açıklamasıyla.</summary>
    Public Sub YanitlaFatura(BasTar As Date?, BitTar As Date?, _Yon As Yon, EvrakNo As String, Durum As String, Aciklama As String(),
                             Ettn As String, SadeceBaslik As String, IcerikTipi As INVOICE_CONTENT_TYPE)
        ' The search leaves out the VKN, title and status filters, so only the dates, direction,
        ' number and ETTN narrow it. Every match then gets the same answer.
        Dim Faturalar = Bul(BasTar, BitTar, _Yon, EvrakNo, "", "", Ettn, SadeceBaslik, IcerikTipi, "")
        ' An empty result becomes an exception that names the document number. Screens show that
        ' exception as an error message.
        If Faturalar.Length = 0 Then Throw New Exception("Fatura Bulunamadı : " & EvrakNo)
        ' The explanation parts are joined with spaces, so {"a", "b"} is sent as "a b", and
        ' Aciklama = Nothing is sent as "".
        Servis.SendInvoiceResponseWithServerSign(Faturalar, Durum, String.Join(" ", If(Aciklama, {})))
    End Sub

    ''' <summary>Faturayı okundu (READ) ya da okunmadı (UNREAD) işaretler.</summary>
    Public Sub OkunduFATURA(BasTar As Date?, BitTar As Date?, _Yon As Yon, EvrakNo As String, Vkn As String, Unvan As String,
                            Isaret As MarkInvoiceRequestMARKValue, Ettn As String, SadeceBaslik As String, IcerikTipi As INVOICE_CONTENT_TYPE)
        ' Here the VKN and title filters do apply, unlike in YanitlaFatura, so each invoice that
        ' matches gets marked.
        Dim Faturalar = Bul(BasTar, BitTar, _Yon, EvrakNo, Vkn, Unvan, Ettn, SadeceBaslik, IcerikTipi, "")
        If Faturalar.Length = 0 Then Throw New Exception("Fatura Bulunamadı : " & EvrakNo)
        ' The whole found array goes in one call, so a loose filter marks many invoices at once.
        Servis.MarkInvoice(Isaret, Faturalar)
    End Sub
#End Region

#Region " Kontör ve Kullanıcılar "
    Public Function KalanKontor() As Integer
        ' The remaining credit count comes straight from the service, with no caching.
        Return Servis.GetCounter()
    End Function

    ''' <summary>e-Fatura kayıtlı kullanıcıları; Vkn boşsa hepsi, Unvan verilirse içerenler.</summary>
    Public Function DoldurKulListFatura(Vkn As String, Unvan As String) As List(Of KULLANICI)
        ' Uppercasing under tr-TR maps "i" to "İ", so a search for "istanbul" matches a stored
        ' "İSTANBUL", which the invariant culture would miss.
        Dim tr = Globalization.CultureInfo.GetCultureInfo("tr-TR")
        ' The service filters by VKN, then the title is checked here as a case-insensitive
        ' substring match. An empty or Nothing Unvan keeps every user.
        Return Servis.CheckUser(Vkn).Where(Function(k) String.IsNullOrEmpty(Unvan) OrElse k.TITLE.ToUpper(tr).Contains(Unvan.ToUpper(tr))).
            Select(Function(k) New KULLANICI With {.KULVKN = k.IDENTIFIER, .KULUNVAN = k.TITLE, .KULURN = k.ALIAS, .KULTIPI = k.TYPE,
                .KULEIRSKAYITTAR = k.REGISTER_TIME, .KULETIKETOLUSTURMATAR = k.ALIAS_CREATION_TIME}).ToList
    End Function
#End Region
End Class
