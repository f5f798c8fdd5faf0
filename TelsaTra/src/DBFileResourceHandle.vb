Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Web
Imports Gizmox.WebGUI.Common.Resources
Imports TelsaTraDAL.SubSonicHelper
Imports RecorrenteService.Services


Public Class DBFileResourceHandle
    Inherits DatabaseResourceHandle

    Private ServicoImagens As New ImagensService

    Public Sub New()
    End Sub

    Public Sub New(ByVal fileId As Integer)
        MyBase.New(fileId.ToString())
    End Sub

    ''' <summary>
    ''' Gets the database connection.
    ''' </summary>
    ''' <returns>Database connection instance.</returns>
    Protected Overrides Function GetConnection() As IDbConnection
        ' Ir buscar as fotos a outra BD
        Return New MySqlConnector.MySqlConnection(ConnString.SubsonicProviderHelpers.Imagens)
    End Function

    ''' <summary>
    ''' Gets the output data reader.
    ''' </summary>
    ''' <param name="connection">Database connection.</param>
    ''' <param name="qualifier">The file id.</param>
    ''' <returns>The image data reader.</returns>
    Protected Overrides Function GetDataReader(ByVal connection As IDbConnection, ByVal qualifier As String) As IDataReader
        Return ServicoImagens.DaFotoAluno(CInt(qualifier))
    End Function

    ''' <summary>
    ''' Gets the use authentication.
    ''' </summary>
    Protected Overrides ReadOnly Property UseAuthentication() As Boolean
        Get
            Return True
        End Get
    End Property


End Class
