Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model
Imports ObredexEntegratorCommon.Obredex.Ent.Data.Model.EIrsaliye
Imports ObredexEntegratorEDM.SIrsaliyeEDM

''' <summary>
''' EDM e-İrsaliye işlemleri: liste ve belge getirme, okundu işareti, kabul / red yanıtı, kalan
''' kontör, kayıtlı kullanıcılar. Servisin hatası çağırana fırlatılır.
''' </summary>
Public Class SIrsaliye
    Private Servis As New EIrsaliyeEDMPortClient

#Region " İrsaliye Listesi "
    ''' <summary>
    ''' Süzgece uyan irsaliyeler (Nothing / "" açık süzgeç); Ettn verilirse yalnız o irsaliye.
    ''' SadeceBaslik "N" ise XMLSTR istenen içeriği taşır; XML servisin base64Binary'sidir.
    ''' </summary>
    Public Function DoldurIrsaliyeModel(BasTar As Date?, BitTar As Date?, _Yon As Yon, EvrakNo As String, Vkn As String, Unvan As String,
                                        Ettn As String, SadeceBaslik As String, IcerikTipi As DESPATCH_CONTENT_TYPE, DurumKodu As String) As List(Of EIRSFIS)
        Dim Liste As New List(Of EIRSFIS)
        For Each d In Bul(BasTar, BitTar, _Yon, EvrakNo, Vkn, Unvan, Ettn, SadeceBaslik, IcerikTipi, DurumKodu)
            Dim h = d.HEADER
            Liste.Add(New EIRSFIS With {.IRSFISETTN = d.UUID, .IRSFISEVRAKNO1 = d.ID, .IRSFISTAR = h.ISSUE_DATE,
                .IRSFISGONDERICI = h.SENDER, .IRSFISGONDERICIUNVAN = h.SUPPLIER, .IRSFISGONDERICIETIKET = h.FROM,
                .IRSFISALICI = h.RECEIVER, .IRSFISALICIUNVAN = h.CUSTOMER, .IRSFISALICIETIKET = h.TO,
                .IRSFISSENARYO = h.PROFILEID, .IRSFISTIP = h.DESPATCH_TYPE_CODE, .IRSFISENTDURUM = h.STATUS, .IRSFISENTDURUMACIK = h.STATUS_DESCRIPTION,
                .IRSFISUYGYANITACIK = h.RESPONSE_DESCRIPTION, .XML = d.CONTENT,
                .XMLSTR = If(SadeceBaslik = "N" AndAlso d.CONTENT IsNot Nothing, d.CONTENT.Value, Nothing)})
        Next
        Return Liste
    End Function

    Private Function Bul(BasTar As Date?, BitTar As Date?, _Yon As Yon, EvrakNo As String, Vkn As String, Unvan As String,
                         Ettn As String, SadeceBaslik As String, IcerikTipi As DESPATCH_CONTENT_TYPE, DurumKodu As String) As DESPATCH()
        ' ETTN ile getirilen belgeye durum süzgeci uygulanmaz (görüntüleyici "IrsaliyeDurum" verir).
        Dim Anahtar As New DESPATCH_SEARCH_KEY With {.START_DATE = BasTar, .END_DATE = BitTar, .DIRECTION = If(_Yon = Yon.Giden, "OUT", "IN"),
            .ID = EvrakNo, .VKN = Vkn, .TITLE = Unvan, .UUID = Ettn, .STATUS = If(String.IsNullOrEmpty(Ettn), If(DurumKodu, ""), "")}
        Return Servis.GetDespatch(Anahtar, SadeceBaslik, IcerikTipi)
    End Function
#End Region

#Region " Okundu ve Yanıt "
    ''' <summary>İrsaliyeyi okundu (READ) ya da okunmadı (NOT_READ) işaretler; Ettn yoksa EvrakNo ile bulunur.</summary>
    Public Sub OkunduIrsaliye(BasTar As Date?, BitTar As Date?, _Yon As Yon, EvrakNo As String, Vkn As String, Unvan As String,
                              Isaret As MarkDespatchRequestMARKValue, Ettn As String)
        Dim Irsaliyeler = Bul(BasTar, BitTar, _Yon, EvrakNo, Vkn, Unvan, Ettn, "Y", DESPATCH_CONTENT_TYPE.XML, "")
        If Irsaliyeler.Length = 0 Then Throw New Exception("İrsaliye Bulunamadı : " & EvrakNo)
        Servis.MarkDespatch(Isaret, Irsaliyeler)
    End Sub

    ''' <summary>İrsaliyeye "KABUL" ya da "RED" yanıtı; belge Ettn ile bulunur (Icerik listedeki XML sütunudur).</summary>
    Public Sub YanitlaIrsaliye(BasTar As Date?, BitTar As Date?, _Yon As Yon, Ettn As String, Icerik As base64Binary, Durum As String)
        Dim Irsaliyeler = Bul(BasTar, BitTar, _Yon, "", "", "", Ettn, "Y", DESPATCH_CONTENT_TYPE.Updateable, "")
        If Irsaliyeler.Length = 0 Then Throw New Exception("İrsaliye Bulunamadı : " & Ettn)
        Servis.SendDespatchResponse(Irsaliyeler, Durum)
    End Sub
#End Region

#Region " Kontör ve Kullanıcılar "
    Public Function KalanKontor() As Integer
        Return Servis.GetCounter()
    End Function

    ''' <summary>e-İrsaliye kayıtlı kullanıcıları; Vkn boşsa hepsi, Unvan verilirse içerenler.</summary>
    Public Function DoldurKulListIrsaliye(Vkn As String, Unvan As String) As List(Of KULLANICI)
        Dim tr = Globalization.CultureInfo.GetCultureInfo("tr-TR")
        Return Servis.CheckUser(Vkn).Where(Function(k) String.IsNullOrEmpty(Unvan) OrElse k.TITLE.ToUpper(tr).Contains(Unvan.ToUpper(tr))).
            Select(Function(k) New KULLANICI With {.KULVKN = k.IDENTIFIER, .KULUNVAN = k.TITLE, .KULURN = k.ALIAS, .KULTIPI = k.TYPE,
                .KULEIRSKAYITTAR = k.REGISTER_TIME, .KULETIKETOLUSTURMATAR = k.ALIAS_CREATION_TIME}).ToList
    End Function
#End Region
End Class
