Imports System.Globalization
Imports System.IO

''' <summary>
''' Reads the UBL-TR document the service returns (GetInbox...Data): the sending party, totals and lines
''' that the ERP forms take over.
''' </summary>
Friend Module Ubl
    Friend Class UblSatir
        Public Kod, Ad, Birim As String
        Public Miktar, Fiyat, KdvOran, Tutar As Decimal
    End Class

    Friend Function Kok(xml As Byte()) As XElement
        Return XDocument.Load(New MemoryStream(xml)).Root
    End Function

    ' Child by local names (cac:/cbc: prefixes do not matter)
    Friend Function Alt(e As XElement, ParamArray adlar() As String) As XElement
        For Each ad In adlar
            If e Is Nothing Then Return Nothing
            e = e.Elements.FirstOrDefault(Function(x) x.Name.LocalName = ad)
        Next
        Return e
    End Function

    Friend Function Yazi(e As XElement, ParamArray adlar() As String) As String
        Dim x = Alt(e, adlar)
        Return If(x Is Nothing, "", x.Value.Trim)
    End Function

    Friend Function Sayi(e As XElement, ParamArray adlar() As String) As Decimal
        Dim s = Yazi(e, adlar)
        Return If(s = "", 0D, Decimal.Parse(s, CultureInfo.InvariantCulture))
    End Function

    ''' <summary>The party's address on one line: street, building, district, city.</summary>
    Friend Function Adres(taraf As XElement) As String
        Dim a = Alt(taraf, "PostalAddress")
        Return String.Join(" ", {Yazi(a, "StreetName"), Yazi(a, "BuildingNumber"), Yazi(a, "CitySubdivisionName"), Yazi(a, "CityName")}.Where(Function(x) x <> ""))
    End Function

    ''' <summary>InvoiceLine / DespatchLine: seller's item code, name, quantity, unit, price, KDV %, amount.</summary>
    Friend Function Satirlar(kok As XElement, satirAd As String, miktarAd As String) As List(Of UblSatir)
        Return kok.Elements.Where(Function(x) x.Name.LocalName = satirAd).Select(Function(s)
            Dim fiyat = s.Descendants.FirstOrDefault(Function(x) x.Name.LocalName = "PriceAmount")
            Dim r As New UblSatir With {.Kod = Yazi(s, "Item", "SellersItemIdentification", "ID"), .Ad = Yazi(s, "Item", "Name"),
                .Miktar = Sayi(s, miktarAd), .Birim = CStr(Alt(s, miktarAd).Attribute("unitCode")),
                .Fiyat = If(fiyat Is Nothing, 0D, Decimal.Parse(fiyat.Value, CultureInfo.InvariantCulture)),
                .KdvOran = Sayi(s, "TaxTotal", "TaxSubtotal", "Percent"), .Tutar = Sayi(s, "LineExtensionAmount")}
            If r.Tutar = 0 Then r.Tutar = r.Miktar * r.Fiyat
            Return r
        End Function).ToList
    End Function
End Module
