''' <summary>
''' Holds the values one report needs: text fields for school, student and guardian details, two
''' image byte arrays and single-character checkbox flags. Every property starts as Nothing except
''' DataImpressao, which is set when the object is constructed. Callers such as Implementa fill the
''' rest through the public setters.
''' </summary>
Public Class ObjetoRM
    Public Property NomeAgrupamento As String = Nothing
    ''' <summary>
    ''' Holds encoded image bytes; Implementa stores GIF data here, and Nothing means no picture was
    ''' supplied.
    ''' </summary>
    Public Property FotoAGrupamento() As Byte() = Nothing
    Public Property IDRelatorio As String = Nothing
    ''' <summary>
    ''' The initializer runs at construction, so the value is the moment New ran rather than when
    ''' the report is printed, unless a caller overwrites it.
    ''' </summary>
    Public Property DataImpressao As Date = DateTime.Now
    Public Property MoradaAgrupamento As String = Nothing
    Public Property NTeleEscola As String = Nothing
    Public Property NFaxEscola As String = Nothing
    Public Property EmailEscola As String = Nothing
    Public Property NomeAluno As String = Nothing
    Public Property FotoAluno() As Byte() = Nothing
    Public Property AnoLetivo As String = Nothing
    Public Property NumeroProcesso As String = Nothing
    Public Property NumeroAluno As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to a Char gives ChrW(0), not a null reference, so an unset flag is the
    ''' zero character and any test for X sees it as unmarked.
    ''' </summary>
    Public Property AlunoCom9ano_seSimInserirApenasX As Char = Nothing
    Public Property AlunoComEquivalencias_seSimInserirApenasX As Char = Nothing
    Public Property AlunoJaEmModulosDaEscola_seSimInserirApenasX As Char = Nothing
    Public Property AlunoJaEmModulosDeOutraEscola_seSimInserirApenasX As Char = Nothing
    Public Property AnoTurmaInscricao10ano_seSimInserirApenasX As Char = Nothing
    Public Property AnoTurmaInscricao11ano_seSimInserirApenasX As Char = Nothing
    Public Property AnoTurmaInscricao12ano_seSimInserirApenasX As Char = Nothing
    Public Property TurmaInscricao10ano As String = Nothing
    Public Property TurmaInscricao11ano As String = Nothing
    Public Property TurmaInscricao12ano As String = Nothing
    Public Property CURSO As String = Nothing
    Public Property AlunoResidencia As String = Nothing
    Public Property AlunoLocalidade As String = Nothing
    Public Property AlunoTelefone As String = Nothing
    Public Property AlunoTelemovel As String = Nothing
    Public Property AlunoEmail As String = Nothing
    Public Property EENome As String = Nothing
    Public Property EEParentesco As String = Nothing
    Public Property EEResidencia As String = Nothing
    Public Property EELocalidade As String = Nothing
    Public Property EETelefone As String = Nothing
    Public Property EETelemovel As String = Nothing
    Public Property EEEmail As String = Nothing
    Public Property NumBeneficiario As String = Nothing
    Public Property Instituicao As String = Nothing
    Public Property BilheteIdentidade_seSimInserirApenasX As Char = Nothing
    Public Property Funcionario As String = Nothing
    Public Property ChefeServicosAdministracaoEscolar As String = Nothing
    ''' <summary>
    ''' Each yes/no answer is split into two independent Char flags, one per printed box, and
    ''' nothing in the class ties the pair together.
    ''' </summary>
    Public Property TemModulosEmAtrasoSim_seSimInserirApenasX As Char = Nothing
    Public Property TemModulosEmAtrasoNao_seNaoInserirApenasX As Char = Nothing
    Public Property MatriculaCompletaSim_seSimInserirApenasX As Char = Nothing
    Public Property MatriculaCompletaNao_seSimInserirApenasX As Char = Nothing

    Private NumDisciplinas As Integer = 0

End Class
