' Plain data items built by the *Loader classes and kept in the grids' row Tags. They sit in their
' own namespace, imported by the project, so a file's own Imports (e.g. AvaliacaoDTService.Aluno in
' MenuAvaliacaoDT) still take precedence over them.
Namespace Itens

    ''' <summary>A student of the teacher's class/discipline (AlunosLoader).</summary>
    Public Class Aluno
        Public Property Numero As Integer
        Public Property Nome As String
        Public Property Idade As Integer
        Public Property Situacao As String
        Public Property Processo As Integer
        Public Property FK_Aluno As Integer
        Public Property FK_LinhaMatricula As Integer
        Public Property FK_Matricula As Integer
    End Class

    ''' <summary>A behaviour note of an enrolment (ComportamentosLoader).</summary>
    Public Class DadosComportamento
        Public Property idComportamento As Integer
        Public Property Data As Date
        Public Property Hora As String
        Public Property GrauComportamento As String
        Public Property Professor As String
        Public Property Disciplina As String
        Public Property FK_Disciplina As Integer
        Public Property FK_Matricula As Integer
        Public Property FK_Professor As Integer
        Public Property Texto As String
    End Class

    ''' <summary>One absence of a student in a discipline (FaltasLoader).</summary>
    Public Class Falta
        Public Property PK_LinhaMatriculaFalta As Integer
        Public Property FK_TipoFalta As Integer
        Public Property Data As Date
        Public Property Tempo As Integer
        Public Property Tipo As TipoFalta
    End Class

    ''' <summary>A student's absence flags for one summary (FaltasPorAlunoLoader).</summary>
    Public Class FaltaPorAluno
        Public Property PK_LinhaMatriculaFalta As Integer
        Public Property NumeroProcesso As Integer
        Public Property NumeroOrdem As Integer
        Public Property FK_LinhaMatricula As Integer
        Public Property Aluno As String
        Public Property FaltaInjustificada As Integer
        Public Property FaltamMaterial As Integer
        Public Property FaltaJustificada As Integer
        Public Property FaltaDisciplinar As Integer
    End Class

    ''' <summary>A student's absence totals in one discipline (FaltasPorDisciplinaLoader).</summary>
    Public Class FaltasPorDisciplina
        Public Property IdDisciplina As Integer
        Public Property idLinhaMatricula As Integer
        Public Property Disciplina As String
        Public Property FaltasDisciplinares As Integer
        Public Property FaltasInjustificadas As Integer
        Public Property FaltasJustificadas As Integer
        Public Property FaltasMaterial As Integer
        Public Property FaltasRecuperaI As Integer
        Public Property FaltasRecuperaJ As Integer
        Public Property MaximoFaltas As Integer
        Public Property MaximoFaltasInjustificadas As Integer
    End Class

    ''' <summary>One absence of an enrolment, with its discipline and type (MarcacaoFaltasDisciplinasLoader).</summary>
    Public Class MarcacaoFaltasDisciplinas
        Public Property PK_LinhaMatriculaFalta As Integer
        Public Property Data As Date
        Public Property Disciplina As String
        Public Property FK_Disciplina As Integer
        Public Property FK_TipoFalta As Integer
        Public Property Abreviatura_Falta As String
        Public Property ID_TempoLectivo As Integer
        Public Property Tempo As Integer
        Public Property FaltasInjustificadas As Boolean
        Public Property FaltasJustificadas As Boolean
        Public Property FaltasMaterial As Boolean
        Public Property FaltasDisciplinares As Boolean
    End Class

    ''' <summary>Code and text of a disciplinary reason.</summary>
    Public Class Motivo
        Public Property CodigoMotivo As Integer
        Public Property TextoMotivo As String
    End Class

    ''' <summary>Code and text of a disciplinary measure.</summary>
    Public Class Medida
        Public Property CodigoMedida As Integer
        Public Property TextoMedida As String
    End Class

    ''' <summary>A disciplinary record of a student (ProcessosDisciplinaresLoader).</summary>
    Public Class ProcessoDisciplinar
        Public Property PK_RegistoDisciplinar As Integer
        Public Property NumProcessoDisciplinar As String
        Public Property DataOcorrencia As Date
        Public Property Motivo As String
        Public Property Medida As String
        Public Property DataMedida As String
        Public Property TextoObservacoes As String
        Public Property NovoMotivo As TelsaTra.Itens.Motivo
        Public Property NovaMedida As TelsaTra.Itens.Medida
    End Class

    ''' <summary>A lesson summary in the summaries list (SumariosLoader).</summary>
    Public Class Sumario
        Public Property idSumario As Integer
        Public Property Data_Texto As String
        Public Property TextoSumario As String
        Public Property TemAnexos As Boolean
    End Class

    ''' <summary>A class/course director summary (SumariosPorCargoLoader).</summary>
    Public Class SumarioPorCargo
        Public Property PK_SumarioCargo As Integer
        Public Property Data As Date
        Public Property TipoSumario As String
        Public Property TextoSumario As String
    End Class

    ''' <summary>The stored data of a class/course director summary (DadosSumarioLoader).</summary>
    Public Class DadosSumario
        Public Property PK_Sumario As Integer
        Public Property Data As Date
        Public Property Tempo As String
        Public Property TextoSumario As String
    End Class

    ''' <summary>The stored data of a lesson summary (DetalhesSumariosLoader).</summary>
    Public Class DetalheSumario
        Public Property Data As Date
        Public Property FK_TempoLectivo As Integer
        Public Property FK_DistribuicaoModulo As Integer
        Public Property NumeroSumario As Integer
        Public Property TextoSumario As String
        Public Property HoraInicio As String
        Public Property HoraFim As String
    End Class

    ''' <summary>A discipline (and shift) that can be summarised (DisciplinasAulasLoader).</summary>
    Public Class DisciplinaAulas
        Public Property idDisciplina As Integer
        Public Property idOfertaTurno As Integer
        Public Property IDDisciplinaIDOfertaTurno As String
        Public Property Disciplina As String
        Public Property FKGrupoAulasConjuntas As Integer
    End Class

    ''' <summary>An entry of the teacher/class agenda for a day (AgendaLoader).</summary>
    Public Class DTOAgenda
        Public Property PK_ProfessorAgenda As Integer
        Public Property FK_Disciplina As Integer
        Public Property FK_Professor As Integer
        Public Property Disciplina As String
        Public Property HoraInicio As String
        Public Property HoraTermo As String
        Public Property Descricao As String
        Public Property Data As Date
        Public Property CreatedOn As Date
    End Class

    ''' <summary>An extra member of a class council (ActasLoader).</summary>
    Public Class Elemento
        Public Property idElemento As Integer
        Public Property NomeElemento As String
        Public Property NomeDisciplina As String
    End Class

    ''' <summary>An agenda item of a class council (ActasLoader).</summary>
    Public Class Trabalho
        Public Property idTrabalho As Integer
        Public Property TextoTrabalho As String
    End Class

    ''' <summary>Minutes of a class council with its members and agenda (ActasLoader).</summary>
    Public Class Actas
        Public Property Constituintes As List(Of Elemento)
        Public Property OrdemTrabalhos As List(Of Trabalho)
        Public Property Data As Date
        Public Property Hora As String
        Public Property idPresidente As Integer
        Public Property NomePresidente As String
        Public Property idSecretario As Integer
        Public Property NomeSecretario As String
        Public Property TextoActa As String
        Public Property ActaBloqueada As Boolean
    End Class

    ''' <summary>A report button found on a screen, for the report list (PrintHelper.ListagemRelatorios).</summary>
    Public Class Relatorio
        Public Property NomeReduzido As String
        Public Property NomeExtenso As String
        Public Property Botao As IAmReportButton
        Public Property Controlo As String

        Public Sub New(nomeReduzido As String, nomeExtenso As String, botao As IAmReportButton, controlo As String)
            Me.NomeReduzido = nomeReduzido
            Me.NomeExtenso = nomeExtenso
            Me.Botao = botao
            Me.Controlo = controlo
        End Sub
    End Class

    ''' <summary>Details of a student; JEncarregadoEduNew declares a field of this type and keeps none.</summary>
    Public Class DetalhesAluno
    End Class

    ''' <summary>
    ''' A company of the students' internships, carried by the bus message DadosEmpresaAlterados; the
    ''' internship screens that fill it are not part of the program.
    ''' </summary>
    Public Class Empresa
    End Class
End Namespace
