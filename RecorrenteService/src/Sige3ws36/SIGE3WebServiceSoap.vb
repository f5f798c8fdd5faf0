Imports System.ServiceModel
Imports System.Xml.Serialization

' Client of the SIGE3 web service (SIGE3WebService.asmx, SOAP 1.1, namespace http://tempuri.org/):
' the contract with the operations the program calls, the WCF client and the WS* data types with the
' members the program uses. The endpoint comes from system.serviceModel (binding and endpoint named
' SIGE3WebServiceSoap, contract Sige3ws36.SIGE3WebServiceSoap, as the updater writes them); the
' address is replaced at run time by the configured URL (Sige3Connection.OpenConnection).
Namespace Sige3ws36

    ''' <summary>
    ''' XmlType puts this enum in the service's tempuri.org schema. XmlSerializer writes enum values
    ''' by member name, not by number, so renaming a member changes what goes over the wire, while
    ''' the numbers only matter inside the program.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Enum UtilizadorTipos
        aluno = 0
        professor = 1
        funcionario = 2
        encarregado = 3
    End Enum

    ''' <summary>
    ''' Repeats the first four names of UtilizadorTipos and adds outro. The two enums are separate
    ''' types, so moving a value between them needs an explicit cast, and 4 has no UtilizadorTipos
    ''' member.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Enum UtilizadorGrupoTipos
        aluno = 0
        professor = 1
        funcionario = 2
        encarregado = 3
        ''' <summary>
        ''' This is the only member without a counterpart in UtilizadorTipos.
        ''' </summary>
        outro = 4
    End Enum

    ''' <summary>
    ''' XmlSerializer creates these data classes through their implicit parameterless constructor
    ''' and fills their public read/write properties, so both must stay for responses to
    ''' deserialize.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSAno
        ''' <summary>
        ''' ID is a non-nullable Integer, so an element missing from a response leaves it at 0
        ''' rather than signalling absence.
        ''' </summary>
        Public Property ID As Integer
        Public Property Nome As String
        ''' <summary>
        ''' String properties stay Nothing when their element is absent, and a Nothing value is left
        ''' out of the request.
        ''' </summary>
        Public Property ExternalID As String
    End Class

    ''' <summary>
    ''' GetAllCiclo and GetCiclo return this type, and it is also nested inside WSTurma as Ciclo.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSCiclo
        Public Property ID As Integer
        Public Property Nome As String
    End Class

    ''' <summary>
    ''' WSTurma.Regime carries this type as a child element.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSRegimeEnsino
        Public Property ID As Integer
        Public Property Nome As String
    End Class

    ''' <summary>
    ''' This is the element type of the array returned by GetAllEscalao.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSEscalao
        Public Property ID As Integer
        Public Property Nome As String
    End Class

    ''' <summary>
    ''' IDMISI is a string, unlike the integer ID beside it.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSEstablecimento
        Public Property ID As Integer
        Public Property Nome As String
        Public Property IDMISI As String
    End Class

    ''' <summary>
    ''' Tipo uses UtilizadorGrupoTipos, so a group can be outro while a user's Tipo cannot.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSUtilizadorGrupo
        Public Property ID As Integer
        Public Property Nome As String
        Public Property Tipo As UtilizadorGrupoTipos
    End Class

    ''' <summary>
    ''' Ano, Ciclo and Regime are whole nested objects written as child elements. Any of them left
    ''' as Nothing is omitted from the XML, so callers reading a WSTurma from the service should
    ''' check them before use.
    ''' </summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSTurma
        Public Property ID As Integer
        Public Property Nome As String
        Public Property ExternalID As String
        ''' <summary>
        ''' The establishment is held here as a plain Integer, not as a nested WSEstablecimento.
        ''' </summary>
        Public Property EstablecimentoID As Integer
        Public Property Ano As WSAno
        Public Property Ciclo As WSCiclo
        Public Property Regime As WSRegimeEnsino
    End Class

    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSUtilizador
        Public Property ID As Integer
        Public Property Nome As String
        ''' <summary>
        ''' Processo is an Integer, like the processo parameter of ActualizarChaveUtilizador, which
        ''' pairs it with an externalID string of the same type as ExternalID below.
        ''' </summary>
        Public Property Processo As Integer
        ''' <summary>
        ''' Date is not nullable, so an unset value is Date.MinValue and is sent as
        ''' 0001-01-01T00:00:00, not left out.
        ''' </summary>
        Public Property DataNascimento As Date
        Public Property NContribuinte As String
        ''' <summary>
        ''' As a Boolean, Sexo has only two states and cannot express "unknown".
        ''' </summary>
        Public Property Sexo As Boolean
        Public Property Morada As String
        Public Property SaidaLivre As Boolean
        Public Property SaidaUltimoTempo As Boolean
        Public Property AutorizaSaidaAlmoco As Boolean
        Public Property ExternalID As String
        ''' <summary>
        ''' Tipo uses UtilizadorTipos, which has no outro member.
        ''' </summary>
        Public Property Tipo As UtilizadorTipos
        Public Property EstablecimentoID As Integer
    End Class

    ''' <summary>Result of a save or change: Ok, and the id (Value) of what was saved.</summary>
    <XmlType([Namespace]:="http://tempuri.org/")>
    Public Class WSResultado
        Public Property Ok As Boolean
        Public Property Value As Integer
        ''' <summary>
        ''' Mensagem is Nothing when the response has no such element, and Value stays 0 if it is
        ''' absent.
        ''' </summary>
        Public Property Mensagem As String
    End Class

    ''' <summary>
    ''' XmlSerializerFormat makes WCF use XmlSerializer instead of DataContractSerializer, which is
    ''' why the data classes carry XmlType rather than DataContract. ConfigurationName is the value
    ''' the contract attribute of a config endpoint must match for the client to find it.
    ''' </summary>
    <ServiceContract([Namespace]:="http://tempuri.org/", ConfigurationName:="Sige3ws36.SIGE3WebServiceSoap"), XmlSerializerFormat>
    Public Interface SIGE3WebServiceSoap
        ''' <summary>
        ''' Each Action string must equal the SOAPAction the service dispatches on. Every operation
        ''' is synchronous and blocks the caller until the reply or a timeout.
        ''' </summary>
        <OperationContract(Action:="http://tempuri.org/GetDatabaseVersion"), XmlSerializerFormat> Function GetDatabaseVersion() As String
        <OperationContract(Action:="http://tempuri.org/GetAllAno"), XmlSerializerFormat> Function GetAllAno() As WSAno()
        <OperationContract(Action:="http://tempuri.org/SalvarAno"), XmlSerializerFormat> Function SalvarAno(ano As WSAno, novo As Boolean) As WSResultado
        <OperationContract(Action:="http://tempuri.org/GetAllCiclo"), XmlSerializerFormat> Function GetAllCiclo() As WSCiclo()
        <OperationContract(Action:="http://tempuri.org/GetCiclo"), XmlSerializerFormat> Function GetCiclo(id As Integer) As WSCiclo
        <OperationContract(Action:="http://tempuri.org/GetAllRegimeEnsino"), XmlSerializerFormat> Function GetAllRegimeEnsino() As WSRegimeEnsino()
        <OperationContract(Action:="http://tempuri.org/GetAllEscalao"), XmlSerializerFormat> Function GetAllEscalao() As WSEscalao()
        <OperationContract(Action:="http://tempuri.org/GetAllGrupo"), XmlSerializerFormat> Function GetAllGrupo() As WSUtilizadorGrupo()
        <OperationContract(Action:="http://tempuri.org/GetAllEstablecimento"), XmlSerializerFormat> Function GetAllEstablecimento() As WSEstablecimento()
        <OperationContract(Action:="http://tempuri.org/GetAllTurma"), XmlSerializerFormat> Function GetAllTurma() As WSTurma()
        <OperationContract(Action:="http://tempuri.org/GetTurma"), XmlSerializerFormat> Function GetTurma(id As Integer) As WSTurma
        <OperationContract(Action:="http://tempuri.org/GetTurmaByExternalID"), XmlSerializerFormat> Function GetTurmaByExternalID(externalID As String) As WSTurma
        <OperationContract(Action:="http://tempuri.org/SalvarTurma"), XmlSerializerFormat> Function SalvarTurma(turma As WSTurma, nova As Boolean) As WSResultado
        ''' <summary>
        ''' This operation takes no arguments, so whatever it changes is decided on the service
        ''' side. Only a Boolean comes back.
        ''' </summary>
        <OperationContract(Action:="http://tempuri.org/PassarTodasParaSemTurma"), XmlSerializerFormat> Function PassarTodasParaSemTurma() As Boolean
        ''' <summary>
        ''' The misspelt name must be kept as it stands. The method name gives the request and
        ''' response element names, and the Action repeats it.
        ''' </summary>
        <OperationContract(Action:="http://tempuri.org/SalvarUtilzador2"), XmlSerializerFormat> Function SalvarUtilzador2(utilizador As WSUtilizador) As WSResultado
        ''' <summary>
        ''' XmlSerializer sends the photo bytes base64-encoded, so the message grows by about a
        ''' third over the raw image size.
        ''' </summary>
        <OperationContract(Action:="http://tempuri.org/AlterarFoto"), XmlSerializerFormat> Function AlterarFoto(utilizadorID As Integer, foto As Byte()) As WSResultado
        <OperationContract(Action:="http://tempuri.org/AddGroupToUser"), XmlSerializerFormat> Function AddGroupToUser(utilizadorID As Integer, grupoID As Integer) As Boolean
        <OperationContract(Action:="http://tempuri.org/SetEscalao"), XmlSerializerFormat> Function SetEscalao(utilizadorID As Integer, escalaoID As Integer) As Boolean
        <OperationContract(Action:="http://tempuri.org/UtilizadorAdicionarTurma"), XmlSerializerFormat> Function UtilizadorAdicionarTurma(utilizadorID As Integer, turmaID As Integer) As Boolean
        <OperationContract(Action:="http://tempuri.org/ActualizarChaveUtilizador"), XmlSerializerFormat> Function ActualizarChaveUtilizador(processo As Integer, externalID As String) As Boolean
    End Interface

    ''' <summary>
    ''' ClientBase opens one channel and each method below forwards straight to it. After a
    ''' communication error the channel faults, and the instance must then be aborted and replaced,
    ''' not reused.
    ''' </summary>
    Public Class SIGE3WebServiceSoapClient
        Inherits ClientBase(Of SIGE3WebServiceSoap)
        Implements SIGE3WebServiceSoap

        ''' <summary>Uses the endpoint SIGE3WebServiceSoap of the configuration.</summary>
        Public Sub New()
            ' The name must match an endpoint name in system.serviceModel. If none matches, this
            ' constructor throws InvalidOperationException.
            MyBase.New("SIGE3WebServiceSoap")
        End Sub

        ''' <summary>
        ''' This constructor uses the given binding and address as passed and reads no endpoint from
        ''' configuration.
        ''' </summary>
        Public Sub New(binding As Channels.Binding, address As EndpointAddress)
            MyBase.New(binding, address)
        End Sub

        Public Function GetDatabaseVersion() As String Implements SIGE3WebServiceSoap.GetDatabaseVersion
            ' None of the forwarding methods catch anything. FaultException,
            ' CommunicationException and TimeoutException from the channel reach the caller
            ' unchanged.
            Return Channel.GetDatabaseVersion()
        End Function
        Public Function GetAllAno() As WSAno() Implements SIGE3WebServiceSoap.GetAllAno
            Return Channel.GetAllAno()
        End Function
        Public Function SalvarAno(ano As WSAno, novo As Boolean) As WSResultado Implements SIGE3WebServiceSoap.SalvarAno
            Return Channel.SalvarAno(ano, novo)
        End Function
        Public Function GetAllCiclo() As WSCiclo() Implements SIGE3WebServiceSoap.GetAllCiclo
            Return Channel.GetAllCiclo()
        End Function
        Public Function GetCiclo(id As Integer) As WSCiclo Implements SIGE3WebServiceSoap.GetCiclo
            Return Channel.GetCiclo(id)
        End Function
        Public Function GetAllRegimeEnsino() As WSRegimeEnsino() Implements SIGE3WebServiceSoap.GetAllRegimeEnsino
            Return Channel.GetAllRegimeEnsino()
        End Function
        Public Function GetAllEscalao() As WSEscalao() Implements SIGE3WebServiceSoap.GetAllEscalao
            Return Channel.GetAllEscalao()
        End Function
        Public Function GetAllGrupo() As WSUtilizadorGrupo() Implements SIGE3WebServiceSoap.GetAllGrupo
            Return Channel.GetAllGrupo()
        End Function
        Public Function GetAllEstablecimento() As WSEstablecimento() Implements SIGE3WebServiceSoap.GetAllEstablecimento
            Return Channel.GetAllEstablecimento()
        End Function
        Public Function GetAllTurma() As WSTurma() Implements SIGE3WebServiceSoap.GetAllTurma
            Return Channel.GetAllTurma()
        End Function
        Public Function GetTurma(id As Integer) As WSTurma Implements SIGE3WebServiceSoap.GetTurma
            Return Channel.GetTurma(id)
        End Function
        Public Function GetTurmaByExternalID(externalID As String) As WSTurma Implements SIGE3WebServiceSoap.GetTurmaByExternalID
            Return Channel.GetTurmaByExternalID(externalID)
        End Function
        Public Function SalvarTurma(turma As WSTurma, nova As Boolean) As WSResultado Implements SIGE3WebServiceSoap.SalvarTurma
            Return Channel.SalvarTurma(turma, nova)
        End Function
        Public Function PassarTodasParaSemTurma() As Boolean Implements SIGE3WebServiceSoap.PassarTodasParaSemTurma
            ' The Boolean return carries no reason on failure. Unlike WSResultado, it has no
            ' Mensagem.
            Return Channel.PassarTodasParaSemTurma()
        End Function
        Public Function SalvarUtilzador2(utilizador As WSUtilizador) As WSResultado Implements SIGE3WebServiceSoap.SalvarUtilzador2
            ' The whole WSUtilizador is serialized, so unset Integer, Boolean and Date properties
            ' are sent as their defaults, not omitted.
            Return Channel.SalvarUtilzador2(utilizador)
        End Function
        Public Function AlterarFoto(utilizadorID As Integer, foto As Byte()) As WSResultado Implements SIGE3WebServiceSoap.AlterarFoto
            Return Channel.AlterarFoto(utilizadorID, foto)
        End Function
        Public Function AddGroupToUser(utilizadorID As Integer, grupoID As Integer) As Boolean Implements SIGE3WebServiceSoap.AddGroupToUser
            Return Channel.AddGroupToUser(utilizadorID, grupoID)
        End Function
        Public Function SetEscalao(utilizadorID As Integer, escalaoID As Integer) As Boolean Implements SIGE3WebServiceSoap.SetEscalao
            Return Channel.SetEscalao(utilizadorID, escalaoID)
        End Function
        Public Function UtilizadorAdicionarTurma(utilizadorID As Integer, turmaID As Integer) As Boolean Implements SIGE3WebServiceSoap.UtilizadorAdicionarTurma
            Return Channel.UtilizadorAdicionarTurma(utilizadorID, turmaID)
        End Function
        Public Function ActualizarChaveUtilizador(processo As Integer, externalID As String) As Boolean Implements SIGE3WebServiceSoap.ActualizarChaveUtilizador
            ' ActualizarChaveUtilizador identifies the user by processo, whereas AddGroupToUser,
            ' SetEscalao and UtilizadorAdicionarTurma take utilizadorID.
            Return Channel.ActualizarChaveUtilizador(processo, externalID)
        End Function
    End Class

End Namespace
