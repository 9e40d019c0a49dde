Imports System.Configuration
Imports System.IO
''' <summary>
''' The module's start: reads the settings into the ERP's session values and opens the main
''' window.
''' </summary>
Public Module Baslat
    Public Sub Main()
        Application.EnableVisualStyles()
        AyarlariOku()
        Application.Run(New FrmAna)
    End Sub

    ''' <summary>
    ''' Relative folders in the settings are taken from the program's folder.
    ''' </summary>
    Public Sub AyarlariOku()
        Dim ayar = ConfigurationManager.AppSettings
        ObredexCommon.Islemler.ApplicationName = ayar("ApplicationName")
        ObredexCommon.Islemler.SirketName = ayar("SirketName")
        ObredexCommon.Islemler.KulKod = ayar("KulKod")
        ObredexCommon.Islemler.LayoutPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ayar("LayoutPath"))
        ObredexCommon.Islemler.EntegratorType = [Enum].Parse(GetType(ObredexCommon.Obredex.Enums.EnumsEntegrator), ayar("EntegratorType"), True)
        ObredexCommon.Islemler.Command = New SqlClient.SqlCommand With {.Connection = New SqlClient.SqlConnection(ConfigurationManager.ConnectionStrings("Sirket").ConnectionString)}
    End Sub
End Module
