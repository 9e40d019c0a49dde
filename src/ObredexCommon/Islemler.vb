Imports System.Data.SqlClient
''' <summary>
''' The ERP's session values. The start fills them from the settings; every screen reads them.
''' </summary>
Public Module Islemler
    Public ApplicationName As String = ""
    Public LayoutPath As String = ""
    Public KulKod As String = ""
    Public SirketName As String = ""
    Public EntegratorType As Obredex.Enums.EnumsEntegrator
    ''' <summary>
    ''' A command on the company database's connection. Screens build their own connections from
    ''' Command.Connection.ConnectionString.
    ''' </summary>
    Public Command As New SqlCommand
End Module
