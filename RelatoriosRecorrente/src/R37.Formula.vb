' Defines, inside the partial report class R37, a nested Formula class that only carries data and
' has no logic of its own. Its properties hold two tables, text fields, one date, two byte arrays
' and many single-character fields. Lists of subjects and of overdue modules are spread over seven
' numbered properties each.
Partial Public Class R37
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' Plain property bag with no validation. Any property that is never set keeps its type
    ''' default: Nothing for String, Byte() and the table types, Chr(0) for Char, and Date.MinValue
    ''' for Date.
    ''' </summary>
    Public Class Formula

        Public Property DadosAluno As TabelaDadosAluno

        Public Property DadosEE As TabelaDadosEE

        ''' <summary>
        ''' Each of these flags is a Char, so it can hold exactly one character and cannot hold a
        ''' longer string.
        ''' </summary>
        Public Property AlunoCom9ano_seSimInserirApenasX As Char

        Public Property AlunoComEquivalencias_seSimInserirApenasX As Char

        Public Property AlunoJaEmModulosDaEscola_seSimInserirApenasX As Char

        Public Property AlunoJaEmModulosDeOutraEscola_seSimInserirApenasX As Char

        Public Property AnoLetivo As String

        Public Property AnoTurmaInscricao10ano_seSimInserirApenasX As Char

        Public Property AnoTurmaInscricao11ano_seSimInserirApenasX As Char

        Public Property AnoTurmaInscricao12ano_seSimInserirApenasX As Char

        Public Property BilheteIdentidade_seSimInserirApenasX As Char

        Public Property ChefeServicosAdministracaoEscolar As String

        Public Property CURSO As String

        ''' <summary>
        ''' If this is never assigned, it stays at 1/1/0001.
        ''' </summary>
        Public Property DataImpressao As Date

        Public Property EmailEscola As String

        Public Property FotoAGrupamento As Byte()

        Public Property FotoAluno As Byte()

        Public Property Funcionario As String

        ''' <summary>
        ''' IDRelatorio and Instituicao are Char too, so they cannot hold values longer than one
        ''' character.
        ''' </summary>
        Public Property IDRelatorio As Char

        Public Property Instituicao As Char

        ''' <summary>
        ''' The Sim and Nao flags are independent properties, so nothing here stops both from being
        ''' set or both from being left empty.
        ''' </summary>
        Public Property MatriculaCompletaNao_seSimInserirApenasX As Char

        Public Property MatriculaCompletaSim_seSimInserirApenasX As Char

        Public Property MoradaAgrupamento As String

        Public Property NFaxEscola As String

        Public Property NomeAgrupamento As String

        Public Property NomeAluno As String

        Public Property NTeleEscola As String

        Public Property NumBeneficiario As String

        Public Property NumeroAluno As String

        Public Property NumeroProcesso As String

        Public Property TemModulosEmAtrasoNao_seNaoInserirApenasX As Char

        Public Property TemModulosEmAtrasoSim_seSimInserirApenasX As Char

        Public Property TurmaInscricao10ano As Char

        Public Property TurmaInscricao11ano As Char

        Public Property TurmaInscricao12ano As Char

        ''' <summary>
        ''' There are only seven fixed slots, so an eighth subject has no place to go.
        ''' </summary>
        Public Property Disciplina1 As String

        Public Property Disciplina2 As String

        Public Property Disciplina3 As String

        Public Property Disciplina4 As String

        Public Property Disciplina5 As String

        Public Property Disciplina6 As String

        Public Property Disciplina7 As String

        ''' <summary>
        ''' Overdue modules also use seven fixed slots, matching the subject slots in number.
        ''' </summary>
        Public Property ModuloEmAtraso1 As String

        Public Property ModuloEmAtraso2 As String

        Public Property ModuloEmAtraso3 As String

        Public Property ModuloEmAtraso4 As String

        Public Property ModuloEmAtraso5 As String

        Public Property ModuloEmAtraso6 As String

        Public Property ModuloEmAtraso7 As String

        Public Property Rubrica As String

    End Class

End Class
