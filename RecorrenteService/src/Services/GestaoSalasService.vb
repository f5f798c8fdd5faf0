' Maintains the catalogue of exam rooms and the rooms assigned to each recovery exam. Catalogue
' methods load a room by primary key or by name, change one field and save; a primary key of zero
' marks "not found" or "not yet saved". GuardaSalasNoExame resolves period, discipline and exam
' from names sent by the caller, then syncs that exam's room links with the DTO room list. Rooms
' are matched by designation there, so room names are expected to be unique.
Imports System.ServiceModel
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Extensions.Collections.Lists
Imports GalmelioMais.Core.Extensions
Imports SubSonic
Imports System.Web
Imports GalmelioDal
Imports GalmelioServices
Imports RecorrenteService.DALDTOs

Namespace Services
Public Class GestaoSalasService
    Public Function DaListaSalasDisponiveis() As List(Of DTOSala)

        ' Only rooms flagged Disponivel are listed; the third DTO argument is always 0 here.
        Dim colSalaParaExame As SalaParaExameCollection = New SalaParaExameCollection().Where(SalaParaExame.Columns.Disponivel, True).Load()
        Dim disciplinaDTOs As New List(Of DTOSala)

        ' Convert SalaParaExame entities to DTOs
        For Each sala In colSalaParaExame
            disciplinaDTOs.Add(New DTOSala(sala.Designacao, sala.Lutacao, 0))
        Next

        Return disciplinaDTOs
    End Function

    Public Function DaListaSalasDaEscola() As List(Of SalaParaExame)
        Dim colSalaParaExame As SalaParaExameCollection = New SalaParaExameCollection().Load()
        Return colSalaParaExame.ToList()
    End Function

    Public Function VerificaSeSalaJaExiste(ByVal nomeSala As String) As Boolean
        ' Loading by Designacao yields an entity with Pk 0 when no row matches, which is what the
        ' check tests.
        Dim sala As New SalaParaExame(SalaParaExame.Columns.Designacao, nomeSala)
        If sala IsNot Nothing AndAlso sala.Pk_SalaParaExame <> 0 Then
            Return True
        End If

        Return False
    End Function

    Public Function VerificaSeSalaEmUso(ByVal idSala As Integer) As Boolean
        ' A room counts as in use if any exam link references it, in any period.
        Dim sala As New SalaNoExame(SalaNoExame.Columns.Fk_SalaParaExame, idSala)
        If sala IsNot Nothing AndAlso sala.Pk_SalaNoExame <> 0 Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Rooms absent from lSalas (compared by primary key) are deleted, and only entries with Pk 0
    ''' are inserted; rooms already stored keep their stored values, since field edits go through
    ''' the Actualiza methods.
    ''' </summary>
    Public Sub GuardaListaSalas(ByVal lSalas As List(Of SalaParaExame))
        Dim colSalas As SalaParaExameCollection = New SalaParaExameCollection().Load()

        For Each Sala As SalaParaExame In colSalas
            Dim idSala As Integer = Sala.Pk_SalaParaExame
            If lSalas.Find(Function(x) x.Pk_SalaParaExame = idSala) Is Nothing Then
                SalaParaExame.Delete(Sala.Pk_SalaParaExame)
            End If
        Next

        For Each sala In lSalas
            If sala.Pk_SalaParaExame = 0 Then
                sala.Save()
            End If
        Next
    End Sub

    Public Function GuardaSala(ByVal sala As SalaParaExame) As SalaParaExame
        sala.Save()
        Return sala
    End Function

    ''' <summary>
    ''' Each Actualiza method loads the room by primary key, changes one column and saves it.
    ''' </summary>
    Public Sub ActualizaLutacao(ByVal lutacao As Integer, ByVal idSala As Integer)
        Dim sala As New SalaParaExame(idSala)
        sala.Lutacao = lutacao
        sala.Save()
    End Sub

    Public Sub ActualizaNomeSala(ByVal nome As String, ByVal idSala As Integer)
        Dim sala As New SalaParaExame(idSala)
        sala.Designacao = nome
        sala.Save()
    End Sub

    Public Sub ActualizaDisponivel(ByVal disp As Boolean, ByVal idSala As Integer)
        Dim sala As New SalaParaExame(idSala)
        sala.Disponivel = disp
        sala.Save()
    End Sub

    Public Sub ApagaSala(ByVal idSala As Integer)
        SalaParaExame.Delete(idSala)
    End Sub

    Public Sub GuardaSalasNoExame(ByVal exame As DTOExamesRecuperacaoDisciplina, epoca As DTOEpocaRecuperacao, ByVal ano As Integer, ByVal nomeDisciplina As String)
        Dim objEpocaRecuperacao As EpocaRecuperacao = DB.Select().From(EpocaRecuperacao.Schema) _
            .Where(EpocaRecuperacao.Columns.Ano).IsEqualTo(ano).And(EpocaRecuperacao.Columns.NomeEpoca).IsEqualTo(epoca.NomeEpoca) _
            .ExecuteAsCollection(Of EpocaRecuperacaoCollection)().FirstOrDefault()
        ' An unknown period name for that year ends the method without any change.
        If objEpocaRecuperacao Is Nothing Then
            Exit Sub
        End If
        Dim nomeDisc As String = nomeDisciplina
        Dim grupoOpcao As Integer = 0

        ' The suffix checks run in order and each replaces from the original name, so the last
        ' matching suffix sets both values: "Matemática (Esp. 12)" becomes "Matemática" with
        ' grupoOpcao 43; without a suffix grupoOpcao stays 0.
        If nomeDisciplina.Contains(" (Geral 10/11)") Then
            grupoOpcao = 21
            nomeDisc = nomeDisciplina.Replace(" (Geral 10/11)", "")
        End If

        If nomeDisciplina.Contains(" (Esp. 10/11)") Then
            grupoOpcao = 24
            nomeDisc = nomeDisciplina.Replace(" (Esp. 10/11)", "")
        End If

        If nomeDisciplina.Contains(" (Esp. 12)") Then
            grupoOpcao = 43
            nomeDisc = nomeDisciplina.Replace(" (Esp. 12)", "")
        End If

        ' The stripped name must equal NomeExtenso exactly, otherwise nothing is saved.
        Dim objDisc As New Disciplina(Disciplina.Columns.NomeExtenso, nomeDisc)
        If objDisc.Pk_Disciplina = 0 Then
            Exit Sub
        End If

        ' The exam is identified by its module IDs string, discipline, period and option group
        ' together.
        Dim objExame As ExameRecuperacao = DB.Select().From(ExameRecuperacao.Schema) _
            .Where(ExameRecuperacao.Columns.IDsModulos).IsEqualTo(exame.Modulos) _
            .And(ExameRecuperacao.Columns.Fk_Disciplina).IsEqualTo(objDisc.Pk_Disciplina) _
            .And(ExameRecuperacao.Columns.Fk_EpocaRecuperacao).IsEqualTo(objEpocaRecuperacao.Pk_EpocaRecuperacao) _
            .And(ExameRecuperacao.Columns.Fk_GrupoOpcaoDisciplinar).IsEqualTo(grupoOpcao) _
            .ExecuteAsCollection(Of ExameRecuperacaoCollection)().FirstOrDefault()

        If objExame Is Nothing OrElse objExame.Pk_ExameRecuperacao = 0 Then
            Exit Sub
        End If

        Dim colSalaNoExame As List(Of SalaNoExame) = (New SalaNoExameCollection()).Where(SalaNoExame.Columns.Fk_ExameRecuperacao, objExame.Pk_ExameRecuperacao).Load().ToList()
        ' Gives the distinct room IDs already linked to this exam.
        Dim colSalas As IEnumerable(Of Integer) = colSalaNoExame.Distinct(SalaNoExame.Columns.Fk_SalaParaExame)
        ' With no linked rooms an empty list is used rather than running an IN query with no
        ' values.
        Dim lSalasParaExame As List(Of SalaParaExame) = If(colSalas.Count = 0, New List(Of SalaParaExame), (New SalaParaExameCollection()).Where(SalaParaExame.Columns.Pk_SalaParaExame, Comparison.In, colSalas).Load().ToList())
        ' All rooms, available or not, are loaded so DTO designations can be mapped to room keys.
        Dim listaSP As List(Of SalaParaExame) = (New SalaParaExameCollection().Load().ToList)

        'Remove que foram deletados
        For Each snm As SalaNoExame In colSalaNoExame
            Dim idSP As Integer = snm.Fk_SalaParaExame
            ' A stored link is removed when its room's designation no longer appears in the DTO
            ' list.
            If exame.ListaSalas.Find(Function(x) x.Designacao = lSalasParaExame.Find(Function(y) y.Pk_SalaParaExame = idSP).Designacao) Is Nothing Then
                SalaNoExame.Delete(snm.Pk_SalaNoExame)
            End If
        Next

        Dim sala As SalaNoExame
        Dim salaP As SalaParaExame
        For Each sl As DTOSala In exame.ListaSalas
            Dim designSP As String = sl.Designacao
            salaP = listaSP.Find(Function(x) x.Designacao = designSP)
            ' DTO rooms whose designation matches no stored room are skipped.
            If salaP Is Nothing Then
                Continue For
            End If
            ' Links deleted above had designations absent from the DTO list, so only surviving
            ' links are updated here; the rest are inserted with the exam and room keys.
            sala = colSalaNoExame.Find(Function(x) x.Fk_SalaParaExame = salaP.Pk_SalaParaExame)
            If sala IsNot Nothing Then
                sala.Lutacao = sl.Lutacao
                sala.Ordem = sl.Ordem
                sala.Save()
            Else
                sala = New SalaNoExame
                sala.Fk_ExameRecuperacao = objExame.Pk_ExameRecuperacao
                sala.Fk_SalaParaExame = salaP.Pk_SalaParaExame
                sala.Lutacao = sl.Lutacao
                sala.Ordem = sl.Ordem
                sala.Save()
            End If
        Next
    End Sub
End Class
End Namespace
