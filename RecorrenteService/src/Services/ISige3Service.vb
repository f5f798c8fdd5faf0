Imports RecorrenteService.DALDTOs

Namespace Services
''' <summary>
''' Every call takes the web service address as its url argument.
''' </summary>
Public Interface ISige3Service

    ''' <summary>
    ''' Exports a list of classes and returns an Integer.
    ''' </summary>
    Function CreateUsers(url As String, ListaT As List(Of DTOTurmaNew), ExportarEscaloesSase As Boolean, IDEscola As Integer, AnoLectivo As Integer, DTOEquivEsc As DTOConfigEscalaoSIGE3, Utilizador As String, EnderecoIP As String, atualizaFoto As Boolean) As Integer
    ''' <summary>
    ''' Exports a single student, identified by class and student keys.
    ''' </summary>
    Function CreateUser(url As String, PKTurma As Integer, PKALuno As Integer, IDEscola As Integer, AnoLectivo As Integer, DTOEquivEsc As DTOConfigEscalaoSIGE3, Utilizador As String, EnderecoIP As String, atualizaFoto As Boolean) As Integer
    Function ColocaAlunosSemTurma(url As String, AnoLectivo As Integer, Utilizador As String, EnderecoIP As String) As Boolean
    ''' <summary>
    ''' Receives an existing SOAP client instead of a url.
    ''' </summary>
    Function VerificaLigacaoWebServiceSigeOK(ws As Sige3ws36.SIGE3WebServiceSoap) As Boolean
End Interface
End Namespace
