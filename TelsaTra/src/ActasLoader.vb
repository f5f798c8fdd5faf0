' Builds an Actas object for one meeting record, from either a pedagogical-team record or a
' course-direction record. Each method loads the record by id, gets the other participants and the
' agenda items from the professor service, and maps them into Elemento and Trabalho lists. It then
' looks up the president and secretary names from the record's foreign keys. Both methods use the
' same ServicoProfessor instance.
Imports GalmelioDal.DALIDENT
Imports GalmelioDestaques
Imports TelsaTraDAL.DAL

Public Class ActasLoader
    ''' <summary>
    ''' Shared by both loaders. It supplies the participant and agenda lists for each kind of
    ''' record.
    ''' </summary>
    Dim ServicoProfessor As New RecorrenteService.Services.ProfessorService
    Dim ServicoCurso As New RecorrenteService.Services.CursoService
    Public Function LoadFrom(ByVal idActa As Integer) As Actas
        Dim Acta As New EquipaPedagogicaActa(idActa)
        Dim Elementos As New List(Of Elemento)
        Dim dtoACtas = ServicoProfessor.DaListaActasOutrosElementos(idActa)
        ' Each returned row becomes one Elemento. If the service returns no rows, Constituintes is
        ' an empty list.
        For Each card In dtoACtas
            Elementos.Add(New Elemento With {.idElemento = card.PK_EquipaPedagogicaActasOutrosElementos,
                                             .NomeElemento = card.Professor,
                                             .NomeDisciplina = card.Disciplina})
        Next

        Dim Trabalhos As New List(Of Trabalho)
        Dim dtoTrabalho = ServicoProfessor.DaListaActasOrdemTrabalhos(idActa)
        For Each trab In dtoTrabalho
            Trabalhos.Add(New Trabalho With {.idTrabalho = trab.PK_EquipaPedagogicaActasOrdemTrabalhos,
                          .TextoTrabalho = trab.Descricao})
        Next

        ' Date, time and president id are copied straight from the loaded record. The names are
        ' filled in afterwards.
        Dim dg = New Actas With {.Constituintes = Elementos, .OrdemTrabalhos = Trabalhos, .Data = Acta.Data, .Hora = Acta.Hora, .idPresidente = Acta.Fk_Presidente}
        ' The name is resolved by building a Professor from the foreign key. That means one
        ' separate lookup each for the president and the secretary.
        Dim Presidente = New GalmelioDal.DALIDENT.Professor(Acta.Fk_Presidente)
        dg.NomePresidente = Presidente.Nome

        Dim Secretario = New GalmelioDal.DALIDENT.Professor(Acta.Fk_Secretario)
        dg.NomeSecretario = Secretario.Nome
        dg.idSecretario = Acta.Fk_Secretario
        dg.TextoActa = Acta.Acta
        dg.ActaBloqueada = Acta.ActaBloqueada

        Return dg

    End Function

    ''' <summary>
    ''' Follows the same steps as LoadFrom. It reads a course-direction record and that record's own
    ''' participant and agenda lists. The returned rows expose the same field names, so the mapping
    ''' is identical.
    ''' </summary>
    Public Function LoadFromActaDC(ByVal idActa As Integer) As Actas
        Dim Acta As New ActasDireccaoCurso(idActa)
        Dim Elementos As New List(Of Elemento)
        Dim dtoACtas = ServicoProfessor.DaListaActasDireccaoCursoOutrosElementos(idActa)
        For Each card In dtoACtas
            Elementos.Add(New Elemento With {.idElemento = card.PK_EquipaPedagogicaActasOutrosElementos,
                                             .NomeElemento = card.Professor,
                                             .NomeDisciplina = card.Disciplina})
        Next

        Dim Trabalhos As New List(Of Trabalho)
        Dim dtoTrabalho = ServicoProfessor.DaListaActasDireccaoCursoOrdemTrabalhos(idActa)
        For Each trab In dtoTrabalho
            Trabalhos.Add(New Trabalho With {.idTrabalho = trab.PK_EquipaPedagogicaActasOrdemTrabalhos,
                          .TextoTrabalho = trab.Descricao})
        Next

        Dim dg = New Actas With {.Constituintes = Elementos, .OrdemTrabalhos = Trabalhos, .Data = Acta.Data, .Hora = Acta.Hora, .idPresidente = Acta.Fk_Presidente}
        Dim Presidente = New GalmelioDal.DALIDENT.Professor(Acta.Fk_Presidente)
        dg.NomePresidente = Presidente.Nome

        Dim Secretario = New GalmelioDal.DALIDENT.Professor(Acta.Fk_Secretario)
        dg.NomeSecretario = Secretario.Nome
        dg.idSecretario = Acta.Fk_Secretario
        dg.TextoActa = Acta.Acta
        dg.ActaBloqueada = Acta.ActaBloqueada

        Return dg

    End Function

End Class
