' Stand-in for the Uyumsoft e-invoice web service (its service reference SFaturaUyumsoft):
' the client and the answer types the screens and ObredexEntegratorUyumsoft use, over the mailbox store.
Imports Entegrator

Namespace ObredexEntegratorUyumsoft.SFaturaUyumsoft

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
    Public Class InvoiceType
        Public Property ID As IDType
    End Class
    Public Class InvoiceInfo
        Public Property Invoice As InvoiceType
    End Class
    Public Class InvoiceResponse
        Inherits Response
        Public Property Value As InvoiceInfo
    End Class
    Public Class DocumentData
        Public Property Data As Byte()
    End Class
    Public Class InvoiceDataResponse
        Inherits Response
        Public Property Value As DocumentData
    End Class
    Public Class DocumentView
        Public Property Html As String
    End Class
    Public Class InvoiceViewResponse
        Inherits Response
        Public Property Value As DocumentView
    End Class
    Public Class InvoiceQueryModel
        Public StartDate, EndDate As Date?
        Public TargetVknTckn, TargetTitle, InvoiceNumber As String
        Public Property Status As Integer?
        Public Property IsArchived As Boolean?
    End Class
    Public Class InvoiceListItem
        Public InvoiceId, DocumentId, TargetTcknVkn, TargetTitle, Type, StatusText, Message, DocumentCurrencyCode As String
        Public Property ExecutionDate As Date
        Public TaxExclusiveAmount, TaxTotal, PayableAmount, TaxableAmount, AllowanceTotalAmount As Decimal
    End Class
    Public Class InvoiceListResponse
        Inherits Response
        Public Property Value As InvoiceListItem()
    End Class
    Public Class UserInfo
        Public Identifier, Title, [Alias], Type As String
        Public FirstCreationTime, AliasCreationTime As Date
        Public Property IsActive As Boolean
    End Class
    Public Class UserListResponse
        Inherits Response
        Public Property Value As UserInfo()
    End Class
#End Region

    ''' <summary>The e-invoice service client: inbox = Gelen, outbox = Giden.</summary>
    Public Class IntegrationClient

#Region "Belge"
        Public Function GetInboxInvoice(invoiceId As String) As InvoiceResponse
            Return Fatura(invoiceId, "Gelen")
        End Function
        Public Function GetOutboxInvoice(invoiceId As String) As InvoiceResponse
            Return Fatura(invoiceId, "Giden")
        End Function
        Public Function GetInboxInvoicePdf(invoiceId As String) As InvoiceDataResponse
            Return Veri(invoiceId, "Gelen", True)
        End Function
        Public Function GetOutboxInvoicePdf(invoiceId As String) As InvoiceDataResponse
            Return Veri(invoiceId, "Giden", True)
        End Function
        Public Function GetInboxInvoiceData(invoiceId As String) As InvoiceDataResponse
            Return Veri(invoiceId, "Gelen", False)
        End Function
        Public Function GetOutboxInvoiceData(invoiceId As String) As InvoiceDataResponse
            Return Veri(invoiceId, "Giden", False)
        End Function
        Public Function GetInboxInvoiceView(invoiceId As String) As InvoiceViewResponse
            Return Gorunum(invoiceId, "Gelen")
        End Function
        Public Function GetOutboxInvoiceView(invoiceId As String) As InvoiceViewResponse
            Return Gorunum(invoiceId, "Giden")
        End Function

        Private Function Fatura(id As String, kutu As String) As InvoiceResponse
            Dim b = Kutudan(id, kutu, "Invoice")
            If b Is Nothing Then Return New InvoiceResponse With {.Message = "Fatura bulunamadı"}
            Return New InvoiceResponse With {.Value = New InvoiceInfo With {.Invoice = New InvoiceType With {.ID = New IDType With {.Value = b.No}}}}
        End Function
        ' PDF, or the stored UBL XML
        Private Function Veri(id As String, kutu As String, pdf As Boolean) As InvoiceDataResponse
            Dim b = Kutudan(id, kutu, "Invoice")
            If b Is Nothing Then Return New InvoiceDataResponse With {.Message = "Fatura bulunamadı"}
            Return New InvoiceDataResponse With {.Value = New DocumentData With {.Data = If(pdf, Posta.Pdf(b), b.Xml)}}
        End Function
        Private Function Gorunum(id As String, kutu As String) As InvoiceViewResponse
            Dim b = Kutudan(id, kutu, "Invoice")
            If b Is Nothing Then Return New InvoiceViewResponse With {.Message = "Fatura bulunamadı"}
            Return New InvoiceViewResponse With {.Value = New DocumentView With {.Html = Posta.Html(b)}}
        End Function
#End Region

#Region "Liste"
        Public Function GetInboxInvoiceList(query As InvoiceQueryModel) As InvoiceListResponse
            Return Liste("Gelen", query)
        End Function
        Public Function GetOutboxInvoiceList(query As InvoiceQueryModel) As InvoiceListResponse
            Return Liste("Giden", query)
        End Function

        Private Function Liste(kutu As String, q As InvoiceQueryModel) As InvoiceListResponse
            Dim belgeler = Listele(kutu, "Invoice", q.StartDate, q.EndDate, q.TargetVknTckn, q.TargetTitle, q.InvoiceNumber, q.Status, q.IsArchived)
            Return New InvoiceListResponse With {.Value = belgeler.Select(Function(b) New InvoiceListItem With {
                .InvoiceId = b.No, .DocumentId = b.Ettn, .ExecutionDate = b.Tarih, .Type = b.Profil,
                .TargetTcknVkn = If(kutu = "Giden", b.AliciVkn, b.GondericiVkn), .TargetTitle = If(kutu = "Giden", b.AliciUnvan, b.GondericiUnvan),
                .StatusText = Yazi(Kod(b)), .Message = b.YanitNot,
                .TaxExclusiveAmount = b.MalToplam, .TaxTotal = b.KdvToplam, .PayableAmount = b.GenelToplam, .DocumentCurrencyCode = b.ParaBirimi,
                .TaxableAmount = b.KdvMatrah, .AllowanceTotalAmount = b.IndirimToplam}).ToArray}
        End Function
#End Region

#Region "İşlemler"
        ''' <summary>Accepts or rejects an incoming commercial invoice that awaits its response.</summary>
        Public Function SendInvoiceResponse(invoiceId As String, accepted As Boolean, reason As String) As FlagResponse
            Dim b = Kutudan(invoiceId, "Gelen", "Invoice")
            If b Is Nothing Then Return New FlagResponse With {.Message = "Fatura bulunamadı"}
            If b.Durum <> "Bekliyor" Then Return New FlagResponse With {.Message = "Fatura yanıtlanamaz, durumu: " & Yazi(Kod(b))}
            b.Durum = If(accepted, "Kabul", "Red")
            b.YanitNot = If(reason, "")
            Posta.Kaydet(b)
            Return New FlagResponse With {.Value = True}
        End Function

        Public Function CancelEArchiveInvoice(invoiceId As String) As FlagResponse
            Dim b = Kutudan(invoiceId, "Giden", "Invoice")
            If b Is Nothing OrElse b.Profil <> "EARSIVFATURA" Then Return New FlagResponse With {.Message = "e-Arşiv fatura bulunamadı"}
            If b.Durum = "Iptal" Then Return New FlagResponse With {.Message = "Fatura zaten iptal edilmiş"}
            b.Durum = "Iptal"
            Posta.Kaydet(b)
            Return New FlagResponse With {.Value = True}
        End Function

        Public Function SetInboxInvoiceArchived(invoiceId As String, archived As Boolean) As FlagResponse
            Return Arsivle(Kutudan(invoiceId, "Gelen", "Invoice"), archived)
        End Function
        Public Function SetOutboxInvoiceArchived(invoiceId As String, archived As Boolean) As FlagResponse
            Return Arsivle(Kutudan(invoiceId, "Giden", "Invoice"), archived)
        End Function

        Private Function Arsivle(b As Belge, arsiv As Boolean) As FlagResponse
            If b Is Nothing Then Return New FlagResponse With {.Message = "Fatura bulunamadı"}
            b.Arsiv = arsiv
            Posta.Kaydet(b)
            Return New FlagResponse With {.Value = True}
        End Function

        ''' <summary>Registered e-invoice users, one VKN/TCKN or all when empty.</summary>
        Public Function GetEInvoiceUsers(vknTckn As String) As UserListResponse
            Return New UserListResponse With {.Value = UyumsoftOrtak.Kullanicilar(vknTckn, False).Select(Function(k) New UserInfo With {
                .Identifier = k.Vkn, .Title = k.Unvan, .Alias = k.Etiket, .Type = k.Tip, .FirstCreationTime = k.KayitTar, .AliasCreationTime = k.EtiketTar, .IsActive = k.Aktif}).ToArray}
        End Function
#End Region

    End Class
End Namespace
