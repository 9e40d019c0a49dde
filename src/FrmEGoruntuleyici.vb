' Loads one e-invoice or e-despatch document as a PDF, shows it in an embedded preview, and lets
' the user save it as PDF, HTML or XML. The constructor stores the document kind, the integrator,
' the document UUID and the direction in fields. It then fetches the PDF bytes through the
' matching service object, writes them to a temp file and passes that path to the preview control.
' One click handler serves four toolbar buttons. The "save all" button writes the three formats
' under one chosen base name. The other three fetch a single format, save it and offer to open it.
' The handler relies on the fields the constructor set: BelgeTipi, EntegratorTipi, UUID, Yon,
' PdfBytes and, in the Edm case, the first entry of the model lists.
Imports System.IO
Imports System.Text
Imports DevExpress.XtraEditors

Public Class FrmEGoruntuleyici
    Inherits XtraForm

    ''' <summary>
    ''' PDF content fetched once by the constructor. The Edm PDF saves and every "save all" PDF
    ''' write use this cached array instead of calling the service again. It stays Nothing when the
    ''' constructor found no PDF.
    ''' </summary>
    Dim PdfBytes As Byte()
    ''' <summary>
    ''' Document key passed to every service call in this form. It is set only in the constructor,
    ''' so every later fetch refers to the same document.
    ''' </summary>
    Private UUID As String
    Private IrsNo As String
    ''' <summary>
    ''' Results of the Edm despatch calls. The constructor fills it with the PDF result. The save
    ''' handler replaces it with the HTML or XML result, then reads element 0's IRSFISEVRAKNO1 as
    ''' the suggested file name, so it expects at least one entry.
    ''' </summary>
    Private MDLIrsaliye As New List(Of ObredexEntegratorCommon.Obredex.Ent.Data.Model.EIrsaliye.EIRSFIS)
    ''' <summary>
    ''' Invoice counterpart of MDLIrsaliye. It follows the same fill-and-replace pattern, and
    ''' element 0's FATFISEVRNO serves as the suggested file name.
    ''' </summary>
    Private MDLFatura As New List(Of ObredexEntegratorCommon.Obredex.Ent.Data.Model.EFatura.EFATFIS)
    ''' <summary>
    ''' Edm service object for despatches. Each DoldurIrsaliyeModel call on it returns a fresh list
    ''' for the content type requested.
    ''' </summary>
    Dim fIrsaliye As New ObredexEntegratorEDM.SIrsaliye
    Dim fFatura As New ObredexEntegratorEDM.SFatura
    ''' <summary>
    ''' Message helper used for the "not found" warnings, the success notice, the open-file question
    ''' and the error shown when closing fails.
    ''' </summary>
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Direction of the document. Gelen routes every Uyumsoft call to the inbox methods and Giden
    ''' to the outbox methods. For any other value, neither branch runs and nothing is fetched.
    ''' </summary>
    Private Yon As New ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon
    ''' <summary>
    ''' Document kind. Both the constructor and the save handler branch on it first, or second after
    ''' the integrator.
    ''' </summary>
    Enum BelgeType
        EFatura
        EIrsaliye
    End Enum
    ''' <summary>
    ''' Selects which service family supplies the content. The Edm case uses the
    ''' DoldurIrsaliyeModel/DoldurFaturaModel list calls, and the Uyumsoft case uses the per-format
    ''' inbox/outbox calls.
    ''' </summary>
    Enum EntegratorType
        Edm
        Dogan
        Uyumsoft
    End Enum
    ''' <summary>
    ''' New on an enum gives its first member, so these two hold EFatura and Edm until the
    ''' constructor assigns the real values.
    ''' </summary>
    Private BelgeTipi As New BelgeType
    Private EntegratorTipi As New EntegratorType
    ''' <summary>
    ''' Uyumsoft service objects. Each call goes through their kullanici member, which exposes
    ''' separate inbox and outbox methods for the document, its PDF, its HTML view and its data.
    ''' </summary>
    Private fFaturaUyumsoft As New ObredexEntegratorUyumsoft.SFatura
    Private fIrsaliyeUyumsoft As New ObredexEntegratorUyumsoft.SIrsaliye
    ''' <summary>
    ''' The four parameters are stored before any fetch so the save handler can repeat service calls
    ''' for the same document and direction. Only the EIrsaliye and EFatura kinds combined with the
    ''' Edm or Uyumsoft integrators reach a fetch.
    ''' </summary>
    Public Sub New(ByVal _entType As EntegratorType, _BelgeType As BelgeType, _UUID As String, ByVal _Yon As ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon)

        InitializeComponent()
        BelgeTipi = _BelgeType
        EntegratorTipi = _entType
        UUID = _UUID
        Yon = _Yon
        Try
            Select Case _BelgeType
                Case BelgeType.EIrsaliye
                    Select Case _entType
                        Case EntegratorType.Edm
                            ' Apart from the direction and UUID, only the "N" flag and the PDF
                            ' content type are filled in. The bytes come back in element 0's
                            ' XMLSTR field even though the requested type is PDF.
                            MDLIrsaliye = fIrsaliye.DoldurIrsaliyeModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SIrsaliyeEDM.DESPATCH_CONTENT_TYPE.PDF, "")
                            ' An empty list leaves PdfBytes as Nothing and the preview blank.
                            ' Later Edm PDF saves then have no cached bytes to write.
                            If MDLIrsaliye.Count > 0 Then
                                PdfBytes = MDLIrsaliye(0).XMLSTR
                                ' The temp file is named after the document number, so opening the
                                ' same document twice rewrites the same file.
                                Dim _dosyaAdi As String = System.IO.Path.GetTempPath() + "\" + MDLIrsaliye(0).IRSFISEVRAKNO1.ToString() + ".pdf"
                                System.IO.File.WriteAllBytes(_dosyaAdi, PdfBytes)
                                ' MyShow takes a file path rather than bytes, which is why the PDF
                                ' is written to disk first.
                                UserObredexPreview1.MyShow(_dosyaAdi)
                            End If
                        Case EntegratorType.Uyumsoft
                            Dim MDLIrsaliyeUyumsoft As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchResponse = Nothing

                            ' The document itself is fetched alongside its PDF because its
                            ' DespatchAdvice.ID names the temp file below.
                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                MDLIrsaliyeUyumsoft = fIrsaliyeUyumsoft.kullanici.GetInboxDespatch(UUID)

                                ' The PDF is taken from the first element of the response's Items
                                ' list.
                                Dim DocumentList As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchesDataResponse = fIrsaliyeUyumsoft.kullanici.GetInboxDespatchPdf(UUID)
                                ' When Value is Nothing, a message is shown and PdfBytes stays
                                ' Nothing, which skips the temp-file write and the preview below.
                                If DocumentList.Value IsNot Nothing Then
                                    PdfBytes = DocumentList.Value.Items(0).Data
                                Else
                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                End If

                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                ' Same steps as the inbox branch, using the outbox methods for
                                ' documents sent from this side.
                                MDLIrsaliyeUyumsoft = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatch(UUID)

                                Dim DocumentList As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchesDataResponse = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatchPdf(UUID)
                                If DocumentList.Value IsNot Nothing Then
                                    PdfBytes = DocumentList.Value.Items(0).Data
                                Else
                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                End If

                            End If
                            ' The temp file is named after the document's own ID. A second
                            ' document with the same ID overwrites it, since WriteAllBytes
                            ' replaces an existing file. With no PDF nothing is written or shown.
                            If PdfBytes IsNot Nothing Then
                                Dim _dosyaAdi As String = System.IO.Path.GetTempPath() + MDLIrsaliyeUyumsoft.Value.DespatchAdvice.ID.Value.ToString() + ".pdf"
                                System.IO.File.WriteAllBytes(_dosyaAdi, PdfBytes)
                                UserObredexPreview1.MyShow(_dosyaAdi)
                            End If
                    End Select

                Case BelgeType.EFatura
                    Select Case _entType
                        Case EntegratorType.Edm
                            ' Invoice version of the Edm fetch. It passes the same arguments with
                            ' the invoice PDF content type and reads the bytes from element 0's
                            ' XMLSTR.
                            MDLFatura = fFatura.DoldurFaturaModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SFaturaEDM.INVOICE_CONTENT_TYPE.PDF, "")
                            If MDLFatura.Count > 0 Then
                                PdfBytes = MDLFatura(0).XMLSTR
                                ' The temp file is named after the invoice number FATFISEVRNO.
                                Dim _dosyaAdi As String = System.IO.Path.GetTempPath() + "\" + MDLFatura(0).FATFISEVRNO.ToString() + ".pdf"
                                System.IO.File.WriteAllBytes(_dosyaAdi, PdfBytes)
                                UserObredexPreview1.MyShow(_dosyaAdi)
                            End If
                        Case EntegratorType.Uyumsoft
                            Dim MDLFaturaUyumsoft As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceResponse = Nothing
                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                ' The invoice is fetched for its Invoice.ID, which names the temp
                                ' file below.
                                MDLFaturaUyumsoft = fFaturaUyumsoft.kullanici.GetInboxInvoice(UUID)

                                Dim DocumentList As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceDataResponse = fFaturaUyumsoft.kullanici.GetInboxInvoicePdf(UUID)
                                ' Invoice responses carry a single Data array, while despatch
                                ' responses carry a list of Items. A response with no Value has
                                ' no Data either.
                                If DocumentList.Value IsNot Nothing AndAlso DocumentList.Value.Data IsNot Nothing Then
                                    PdfBytes = DocumentList.Value.Data
                                Else
                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                End If
                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                ' Outbox counterpart of the inbox invoice fetch.
                                MDLFaturaUyumsoft = fFaturaUyumsoft.kullanici.GetOutboxInvoice(UUID)

                                Dim DocumentList As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceDataResponse = fFaturaUyumsoft.kullanici.GetOutboxInvoicePdf(UUID)
                                If DocumentList.Value IsNot Nothing AndAlso DocumentList.Value.Data IsNot Nothing Then
                                    PdfBytes = DocumentList.Value.Data
                                Else
                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                End If

                            End If
                            ' As with despatches, the temp file is named after the document's own
                            ' ID and is written and previewed only when a PDF arrived.
                            If PdfBytes IsNot Nothing Then
                                Dim _dosyaAdi As String = System.IO.Path.GetTempPath() + MDLFaturaUyumsoft.Value.Invoice.ID.Value.ToString() + ".pdf"
                                System.IO.File.WriteAllBytes(_dosyaAdi, PdfBytes)
                                UserObredexPreview1.MyShow(_dosyaAdi)
                            End If
                    End Select
            End Select
        Catch ex As Exception
            ' Any failure from a service call or file write leaves the constructor, so the caller
            ' receives no form.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the PDF, HTML, XML and save-all buttons. It tells them apart by comparing
    ''' e.Item.Name with each button's Name, so those names must differ. Each path chooses the
    ''' content, prepares the dialog and writes the bytes with File.WriteAllBytes.
    ''' </summary>
    Private Sub btnPdfKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPdfKaydet.ItemClick, btnHtmlKaydet.ItemClick, btnXmlKaydet.ItemClick, btnTumunuKaydet.ItemClick
        Try
            ' One dialog per click. In "save all" its FileName is used as a base name, and in the
            ' single-format paths it is the full destination.
            Dim saveFileDialog As New SaveFileDialog()
            Dim MDLIrsaliyeUyumsoft As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchResponse
            Dim MDLFaturaUyumsoft As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceResponse
            ' Defaults to "pdf" and is overwritten by the chosen format. It drives the dialog
            ' filter, the title and the open-file question.
            Dim dosyatipi As String = "pdf"
            ' Bytes of the chosen format. HTML arrives as text and is converted to UTF-8 before it
            ' lands here.
            Dim data As Byte() = Nothing
            Select Case e.Item.Name
                ' Save all: one dialog picks a base name, and ".pdf", ".html" and ".xml" are
                ' appended to it. For example, a chosen name of C:\out\A001 yields A001.pdf,
                ' A001.html and A001.xml in C:\out.
                Case btnTumunuKaydet.Name
                    Select Case EntegratorTipi
                        Case EntegratorType.Edm
                            Select Case BelgeTipi
                                Case BelgeType.EIrsaliye
                                    ' The document number loaded by the constructor is offered as
                                    ' the base name.
                                    saveFileDialog.FileName = MDLIrsaliye(0).IRSFISEVRAKNO1
                                    If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                        Dim destPath As String = ""


                                        destPath = saveFileDialog.FileName & ".pdf"
                                        ' The PDF is written from the constructor's cache. Only
                                        ' the HTML and XML are fetched again.
                                        File.WriteAllBytes(destPath, PdfBytes)
                                        ' This call replaces MDLIrsaliye with the HTML result and
                                        ' passes "IrsaliyeDurum" as the last argument where the
                                        ' other calls pass "". After the XML call below, the field
                                        ' holds the XML result.
                                        MDLIrsaliye = fIrsaliye.DoldurIrsaliyeModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SIrsaliyeEDM.DESPATCH_CONTENT_TYPE.HTML, "IrsaliyeDurum")
                                        ' An empty result skips that format silently. The other
                                        ' files are still written.
                                        If MDLIrsaliye.Count > 0 Then
                                            data = MDLIrsaliye(0).XMLSTR
                                            destPath = saveFileDialog.FileName & ".html"
                                            File.WriteAllBytes(destPath, data)
                                        End If
                                        MDLIrsaliye = fIrsaliye.DoldurIrsaliyeModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SIrsaliyeEDM.DESPATCH_CONTENT_TYPE.XML, "")
                                        If MDLIrsaliye.Count > 0 Then
                                            data = MDLIrsaliye(0).XMLSTR
                                            destPath = saveFileDialog.FileName & ".xml"
                                            File.WriteAllBytes(destPath, data)
                                        End If

                                    End If
                                Case BelgeType.EFatura
                                    ' Invoice version of the Edm save-all. It suggests the invoice
                                    ' number, writes the cached PDF, then fetches and writes the
                                    ' HTML and XML.
                                    saveFileDialog.FileName = MDLFatura(0).FATFISEVRNO
                                    If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                        Dim destPath As String = ""


                                        destPath = saveFileDialog.FileName & ".pdf"
                                        File.WriteAllBytes(destPath, PdfBytes)

                                        ' Replaces MDLFatura. A later single-format save reads
                                        ' element 0 of whatever list this call left behind.
                                        MDLFatura = fFatura.DoldurFaturaModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SFaturaEDM.INVOICE_CONTENT_TYPE.HTML, "")
                                        If MDLFatura.Count > 0 Then
                                            data = MDLFatura(0).XMLSTR
                                            destPath = saveFileDialog.FileName & ".html"
                                            File.WriteAllBytes(destPath, data)
                                        End If

                                        MDLFatura = fFatura.DoldurFaturaModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SFaturaEDM.INVOICE_CONTENT_TYPE.XML, "")
                                        If MDLFatura.Count > 0 Then
                                            data = MDLFatura(0).XMLSTR
                                            destPath = saveFileDialog.FileName & ".xml"
                                            File.WriteAllBytes(destPath, data)
                                        End If

                                    End If
                            End Select

                        ' The Uyumsoft save-all fetches the document first to build the suggested
                        ' name. Only after the dialog is confirmed are the PDF, HTML view and data
                        ' fetched with separate calls.
                        Case EntegratorType.Uyumsoft
                            Select Case BelgeTipi
                                Case BelgeType.EIrsaliye
                                    Dim destPath As String = ""
                                    Dim DesDocList As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchesDataResponse
                                    Dim DesDocHTML As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchViewResponse
                                    Dim DesDoc As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchesDataResponse
                                    If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                        MDLIrsaliyeUyumsoft = fIrsaliyeUyumsoft.kullanici.GetInboxDespatch(UUID)
                                        ' The name is the delivery customer's first party ID, an
                                        ' underscore, then the despatch ID. For example, party
                                        ' "111" and despatch "IRS1" give "111_IRS1". A party ID of
                                        ' Nothing becomes "", giving "_IRS1".
                                        saveFileDialog.FileName = If(MDLIrsaliyeUyumsoft.Value.DespatchAdvice.DeliveryCustomerParty.Party.PartyIdentification(0).ID.Value Is Nothing, "", MDLIrsaliyeUyumsoft.Value.DespatchAdvice.DeliveryCustomerParty.Party.PartyIdentification(0).ID.Value) & "_" & MDLIrsaliyeUyumsoft.Value.DespatchAdvice.ID.Value.ToString
                                        If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                            'PDF DOSYASI
                                            DesDocList = fIrsaliyeUyumsoft.kullanici.GetInboxDespatchPdf(UUID)
                                            If DesDocList.Value IsNot Nothing Then
                                                data = DesDocList.Value.Items(0).Data
                                                destPath = saveFileDialog.FileName & ".pdf"
                                                File.WriteAllBytes(destPath, PdfBytes)
                                            End If
                                            'HTML İÇERİĞİ
                                            DesDocHTML = fIrsaliyeUyumsoft.kullanici.GetInboxDespatchView(UUID)
                                            If DesDocHTML.Value IsNot Nothing Then
                                                ' The view service returns HTML as a string, so it
                                                ' is encoded as UTF-8 bytes before writing.
                                                data = Encoding.UTF8.GetBytes(DesDocHTML.Value.Html)
                                                destPath = saveFileDialog.FileName & ".html"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                            'XML DOSYASI
                                            DesDoc = fIrsaliyeUyumsoft.kullanici.GetInboxDespatchesData(New ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.InboxDespatchQueryModel With {.DespatchIds = {UUID}})
                                            If DesDoc.Value IsNot Nothing Then
                                                data = DesDoc.Value.Items(0).Data
                                                destPath = saveFileDialog.FileName & ".xml"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                            ' Shown whenever the dialog was confirmed, even if
                                            ' some of the three blocks above skipped their file
                                            ' because Value was Nothing.
                                            Msg.Mesaj("Dökümanlar Başarıyla Kaydedildi ...", False)
                                        End If
                                    ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                        MDLIrsaliyeUyumsoft = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatch(UUID)
                                        ' For outbox despatches, save-all suggests only the
                                        ' despatch ID, without the party prefix used for the
                                        ' inbox.
                                        saveFileDialog.FileName = MDLIrsaliyeUyumsoft.Value.DespatchAdvice.ID.Value.ToString
                                        If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                            'PDF DOSYASI
                                            DesDocList = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatchPdf(UUID)
                                            If DesDocList.Value IsNot Nothing Then
                                                data = DesDocList.Value.Items(0).Data
                                                destPath = saveFileDialog.FileName & ".pdf"
                                                File.WriteAllBytes(destPath, PdfBytes)
                                            End If
                                            'HTML İÇERİĞİ
                                            DesDocHTML = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatchView(UUID)
                                            If DesDocHTML.Value IsNot Nothing Then
                                                data = Encoding.UTF8.GetBytes(DesDocHTML.Value.Html)
                                                destPath = saveFileDialog.FileName & ".html"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                            'XML DOSYASI
                                            DesDoc = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatchesData(New ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.OutboxDespatchQueryModel With {.DespatchIds = {UUID}})
                                            If DesDoc.Value IsNot Nothing Then
                                                data = DesDoc.Value.Items(0).Data
                                                destPath = saveFileDialog.FileName & ".xml"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                            Msg.Mesaj("Dökümanlar Başarıyla Kaydedildi ...", False)
                                        End If
                                    End If
                                ' Invoice save-all. It follows the same PDF, HTML and XML
                                ' sequence, but invoice responses expose Value.Data directly
                                ' instead of an Items list.
                                Case BelgeType.EFatura
                                    Dim FatDocList As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceDataResponse
                                    Dim FatDocHTML As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceViewResponse
                                    Dim destPath As String = ""
                                    If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                        MDLFaturaUyumsoft = fFaturaUyumsoft.kullanici.GetInboxInvoice(UUID)
                                        ' The suggested base name is the invoice's own ID.
                                        saveFileDialog.FileName = MDLFaturaUyumsoft.Value.Invoice.ID.Value.ToString
                                        If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                            'PDF DOSYASI
                                            FatDocList = fFaturaUyumsoft.kullanici.GetInboxInvoicePdf(UUID)
                                            If FatDocList.Value IsNot Nothing Then
                                                data = FatDocList.Value.Data
                                                destPath = saveFileDialog.FileName & ".pdf"
                                                File.WriteAllBytes(destPath, PdfBytes)
                                            End If
                                            'HTML İÇERİĞİ
                                            FatDocHTML = fFaturaUyumsoft.kullanici.GetInboxInvoiceView(UUID)
                                            If FatDocHTML.Value IsNot Nothing Then
                                                data = Encoding.UTF8.GetBytes(FatDocHTML.Value.Html)
                                                destPath = saveFileDialog.FileName & ".html"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                            'XML DOSYASI
                                            FatDocList = fFaturaUyumsoft.kullanici.GetInboxInvoiceData(UUID)
                                            If FatDocList.Value IsNot Nothing Then
                                                data = FatDocList.Value.Data
                                                destPath = saveFileDialog.FileName & ".xml"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                        End If
                                    ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                        MDLFaturaUyumsoft = fFaturaUyumsoft.kullanici.GetOutboxInvoice(UUID)
                                        ' Outbox invoices are named after their ID in the same way
                                        ' as inbox invoices.
                                        saveFileDialog.FileName = MDLFaturaUyumsoft.Value.Invoice.ID.Value.ToString
                                        If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                            'PDF DOSYASI
                                            FatDocList = fFaturaUyumsoft.kullanici.GetOutboxInvoicePdf(UUID)
                                            If FatDocList.Value IsNot Nothing Then
                                                data = FatDocList.Value.Data
                                                destPath = saveFileDialog.FileName & ".pdf"
                                                File.WriteAllBytes(destPath, PdfBytes)
                                            End If
                                            'HTML İÇERİĞİ
                                            FatDocHTML = fFaturaUyumsoft.kullanici.GetOutboxInvoiceView(UUID)
                                            If FatDocHTML.Value IsNot Nothing Then
                                                data = Encoding.UTF8.GetBytes(FatDocHTML.Value.Html)
                                                destPath = saveFileDialog.FileName & ".html"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                            'XML DOSYASI
                                            FatDocList = fFaturaUyumsoft.kullanici.GetOutboxInvoiceData(UUID)
                                            If FatDocList.Value IsNot Nothing Then
                                                data = FatDocList.Value.Data
                                                destPath = saveFileDialog.FileName & ".xml"
                                                File.WriteAllBytes(destPath, data)
                                            End If
                                        End If
                                    End If
                            End Select
                    End Select
                ' Single-format buttons: exactly one format is chosen, and the dialog's filter and
                ' title are built from it.
                Case Else

                    Select Case EntegratorTipi
                        Case EntegratorType.Edm
                            Select Case BelgeTipi
                                Case BelgeType.EIrsaliye
                                    Select Case e.Item.Name
                                        Case btnPdfKaydet.Name
                                            '##.pdf dosyasını data olarak veriyor
                                            dosyatipi = "pdf"
                                            ' The PDF comes from the constructor's cache, so this
                                            ' button needs no service call.
                                            data = PdfBytes
                                        Case btnXmlKaydet.Name
                                            dosyatipi = "xml"
                                            ' Fetching XML replaces MDLIrsaliye. If the list comes
                                            ' back empty, data stays as set above, and the
                                            ' file-name lookup below reads the empty list.
                                            MDLIrsaliye = fIrsaliye.DoldurIrsaliyeModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SIrsaliyeEDM.DESPATCH_CONTENT_TYPE.XML, "")
                                            If MDLIrsaliye.Count > 0 Then
                                                data = MDLIrsaliye(0).XMLSTR
                                            End If
                                        Case btnHtmlKaydet.Name
                                            dosyatipi = "html"
                                            ' HTML fetch for despatches. Unlike the save-all HTML
                                            ' call, this one passes "" as the last argument.
                                            MDLIrsaliye = fIrsaliye.DoldurIrsaliyeModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SIrsaliyeEDM.DESPATCH_CONTENT_TYPE.HTML, "")
                                            If MDLIrsaliye.Count > 0 Then
                                                data = MDLIrsaliye(0).XMLSTR
                                            End If
                                    End Select
                                Case BelgeType.EFatura
                                    Select Case e.Item.Name
                                        Case btnPdfKaydet.Name
                                            '####.pdf dosyasını data olarak veriyor
                                            dosyatipi = "pdf"
                                            data = PdfBytes
                                        Case btnHtmlKaydet.Name
                                            '####.html dosyasını data olarak veriyor
                                            dosyatipi = "html"
                                            ' The invoice HTML and XML fetches replace MDLFatura
                                            ' in the same way, reading element 0's XMLSTR when the
                                            ' list is not empty.
                                            MDLFatura = fFatura.DoldurFaturaModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SFaturaEDM.INVOICE_CONTENT_TYPE.HTML, "")
                                            If MDLFatura.Count > 0 Then
                                                data = MDLFatura(0).XMLSTR
                                            End If
                                        Case btnXmlKaydet.Name
                                            '####.xml dosyasını data olarak veriyor
                                            dosyatipi = "xml"
                                            MDLFatura = fFatura.DoldurFaturaModel(Nothing, Nothing, Yon, "", "", "", UUID, "N", ObredexEntegratorEDM.SFaturaEDM.INVOICE_CONTENT_TYPE.XML, "")
                                            If MDLFatura.Count > 0 Then
                                                data = MDLFatura(0).XMLSTR
                                            End If
                                    End Select
                            End Select
                            ' For example, "xml" gives the filter "XML Dosyaları|*.xml" and the
                            ' title "XML Dosyası Kaydet".
                            saveFileDialog.Filter = dosyatipi.ToUpper & " Dosyaları|*." & dosyatipi
                            saveFileDialog.Title = dosyatipi.ToUpper & " Dosyası Kaydet"
                            Select Case BelgeTipi
                                Case BelgeType.EIrsaliye
                                    ' The suggested name is read from element 0 of the list as it
                                    ' stands after the fetch above, not the list the constructor
                                    ' loaded.
                                    saveFileDialog.FileName = MDLIrsaliye(0).IRSFISEVRAKNO1
                                Case BelgeType.EFatura
                                    saveFileDialog.FileName = MDLFatura(0).FATFISEVRNO
                            End Select
                            ' The chosen path is used exactly as the dialog returns it. No
                            ' extension is appended here, unlike in save-all.
                            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                Dim destPath As String = saveFileDialog.FileName
                                File.WriteAllBytes(destPath, data)
                                ' On OK the saved path is passed to Process.Start to open it. The
                                ' question shows the lowercase type, for example "pdf Açılsın Mı
                                ' ...".
                                If Msg.Sor(dosyatipi & " Açılsın Mı ...", False) = DialogResult.OK Then
                                    Process.Start(destPath)
                                End If

                            End If
                        ' The document is fetched first to suggest a file name. The chosen format
                        ' is then fetched, and a missing format ends the click before any dialog
                        ' appears.
                        Case EntegratorType.Uyumsoft
                            Select Case BelgeTipi
                                Case BelgeType.EIrsaliye
                                    If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                        MDLIrsaliyeUyumsoft = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatch(UUID)
                                        ' Unlike save-all, the single-format path prefixes the
                                        ' party ID for outbox despatches too. For example, party
                                        ' "111" and despatch "IRS1" give "111_IRS1".
                                        saveFileDialog.FileName = If(MDLIrsaliyeUyumsoft.Value.DespatchAdvice.DeliveryCustomerParty.Party.PartyIdentification(0).ID.Value Is Nothing, "", MDLIrsaliyeUyumsoft.Value.DespatchAdvice.DeliveryCustomerParty.Party.PartyIdentification(0).ID.Value) & "_" & MDLIrsaliyeUyumsoft.Value.DespatchAdvice.ID.Value.ToString
                                    ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                        MDLIrsaliyeUyumsoft = fIrsaliyeUyumsoft.kullanici.GetInboxDespatch(UUID)
                                        saveFileDialog.FileName = If(MDLIrsaliyeUyumsoft.Value.DespatchAdvice.DeliveryCustomerParty.Party.PartyIdentification(0).ID.Value Is Nothing, "", MDLIrsaliyeUyumsoft.Value.DespatchAdvice.DeliveryCustomerParty.Party.PartyIdentification(0).ID.Value) & "_" & MDLIrsaliyeUyumsoft.Value.DespatchAdvice.ID.Value.ToString
                                    End If
                                    Dim DesDoc As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchesDataResponse
                                    Dim DesDocHTML As ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.DespatchViewResponse
                                    Select Case e.Item.Name
                                        Case btnPdfKaydet.Name
                                            '##.pdf dosyasını data olarak veriyor
                                            dosyatipi = "pdf"
                                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                                DesDoc = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatchPdf(UUID)
                                                If DesDoc.Value IsNot Nothing Then
                                                    ' The PDF bytes are the first item's Data, fetched
                                                    ' fresh rather than taken from the constructor's
                                                    ' cache.
                                                    data = DesDoc.Value.Items(0).Data
                                                Else
                                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                                    ' Returning here skips the dialog and the write, so
                                                    ' a missing PDF leaves no file behind.
                                                    Exit Sub
                                                End If
                                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                                DesDoc = fIrsaliyeUyumsoft.kullanici.GetInboxDespatchPdf(UUID)
                                                If DesDoc.Value IsNot Nothing Then
                                                    data = DesDoc.Value.Items(0).Data
                                                Else
                                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            End If


                                        Case btnHtmlKaydet.Name
                                            '####.html dosyasını data olarak veriyor
                                            dosyatipi = "html"
                                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                                DesDocHTML = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatchView(UUID)
                                                If DesDocHTML.Value IsNot Nothing Then
                                                    ' HTML text is encoded as UTF-8 before it is stored
                                                    ' as bytes.
                                                    data = Encoding.UTF8.GetBytes(DesDocHTML.Value.Html)
                                                Else
                                                    Msg.Mesaj("HTML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                                DesDocHTML = fIrsaliyeUyumsoft.kullanici.GetInboxDespatchView(UUID)
                                                If DesDocHTML.Value IsNot Nothing Then
                                                    data = Encoding.UTF8.GetBytes(DesDocHTML.Value.Html)
                                                Else
                                                    Msg.Mesaj("HTML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            End If


                                        Case btnXmlKaydet.Name
                                            '####.xml dosyasını data olarak veriyor
                                            dosyatipi = "xml"
                                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                                ' The outbox data call is queried by a one-element
                                                ' DespatchIds array holding this UUID. The first
                                                ' item's Data becomes the XML file.
                                                DesDoc = fIrsaliyeUyumsoft.kullanici.GetOutboxDespatchesData(New ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.OutboxDespatchQueryModel With {.DespatchIds = {UUID}})
                                                If DesDoc.Value IsNot Nothing Then
                                                    data = DesDoc.Value.Items(0).Data
                                                Else
                                                    Msg.Mesaj("XML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                                DesDoc = fIrsaliyeUyumsoft.kullanici.GetInboxDespatchesData(New ObredexEntegratorUyumsoft.SIrsaliyeUyumsoft.InboxDespatchQueryModel With {.DespatchIds = {UUID}})
                                                If DesDoc.Value IsNot Nothing Then
                                                    data = DesDoc.Value.Items(0).Data
                                                Else
                                                    Msg.Mesaj("XML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            End If
                                    End Select
                                ' Invoice single-format path. The invoice is fetched for its ID as
                                ' the suggested name, then the PDF, HTML or XML is fetched, and an
                                ' empty Value ends the click.
                                Case BelgeType.EFatura
                                    If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                        MDLFaturaUyumsoft = fFaturaUyumsoft.kullanici.GetOutboxInvoice(UUID)
                                        saveFileDialog.FileName = MDLFaturaUyumsoft.Value.Invoice.ID.Value.ToString
                                    ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                        MDLFaturaUyumsoft = fFaturaUyumsoft.kullanici.GetInboxInvoice(UUID)
                                        saveFileDialog.FileName = MDLFaturaUyumsoft.Value.Invoice.ID.Value.ToString
                                    End If
                                    Dim FatDoc As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceDataResponse
                                    Dim FatDocHTML As ObredexEntegratorUyumsoft.SFaturaUyumsoft.InvoiceViewResponse
                                    Select Case e.Item.Name
                                        Case btnPdfKaydet.Name
                                            '####.pdf dosyasını data olarak veriyor
                                            dosyatipi = "pdf"
                                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                                FatDoc = fFaturaUyumsoft.kullanici.GetOutboxInvoicePdf(UUID)
                                                If FatDoc.Value IsNot Nothing Then
                                                    ' Invoice PDF responses carry the bytes in
                                                    ' Value.Data, with no Items list to index.
                                                    data = FatDoc.Value.Data
                                                Else
                                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                                FatDoc = fFaturaUyumsoft.kullanici.GetInboxInvoicePdf(UUID)
                                                If FatDoc.Value IsNot Nothing Then
                                                    data = FatDoc.Value.Data
                                                Else
                                                    Msg.Mesaj("PDF bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            End If
                                        Case btnHtmlKaydet.Name
                                            '####.html dosyasını data olarak veriyor
                                            dosyatipi = "html"
                                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                                FatDocHTML = fFaturaUyumsoft.kullanici.GetOutboxInvoiceView(UUID)
                                                If FatDocHTML.Value IsNot Nothing Then
                                                    data = Encoding.UTF8.GetBytes(FatDocHTML.Value.Html)
                                                Else
                                                    Msg.Mesaj("HTML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                                FatDocHTML = fFaturaUyumsoft.kullanici.GetInboxInvoiceView(UUID)
                                                If FatDocHTML.Value IsNot Nothing Then
                                                    data = Encoding.UTF8.GetBytes(FatDocHTML.Value.Html)
                                                Else
                                                    Msg.Mesaj("HTML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            End If


                                        Case btnXmlKaydet.Name
                                            '####.xml dosyasını data olarak veriyor
                                            dosyatipi = "xml"
                                            If Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Giden Then
                                                ' Invoice XML comes from the Data calls. Their
                                                ' Value.Data holds the bytes directly.
                                                FatDoc = fFaturaUyumsoft.kullanici.GetOutboxInvoiceData(UUID)
                                                If FatDoc.Value IsNot Nothing Then
                                                    data = FatDoc.Value.Data
                                                Else
                                                    Msg.Mesaj("XML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            ElseIf Yon = ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon.Gelen Then
                                                FatDoc = fFaturaUyumsoft.kullanici.GetInboxInvoiceData(UUID)
                                                If FatDoc.Value IsNot Nothing Then
                                                    data = FatDoc.Value.Data
                                                Else
                                                    Msg.Mesaj("XML bulunamadı ...", True)
                                                    Exit Sub
                                                End If
                                            End If
                                    End Select
                            End Select
                            ' The filter and title are built from dosyatipi the same way as in the
                            ' Edm path, so "html" gives "HTML Dosyaları|*.html".
                            saveFileDialog.Filter = dosyatipi.ToUpper & " Dosyaları|*." & dosyatipi
                            saveFileDialog.Title = dosyatipi.ToUpper & " Dosyası Kaydet"
                            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                                Dim destPath As String = saveFileDialog.FileName
                                File.WriteAllBytes(destPath, data)
                                ' This question shows the upper-case type, for example "PDF
                                ' Açılsın Mı ...", and OK opens the saved file through
                                ' Process.Start.
                                If Msg.Sor(dosyatipi.ToUpper & " Açılsın Mı ...", False) = DialogResult.OK Then
                                    Process.Start(destPath)
                                End If
                            End If
                    End Select
            End Select
        Catch ex As Exception
            ' Errors from any service call, dialog or file write are passed on out of the click
            ' handler instead of being shown through Msg.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Closing is the one action whose errors are reported through Msg.Hata rather than passed on
    ''' to the caller.
    ''' </summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch exp As Exception
            Msg.Hata(exp)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
        Catch ex As Exception
            Me.Msg.Hata(ex)
        End Try
    End Sub

End Class
