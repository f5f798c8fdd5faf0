' Manages recovery exam periods ("épocas") per school year and answers two role checks for a
' teacher. Periods are read by year and converted to DTOs, or saved by matching on year plus name:
' an update when one exists, an insert otherwise. Saving an active period first clears the active
' flag on every stored period, so the period saved last is the active one that CarregaEpocaActiva
' and VerificaSeEDocenteDeExames look up. Deletion is refused while exams still reference the
' period.
Imports System.ServiceModel
Imports GalmelioDal
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections.ExtensionFunctions
Imports GalmelioMais.Core.Extensions.Collections.Lists
Imports GalmelioMais.Core.Extensions.Reflection
Imports TelsaTraDAL.DAL
Imports GalmelioServices
Imports RecorrenteService.DALDTOs
Imports SubSonic

Namespace Services
Public Class EpocasRecuperacaoService
    Implements IEpocasDeRecuperacao


    ''' <summary>
    ''' The DTO carries only name, active and locked flags, so the primary key and year are dropped
    ''' and callers identify a period by name plus the year they passed in.
    ''' </summary>
    Public Function CarregaEpocasAnoLectivo(anoLectivo As Integer) As List(Of DTOEpocaRecuperacao) Implements IEpocasDeRecuperacao.CarregaEpocasAnoLectivo

        'Post: Load all the epocas for the school year
        Dim epocas As New List(Of DTOEpocaRecuperacao)
        Dim colEpocas As EpocaRecuperacaoCollection = New EpocaRecuperacaoCollection().Where(EpocaRecuperacao.Columns.Ano, anoLectivo).Load()

        'Convert EpocaRecuperacao entities to DTOs
        For Each Epoca In colEpocas
            epocas.Add(New DTOEpocaRecuperacao(Epoca.NomeEpoca, Epoca.Activo, Epoca.Bloqueado))
        Next

        Return epocas
    End Function

    ''' <summary>
    ''' Both the deactivation pass and the later lookup use a single load of every period across all
    ''' years.
    ''' </summary>
    Public Sub GravaEpocaActiva(anoLectivo As Integer, novaEpoca As DTOEpocaRecuperacao) Implements IEpocasDeRecuperacao.GravaEpocaActiva
        'Pre: anoLectivo cannot be zero, the epoca need a valid name.
        'Pos: Save the new epoca

        'Retrieve all the epocas to find out which one was active
        Dim colEpocas As List(Of EpocaRecuperacao) = New EpocaRecuperacaoCollection().Load().ToList()
        Dim epoca As EpocaRecuperacao
        Dim epocas As EpocaRecuperacaoCollection
        ' The active flag is cleared on every loaded period, of any year, and batch-saved before
        ' the target is saved, so after the save only the target holds Activo = True.
        If novaEpoca.EpocaActiva Then
            'If the new epoca is active then deactivate the others
            epocas = New EpocaRecuperacaoCollection
            For Each ep As EpocaRecuperacao In colEpocas
                'Deactivate
                ep.Activo = False
                epocas.Add(ep)
            Next
            epocas.BatchSave()
        End If

        ' A match needs both the same year and the same name; the entity found here is one of the
        ' objects just deactivated, so its Activo is set again below.
        epoca = colEpocas.Find(Function(x) x.Ano = anoLectivo And x.NomeEpoca = novaEpoca.NomeEpoca)
        If epoca Is Nothing Then
            'Insert
            Dim objEpocaRecuperacao As EpocaRecuperacao = New EpocaRecuperacao
            objEpocaRecuperacao.Activo = novaEpoca.EpocaActiva
            objEpocaRecuperacao.Ano = anoLectivo
            ' Addition binds tighter than concatenation, so for anoLectivo 10 this stores "10/11".
            objEpocaRecuperacao.AnoLectivo = anoLectivo & "/" & anoLectivo + 1
            objEpocaRecuperacao.Fk_Escola = 1
            objEpocaRecuperacao.NomeEpoca = novaEpoca.NomeEpoca
            objEpocaRecuperacao.Bloqueado = novaEpoca.EpocaBloqueada
            objEpocaRecuperacao.Save()
        Else
            epoca.Activo = novaEpoca.EpocaActiva
            epoca.Bloqueado = novaEpoca.EpocaBloqueada
            epoca.Save()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the period by its Activo column; GravaEpocaActiva keeps only the most recently
    ''' saved active period flagged.
    ''' </summary>
    Public Function CarregaEpocaActiva() As EpocaRecuperacao Implements IEpocasDeRecuperacao.CarregaEpocaActiva
        Return New EpocaRecuperacao(EpocaRecuperacao.Columns.Activo, True)
    End Function

    ''' <summary>
    ''' An empty string is returned both when no period matches and after a successful delete, so
    ''' the Portuguese message is the only refusal signal.
    ''' </summary>
    Public Function ApagaEpoca(designacao As String, anoletivo As Integer) As String Implements IEpocasDeRecuperacao.ApagaEpoca
        'Pre: designacao and anoletivo provided
        'Post: delete epoca if it has no exams attached to it
        Dim objEpocaRecuperacao As EpocaRecuperacao = DB.Select().From(EpocaRecuperacao.Schema) _
            .Where(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(designacao) _
            .And(EpocaRecuperacao.Columns.Ano).IsEqualTo(anoletivo) _
            .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault()
        If objEpocaRecuperacao Is Nothing Then
            Return ""
        End If

        Dim colExametes As New ExameRecuperacaoCollection
        ' Any exam linked through Fk_EpocaRecuperacao blocks the delete.
        colExametes = colExametes.Where(ExameRecuperacao.Columns.Fk_EpocaRecuperacao, objEpocaRecuperacao.Pk_EpocaRecuperacao).Load()
        If colExametes.Count > 0 Then
            Return "Não pode apagar a época pois existem exames."
        End If

        EpocaRecuperacao.Delete(objEpocaRecuperacao.Pk_EpocaRecuperacao)
        Return ""
    End Function

    ''' <summary>
    ''' The join path runs period to exam to teacher-exam link, filtered on the teacher and on the
    ''' active period, so only exams of the current active period count.
    ''' </summary>
    Public Function VerificaSeEDocenteDeExames(idProfessor As Integer) As Boolean
        ' Carrega a tabela de professor_exame_recuperacao
        Dim tabelaProfessorExame As DataTable = DB.Select(ProfessorExameRecuperacao.Columns.Pk_ProfessorExameRecuperacao) _
            .From(EpocaRecuperacao.Schema) _
            .InnerJoin(ExameRecuperacao.Fk_EpocaRecuperacaoColumn, EpocaRecuperacao.Pk_EpocaRecuperacaoColumn) _
            .InnerJoin(ProfessorExameRecuperacao.Fk_ExameRecuperacaoColumn, ExameRecuperacao.Pk_ExameRecuperacaoColumn) _
            .Where(ProfessorExameRecuperacao.Columns.Fk_Professor).IsEqualTo(idProfessor) _
            .And(EpocaRecuperacao.Columns.Activo).IsEqualTo(True).ExecuteDataSet().Tables(0)

        ' get configurações
        Dim config As New Configuracao(Configuracao.Columns.Fk_Escola, 1)

        ' Verificar se o professor é docente de exames em alguma das épocas
        If tabelaProfessorExame.Rows.Count > 0 AndAlso config.DocenteLancaNotasExames Then
            ' Being assigned is not enough: the school configuration flag DocenteLancaNotasExames
            ' must also be on, otherwise this is False.
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' True when the teacher is the class director (Fk_ProfessorDirectorTurma) of at least one
    ''' class in the given school year.
    ''' </summary>
    Public Function VerificaDT(idProfessor As Integer, anoLetivo As Integer) As Boolean
        Dim tabelaTurma As DataTable = DB.Select() _
            .From(Turma.Schema) _
            .Where(Turma.Columns.AnoLectivo).IsEqualTo(anoLetivo) _
            .And(Turma.Columns.Fk_ProfessorDirectorTurma).IsEqualTo(idProfessor).ExecuteDataSet().Tables(0)

        If tabelaTurma.Rows.Count > 0 Then
            Return True
        End If

        Return False
    End Function
End Class
End Namespace
