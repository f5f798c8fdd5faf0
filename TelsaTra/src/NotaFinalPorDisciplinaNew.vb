' Shows the final grades of every subject in a student's qualification record and lets the user
' edit them, rebuild them from module grades and derive the course averages from them. All methods
' share `_habilitacao`, which `PopulateForm` sets and every handler expects to be present. Each
' grid row carries its subject object in `Tag`. Grid edits, module panel saves and recalculations
' change that shared record in memory. The subject list reaches the service only through
' `btGravar`. Removing a subject, adding subjects or changing a formation letter calls the service
' at once. A recalculation runs `CalculaClassificacaoDisciplinas`, then `ChecPodeCalcularMedias`,
' then `Escolhas`, and then a course-specific `Calc*` function, which writes `MediaCurso` and
' `MediaAcessoES`.
Imports Gizmox.WebGUI.Forms
Imports System.Runtime.InteropServices
Imports RecorrenteService
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Web.Extensions.UI
Imports System.Text


Public Class NotaFinalPorDisciplinaNew

    ''' <summary>
    ''' Service used for every persistence call in this class: saving the subject list, removing and
    ''' adding subjects, and updating a subject's formation component.
    ''' </summary>
    Dim sHab As New HabilitacoesServiceNew()
    ''' <summary>
    ''' Tracks unsaved changes. `Load` binds it to `btGravar` and to the grid, and `PopulateForm`
    ''' switches it off while it fills controls.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' The record being edited, set by `PopulateForm`. Grades and averages are written straight
    ''' onto this object, so they stay on it until something saves them.
    ''' </summary>
    Private _habilitacao As DTOHabilitacaoDoAluno

    ''' <summary>
    ''' Must run before any button or grid event, because every handler dereferences `_habilitacao`.
    ''' It refills the grid and the summary panel from the given record.
    ''' </summary>
    Public Sub PopulateForm(ByVal habilitacaoSelecionada As DTOHabilitacaoDoAluno)
        ' Warnings are off while the grid is filled, so rows added by code do not count as user
        ' edits. They are switched back on after both fills finish.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _habilitacao = habilitacaoSelecionada
        ' When the module panel saves, it raises this event with the new module list and the
        ' subject key. That keeps the in-memory record in step with the panel.
        AddHandler ClassificacaoPorModuloNew1.GuardouModulosDisciplina, AddressOf RecebeDadosGuardadosModulos
        PreencheDisciplinasHabilitacoes()
        DadosHabilitacoesNew1.PopulateForm(habilitacaoSelecionada)


        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Public Sub Clean()
        DGNotaFinalPorDisciplina.Clear()
        ClassificacaoPorModuloNew1.Clean()
    End Sub

    ''' <summary>
    ''' Replaces a subject's module list with the one saved in the module panel. The next
    ''' recalculation then uses the new module grades.
    ''' </summary>
    Private Sub RecebeDadosGuardadosModulos(listaParaGuardar As List(Of DTOHabilitacaoDisciplinaModulo), ByVal pkDisciplinas As Integer)
        ' `Find` returns `Nothing` when no subject has this key, and setting `ListaModulos` on it
        ' then throws. The key must belong to a subject already in the list.
        _habilitacao.ListaDisciplinasHabilitacao.Find(Function(x) x.PK_HabilitacoesREcorrenteDisciplina = pkDisciplinas).ListaModulos = listaParaGuardar
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from `_habilitacao`, clearing the module panel and the rows first. That
    ''' lets every change elsewhere call it as a full refresh.
    ''' </summary>
    Private Sub PreencheDisciplinasHabilitacoes()
        ClassificacaoPorModuloNew1.Clean()
        DGNotaFinalPorDisciplina.Clear()
        ' Rows follow the subjects' `Ordem` value, not the list order. Removals therefore do not
        ' disturb the display order.
        For Each disc In _habilitacao.ListaDisciplinasHabilitacao.OrderBy(Function(x) x.Ordem)
            Dim siglaDisciplina As String

            ' Formation letter column: component 1 shows "G", component 2 shows "E", and anything
            ' else shows empty. `CellValueChanged` applies the reverse mapping when the user edits
            ' this column.
            Select Case disc.FK_Componente

                Case 1
                    siglaDisciplina = "G"
                Case 2
                    siglaDisciplina = "E"
                Case Else
                    siglaDisciplina = ""
            End Select

            Dim nomeDisciplinas = ""


            ' Groups 21, 24 and 43 append a suffix to the displayed name. Any other group shows
            ' the bare subject name.
            Select Case disc.FK_GrupoOpcaoDisciplinar

                Case 21
                    nomeDisciplinas = " (Geral 10/11)"
                Case 24
                    nomeDisciplinas = " (Esp. 10/11)"
                Case 43
                    nomeDisciplinas = " (Esp. 12)"
                Case Else

            End Select


            DGNotaFinalPorDisciplina.Rows.Add(siglaDisciplina, disc.NomeDisciplina & nomeDisciplinas, disc.ClassificacaoFinal)
            ' The subject object rides on the row. Click, edit, value-change and delete handlers
            ' read it back from `Tag` and change the same instance held in `_habilitacao`.
            DGNotaFinalPorDisciplina.LastRow.Tag = disc
        Next
    End Sub


    Private Sub DGNotaFinalPorDisciplina_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGNotaFinalPorDisciplina.CellBeginEdit


    End Sub



    ''' <summary>
    ''' Loads the module panel for the clicked row's subject. The panel saves back through
    ''' `RecebeDadosGuardadosModulos`.
    ''' </summary>
    Private Sub DGNotaFinalPorDisciplina_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGNotaFinalPorDisciplina.CellClick

        If DGNotaFinalPorDisciplina.CurrentRow Is Nothing Then Exit Sub

        ' The row's `Tag` is the subject object itself, so edits made in the panel apply to the
        ' record this form holds.
        Dim habObj = CType(DGNotaFinalPorDisciplina.CurrentRow.Tag, DTOHabilitacaoDisciplina)

        ClassificacaoPorModuloNew1.PopulateForm(habObj, _habilitacao.FK_Aluno)

    End Sub

    ''' <summary>
    ''' Sends the whole in-memory subject list, including recalculated or hand-edited final grades,
    ''' to the service along with the current user type.
    ''' </summary>
    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click

        sHab.GuardaDisciplinas(_habilitacao.ListaDisciplinasHabilitacao, UserHelper.NomeTipoUtilizadorPrograma)

    End Sub

    Private Sub btRecalcular_Click(sender As Object, e As EventArgs) Handles btRecalcular.Click
        ' The recalculation runs only as the Yes callback of this confirmation, because it
        ' overwrites every subject's final grade.
        MyMsg.YN("Calcular a Classificação Final de todas as disciplinas?", AddressOf CalculaClassificacaoDisciplinas)
    End Sub

    ''' <summary>
    ''' Rebuilds each subject's final grade from its module grades. Modules with administrative
    ''' approval are ignored.
    ''' </summary>
    Private Sub CalculaClassificacaoDisciplinas()
        Me.Cursor = Cursors.WaitCursor


        For Each disc In _habilitacao.ListaDisciplinasHabilitacao

            Dim contador = 0
            Dim notaD = 0.0


            ' Normal modules count one each, but only when their grade is non-zero. Ungraded
            ' modules are left out of both the sum and the count.
            For Each mod1 In disc.ListaModulos.Where(Function(x) Not x.NotaEquivalencia And Not x.AprovacaoAdm)

                If mod1.Nota <> 0.0 Then
                    contador += 1
                    notaD += mod1.Nota
                End If

            Next

            ' All equivalence modules are averaged and rounded first, and that result counts as a
            ' single module. Example: equivalence grades 15 and 16 average 15.5, which rounds to
            ' 16.
            Dim listaModulosComEquiv = disc.ListaModulos.Where(Function(x) x.NotaEquivalencia And Not x.AprovacaoAdm)

            Dim contadorEquiv = 0
            Dim notaEquiv = 0.0

            For Each equiv In listaModulosComEquiv
                contadorEquiv += 1
                notaEquiv += equiv.Nota

            Next

            ' `Count` re-runs the deferred filter, which is harmless here because the module list
            ' has not changed since the loop.
            If listaModulosComEquiv.Count > 0 Then
                contador += 1
                notaD += Math.Round(notaEquiv / contadorEquiv, 0, MidpointRounding.AwayFromZero)
            End If


            ' Modules with a non-zero grade are compared with all non-administrative modules. The
            ' final grade is overwritten only when every counted module has a grade.
            Dim totalModNotaNoAdm = disc.ListaModulos.Where(Function(x) x.Nota <> 0.0 And Not x.AprovacaoAdm).Count
            Dim total = disc.ListaModulos.Where(Function(x) Not x.AprovacaoAdm).Count

            ' With no graded modules the final becomes 0. If some module is still ungraded, the
            ' previous final is kept. Example: normal grades 12 and 13 plus the equivalence value
            ' 16 give 41/3 = 13.67, which rounds to 14.
            If contador = 0 Then
                disc.ClassificacaoFinal = 0.0
            ElseIf totalModNotaNoAdm = total Then

                disc.ClassificacaoFinal = Math.Round(notaD / contador, 0, MidpointRounding.AwayFromZero)

            End If

        Next

        Me.Cursor = Cursors.Default
        ' The grid is refreshed before the averages step, so the new finals are visible even if
        ' that step opens a dialog.
        PreencheDisciplinasHabilitacoes()
        ChecPodeCalcularMedias()
    End Sub


    ''' <summary>
    ''' Collects specialty-component subjects (component 2) that have a non-zero final, split by
    ''' module count: three modules or six modules.
    ''' </summary>
    Private Sub ChecPodeCalcularMedias()
        Dim disciplinasBienalDone = _habilitacao.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Componente = 2 And x.ListaModulos.Count = 3 And x.ClassificacaoFinal <> 0.0).ToList
        Dim disciplinasAnuaDone = _habilitacao.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Componente = 2 And x.ListaModulos.Count = 6 And x.ClassificacaoFinal <> 0.0).ToList

        ' With more than one subject in either group, the user picks the combination in a dialog,
        ' which reports back through `Escolhas`. Otherwise every eligible subject is used
        ' directly.
        If disciplinasBienalDone.Count > 1 Or disciplinasAnuaDone.Count > 1 Then
            'escolher combinação de disciplinas

            'abrir popup com as disciplinas e deixar escolher;
            Dim j As New JEscolheDiscParaMedia
            j.PopulateForm(disciplinasAnuaDone, disciplinasBienalDone)
            'mandamos anuais , bienais
            AddHandler j.Escolhas, AddressOf Escolhas

            j.ShowDialog()
        Else


            ' The first list holds the ids of six-module subjects and the second the ids of
            ' three-module subjects. `Escolhas` receives them in that order whatever its parameter
            ' names say.
            Escolhas(disciplinasAnuaDone.Select(Function(x) x.FK_Disciplina).Distinct.ToList, disciplinasBienalDone.Select(Function(x) x.FK_Disciplina).Distinct.ToList)

        End If
    End Sub

    ''' <summary>
    ''' Chooses the average calculation from the course's internal code. It then tells the user the
    ''' outcome and refreshes the summary panel.
    ''' </summary>
    Private Sub Escolhas(lIdBienal As List(Of Integer), lIdAnual As List(Of Integer))
        Dim curso = New TelsaTraDAL.DAL.Curso(_habilitacao.FK_Curso)

        'calcule média
        Dim resCalc As Boolean = False

        ' Codes 1 and 2, 20, 5 and 3 each have a calculation. Code 4 and any other code leave
        ' `resCalc` False, so no average is produced.
        Select Case CInt(curso.CodigoInterno)

            Case 1, 2
                resCalc = CalcCienciasESocEco(lIdAnual, lIdBienal)

            Case 20
                resCalc = CalcLingHumanidades(lIdAnual, lIdBienal)

            Case 5
                resCalc = CalcArtes(lIdAnual, lIdBienal)

            Case 3
                resCalc = CalcCienciasSocHum(lIdAnual, lIdBienal)

            Case 4 ' Tecnologicos e Profissionais Decidido em 2016.02.04

        End Select

        ' On failure, an existing non-zero average is kept only if the user declines to clear it.
        ' Success leaves the averages in memory, so they still need saving.
        If Not resCalc And _habilitacao.MediaCurso <> 0 Then
            MyMsg.YN("As classificações finais das disciplinas não permitem o calculo de uma média final, quer limpar as médias?", AddressOf LimpaMedias)
        ElseIf Not resCalc Then

            MyMsg.W("Não é possivel calcular a média final.")

        Else
            MyMsg.W("Operação concluido com sucesso." & vbCrLf & "Atenção! Os dados não ficam automáticamente gravados")
        End If

        ' Refreshes the summary panel on every path, so it shows whatever averages now sit on
        ' `_habilitacao`.
        DadosHabilitacoesNew1.PopulateForm(_habilitacao)

    End Sub

    ''' <summary>
    ''' Zeroes both averages in memory only. Nothing is saved until the record is persisted.
    ''' </summary>
    Private Sub LimpaMedias()
        _habilitacao.MediaCurso = 0.0
        _habilitacao.MediaAcessoES = 0.0

        DadosHabilitacoesNew1.PopulateForm(_habilitacao)
    End Sub

    ''' <summary>
    ''' Takes fixed slots in turn and then the remaining specialty subjects, and returns False as
    ''' soon as a required slot is empty. Unlike the other `Calc*` functions, it takes a plain,
    ''' unweighted mean and leaves `DataCartaCurso` untouched.
    ''' </summary>
    Private Function CalcCienciasSocHum(lIdDisciplinaAnual As List(Of Integer), lIdDiscplinaBi As List(Of Integer)) As Boolean

        'clona uma habilitação para poder apagar discipinas já usadas
        Dim hC As DTOHabilitacaoDoAluno = UiExtensions.DeepClone(_habilitacao)
        Dim media = 0.0
        Dim contador = 0

        'Seleccionamos uma disciplina bieanual

        Dim disciplinas = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(578, 897) And x.ClassificacaoFinal <> 0.0)

        ' The filter is deferred, so `Count` and `First` each re-run it against `hC`'s current
        ' list. `First` must be read before the `Remove` that follows.
        If disciplinas.Count = 0 Then
            Return False
        Else

            media = media + disciplinas.First.ClassificacaoFinal
            contador = contador + 1

            ' Removing the chosen subject from `hC`'s list keeps it out of the later filters, so
            ' no subject is counted twice.
            hC.ListaDisciplinasHabilitacao.Remove(disciplinas.First)
        End If

        'Seleccionamos uma disciplina anual

        Dim discAnual = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(17, 20, 274, 275, 331, 333, 399, 401, 898) And x.FK_GrupoOpcaoDisciplinar = 21 And x.ClassificacaoFinal <> 0.0)
        If discAnual.Count = 0 Then
            Return False
        Else
            media += discAnual.First.ClassificacaoFinal
            contador += 1
            hC.ListaDisciplinasHabilitacao.Remove(discAnual.First)
        End If

        'Seleccionamos a disciplina de MACS, seja a MACS ou a bienal

        Dim disMACS = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 310 And x.ClassificacaoFinal <> 0.0)

        If disMACS.Count = 0 Then
            Return False
        Else
            media += disMACS.First.ClassificacaoFinal
            contador += 1
            hC.ListaDisciplinasHabilitacao.Remove(disMACS.First) ' Já não pode ser usado nas calculos seguintes

        End If

        'Seleccionamos a disciplina de Francês

        Dim discOpcao = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 810 And x.ClassificacaoFinal <> 0.0)

        ' This slot is optional. A missing subject here adds nothing and does not fail the
        ' calculation.
        If discOpcao.Count > 0 Then
            media += discOpcao.First.ClassificacaoFinal
            contador += 1
            hC.ListaDisciplinasHabilitacao.Remove(discOpcao.First)

        End If

        'Seleciona disciplia obrigatória

        Dim discObrigatoria = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 370 And x.ClassificacaoFinal <> 0.0)

        If discObrigatoria.Count = 0 Then
            Return False
        Else
            media += discObrigatoria.First.ClassificacaoFinal
            contador += 1
            hC.ListaDisciplinasHabilitacao.Remove(discObrigatoria.First)
        End If

        ' The remaining three-module subjects are matched against the first parameter and the
        ' six-module ones against the second. This agrees with the order in which `Escolhas`
        ' passes its lists.
        Dim _discBienaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDisciplinaAnual.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 3 And x.ClassificacaoFinal <> 0.0).ToList
        Dim _discAnuaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDiscplinaBi.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 6 And x.ClassificacaoFinal <> 0.0).ToList

        ' At least two remaining six-module subjects are required. The three-module ones are
        ' optional.
        If _discAnuaisRestantes.Count < 2 Then
            Return False
        Else
            For Each disciplina In _discAnuaisRestantes
                media = media + disciplina.ClassificacaoFinal
                contador = contador + 1

            Next

            For Each disciplina In _discBienaisRestantes

                media = media + disciplina.ClassificacaoFinal
                contador = contador + 1

            Next

            ' Plain mean of every counted final. Example: 14, 15, 16, 12, 13 and 17 give 87/6 =
            ' 14.5, and `MediaCurso` rounds it away from zero to 15.
            Dim resDivisao = media / contador

            Dim roundValue = Math.Round(resDivisao, 0, MidpointRounding.AwayFromZero)

            _habilitacao.MediaCurso = roundValue

            ' The access average is the mean truncated, not rounded, to one decimal and then
            ' scaled by ten. Example: 14.37 becomes 14.3 and then 143.
            _habilitacao.MediaAcessoES = Math.Truncate(F_Truncate(resDivisao, 1) * 10)

            Return True
        End If
    End Function

    ''' <summary>
    ''' Pairs a grade with a weight taken from the module count: 3 modules gives weight 1, 6 gives 2
    ''' and 9 gives 3. Any other count gives weight 0, so that subject adds nothing to the weighted
    ''' mean.
    ''' </summary>
    Private Function GetValorDisciplina(nota As Double, modulos As List(Of DTOHabilitacaoDisciplinaModulo)) As Tuple(Of Double, Integer)

        Dim numModulos = 0

        If modulos.Count = 3 Then
            numModulos = 1
        End If

        If modulos.Count = 6 Then
            numModulos = 2
        End If

        If modulos.Count = 9 Then
            numModulos = 3
        End If

        Return Tuple.Create(nota, numModulos)

    End Function

    ''' <summary>
    ''' Uses the same slot sequence as `CalcCienciasSocHum`, with subject 463 in the required last
    ''' fixed slot. It averages with the module-count weights from `GetValorDisciplina` instead of a
    ''' plain mean.
    ''' </summary>
    Private Function CalcCienciasESocEco(lIdDisciplinaAnual As List(Of Integer), lIdDiscplinaBi As List(Of Integer)) As Boolean

        'clona uma habilitação para poder apagar discipinas já usadas
        Dim hC As DTOHabilitacaoDoAluno = UiExtensions.DeepClone(_habilitacao)
        Dim listaValoresDisciplinas As New List(Of Tuple(Of Double, Integer))

        'Seleccionamos uma bienal
        Dim discBienal = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(578, 897) And x.ClassificacaoFinal <> 0.0)

        If discBienal.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discBienal.First.ClassificacaoFinal, discBienal.First.ListaModulos))

            hC.ListaDisciplinasHabilitacao.Remove(discBienal.First)
        End If

        'Seleccionamos uma disciplina anual

        Dim discAnual = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(17, 20, 274, 275, 331, 333, 399, 401, 898) And x.FK_GrupoOpcaoDisciplinar = 21 And x.ClassificacaoFinal <> 0.0)
        If discAnual.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discAnual.First.ClassificacaoFinal, discAnual.First.ListaModulos))

            hC.ListaDisciplinasHabilitacao.Remove(discAnual.First)
        End If

        'Seleccionamos a disciplina de MACS, seja a MACS ou a bienal
        Dim disMACS = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 310 And x.ClassificacaoFinal <> 0.0)

        If disMACS.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(disMACS.First.ClassificacaoFinal, disMACS.First.ListaModulos))
            hC.ListaDisciplinasHabilitacao.Remove(disMACS.First) ' Já não pode ser usado nas calculos seguintes

        End If

        'Seleccionamos a disciplina de Francês
        Dim discOpcao = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 810 And x.ClassificacaoFinal <> 0.0)

        If discOpcao.Count > 0 Then
            listaValoresDisciplinas.Add(GetValorDisciplina(discOpcao.First.ClassificacaoFinal, discOpcao.First.ListaModulos))
            hC.ListaDisciplinasHabilitacao.Remove(discOpcao.First)
        End If

        'Seleccionamos a disciplina de Geometria
        Dim discGeo = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 463 And x.ClassificacaoFinal <> 0.0)

        If discGeo.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discGeo.First.ClassificacaoFinal, discGeo.First.ListaModulos))
            hC.ListaDisciplinasHabilitacao.Remove(discGeo.First)
        End If

        Dim _discBienaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDisciplinaAnual.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 3 And x.ClassificacaoFinal <> 0.0).ToList
        Dim _discAnuaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDiscplinaBi.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 6 And x.ClassificacaoFinal <> 0.0).ToList

        If _discAnuaisRestantes.Count < 2 Then
            Return False
        Else
            For Each dis In _discAnuaisRestantes

                listaValoresDisciplinas.Add(GetValorDisciplina(dis.ClassificacaoFinal, dis.ListaModulos))

            Next

            For Each dis In _discBienaisRestantes

                listaValoresDisciplinas.Add(GetValorDisciplina(dis.ClassificacaoFinal, dis.ListaModulos))

            Next

            ' Weighted mean: each grade is multiplied by its weight, and the sum is divided by the
            ' total weight. Example: 14 with weight 1, 16 with weight 2 and 12 with weight 3 give
            ' 82/6 = 13.67, so `MediaCurso` is 14 and `MediaAcessoES` is 136.
            Dim resDivisao = listaValoresDisciplinas.Sum(Function(x) x.Item1 * x.Item2) / listaValoresDisciplinas.Sum(Function(x) x.Item2)

            Dim roundValue = Math.Round(resDivisao, 0, MidpointRounding.AwayFromZero)

            _habilitacao.MediaCurso = roundValue

            _habilitacao.MediaAcessoES = Math.Truncate(F_Truncate(resDivisao, 1) * 10)

            ' A letter date still equal to the placeholder this code compares against is set to
            ' today. An existing date is kept.
            If _habilitacao.DataCartaCurso = #1/1/1900# Then
                _habilitacao.DataCartaCurso = Now.Date
            End If


            Return True
        End If
    End Function


    ''' <summary>
    ''' Same weighted scheme and slots as `CalcCienciasESocEco`, except that there is no optional
    ''' slot and subject 370 fills the last required slot.
    ''' </summary>
    Private Function CalcLingHumanidades(lIdDisciplinaAnual As List(Of Integer), lIdDiscplinaBi As List(Of Integer)) As Boolean
        Dim hC As DTOHabilitacaoDoAluno = UiExtensions.DeepClone(_habilitacao)
        Dim listaValoresDisciplinas As New List(Of Tuple(Of Double, Integer))

        'Seleccionamos uma bienal
        Dim discBienal = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(578, 897) And x.ClassificacaoFinal <> 0.0)

        If discBienal.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discBienal.First.ClassificacaoFinal, discBienal.First.ListaModulos))

            hC.ListaDisciplinasHabilitacao.Remove(discBienal.First)
        End If

        'Seleccionamos uma  anual

        Dim discAnual = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(17, 20, 274, 275, 331, 333, 399, 401, 898) And x.FK_GrupoOpcaoDisciplinar = 21 And x.ClassificacaoFinal <> 0.0)
        If discAnual.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discAnual.First.ClassificacaoFinal, discAnual.First.ListaModulos))

            hC.ListaDisciplinasHabilitacao.Remove(discAnual.First)
        End If

        'Seleccionamos a disciplina de MACS, seja a MACS ou a bienal
        Dim disMACS = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 310 And x.ClassificacaoFinal <> 0.0)

        If disMACS.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(disMACS.First.ClassificacaoFinal, disMACS.First.ListaModulos))
            hC.ListaDisciplinasHabilitacao.Remove(disMACS.First) ' Já não pode ser usado nas calculos seguintes

        End If

        'Seleciona disciplina obrigatória
        Dim discGeo = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 370 And x.ClassificacaoFinal <> 0.0)

        If discGeo.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discGeo.First.ClassificacaoFinal, discGeo.First.ListaModulos))
            hC.ListaDisciplinasHabilitacao.Remove(discGeo.First)
        End If

        Dim _discBienaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDisciplinaAnual.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 3 And x.ClassificacaoFinal <> 0.0).ToList
        Dim _discAnuaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDiscplinaBi.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 6 And x.ClassificacaoFinal <> 0.0).ToList


        If _discAnuaisRestantes.Count < 2 Then
            Return False
        Else
            For Each dis In _discAnuaisRestantes

                listaValoresDisciplinas.Add(GetValorDisciplina(dis.ClassificacaoFinal, dis.ListaModulos))

            Next

            For Each dis In _discBienaisRestantes

                listaValoresDisciplinas.Add(GetValorDisciplina(dis.ClassificacaoFinal, dis.ListaModulos))

            Next

            Dim resDivisao = listaValoresDisciplinas.Sum(Function(x) x.Item1 * x.Item2) / listaValoresDisciplinas.Sum(Function(x) x.Item2)

            Dim roundValue = Math.Round(resDivisao, 0, MidpointRounding.AwayFromZero)

            _habilitacao.MediaCurso = roundValue

            _habilitacao.MediaAcessoES = Math.Truncate(F_Truncate(resDivisao, 1) * 10)

            If _habilitacao.DataCartaCurso = #1/1/1900# Then
                _habilitacao.DataCartaCurso = Now.Date
            End If

            Return True
        End If
    End Function

    ''' <summary>
    ''' Same weighted scheme and slots as `CalcLingHumanidades`, except that subject 160 fills the
    ''' last required slot.
    ''' </summary>
    Private Function CalcArtes(lIdDisciplinaAnual As List(Of Integer), lIdDiscplinaBi As List(Of Integer)) As Boolean
        Dim hC As DTOHabilitacaoDoAluno = UiExtensions.DeepClone(_habilitacao)
        Dim listaValoresDisciplinas As New List(Of Tuple(Of Double, Integer))


        'Seleccionamos uma bienal
        Dim discBienal = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(578, 897) And x.ClassificacaoFinal <> 0.0)

        If discBienal.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discBienal.First.ClassificacaoFinal, discBienal.First.ListaModulos))

            hC.ListaDisciplinasHabilitacao.Remove(discBienal.First)
        End If

        'Seleccionamos uma  anual

        Dim discAnual = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina.isIn(17, 20, 274, 275, 331, 333, 399, 401, 898) And x.FK_GrupoOpcaoDisciplinar = 21 And x.ClassificacaoFinal <> 0.0)
        If discAnual.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discAnual.First.ClassificacaoFinal, discAnual.First.ListaModulos))

            hC.ListaDisciplinasHabilitacao.Remove(discAnual.First)
        End If

        'Seleccionamos a disciplina de MACS, seja a MACS ou a bienal
        Dim disMACS = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 310 And x.ClassificacaoFinal <> 0.0)

        If disMACS.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(disMACS.First.ClassificacaoFinal, disMACS.First.ListaModulos))
            hC.ListaDisciplinasHabilitacao.Remove(disMACS.First) ' Já não pode ser usado nas calculos seguintes

        End If

        'Seleccionamos a disciplina de Geometria
        Dim discGeo = hC.ListaDisciplinasHabilitacao.Where(Function(x) x.FK_Disciplina = 160 And x.ClassificacaoFinal <> 0.0)

        If discGeo.Count = 0 Then
            Return False
        Else
            listaValoresDisciplinas.Add(GetValorDisciplina(discGeo.First.ClassificacaoFinal, discGeo.First.ListaModulos))
            hC.ListaDisciplinasHabilitacao.Remove(discGeo.First)
        End If

        Dim _discBienaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDisciplinaAnual.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 3 And x.ClassificacaoFinal <> 0.0).ToList
        Dim _discAnuaisRestantes = hC.ListaDisciplinasHabilitacao.Where(Function(x) lIdDiscplinaBi.Contains(x.FK_Disciplina) And x.ListaModulos.Count = 6 And x.ClassificacaoFinal <> 0.0).ToList


        If _discAnuaisRestantes.Count < 2 Then
            Return False
        Else
            For Each dis In _discAnuaisRestantes

                listaValoresDisciplinas.Add(GetValorDisciplina(dis.ClassificacaoFinal, dis.ListaModulos))

            Next

            For Each dis In _discBienaisRestantes

                listaValoresDisciplinas.Add(GetValorDisciplina(dis.ClassificacaoFinal, dis.ListaModulos))

            Next

            Dim resDivisao = listaValoresDisciplinas.Sum(Function(x) x.Item1 * x.Item2) / listaValoresDisciplinas.Sum(Function(x) x.Item2)

            Dim roundValue = Math.Round(resDivisao, 0, MidpointRounding.AwayFromZero)

            _habilitacao.MediaCurso = roundValue

            _habilitacao.MediaAcessoES = Math.Truncate(F_Truncate(resDivisao, 1) * 10)

            If _habilitacao.DataCartaCurso = #1/1/1900# Then
                _habilitacao.DataCartaCurso = Now.Date
            End If

            Return True

        End If
    End Function

    ''' <summary>
    ''' Validates a hand-typed final grade. A non-numeric or out-of-range value puts the subject's
    ''' stored grade back in the cell, and a valid one is written to the subject object.
    ''' </summary>
    Private Sub DGNotaFinalPorDisciplina_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGNotaFinalPorDisciplina.CellEndEdit

        Dim disc = CType(DGNotaFinalPorDisciplina.CurrentRow.Tag, DTOHabilitacaoDisciplina)

        If DGNotaFinalPorDisciplina.Columns(e.ColumnIndex).Name = dgtClassificacaoFinal.Name Then
            If Not IsNumeric((DGNotaFinalPorDisciplina.CurrentRow.Cells(e.ColumnIndex).Value)) Then
                DGNotaFinalPorDisciplina.CurrentRow.Cells(e.ColumnIndex).Value = disc.ClassificacaoFinal
                Exit Sub
            End If

            ' `CInt` rounds halves to even before the range check. So 12.5 becomes 12, 20.4
            ' becomes 20 and is accepted, and 20.6 becomes 21 and is rejected.
            Dim val = CInt(DGNotaFinalPorDisciplina.CurrentRow.Cells(e.ColumnIndex).Value)

            If val > 20 Or val < 0 Then
                DGNotaFinalPorDisciplina.CurrentRow.Cells(e.ColumnIndex).Value = disc.ClassificacaoFinal
                Exit Sub

            End If

            disc.ClassificacaoFinal = val

        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected rows' subjects after confirmation. Users whose
    ''' `TipoUtilizadorProgramaInovar` is set skip the exam-enrolment check.
    ''' </summary>
    Private Sub btRemoveDisciplina_Click(sender As Object, e As EventArgs) Handles btRemoveDisciplina.Click
        If DGNotaFinalPorDisciplina.CurrentRow Is Nothing Then Exit Sub

        ' `OrElse` short-circuits, so `VerificaPodeApagar` and its warning only run for other
        ' users.
        If UserHelper.TipoUtilizadorProgramaInovar OrElse VerificaPodeApagar() Then
            MyMsg.YN("Ao apagar a(s) disciplina(s) vai apagar todos os módulos associados e as respetivas notas.", AddressOf Apaga)
        End If
    End Sub

    ''' <summary>
    ''' Removes each selected subject from the in-memory list and the grid, then asks the service to
    ''' delete them all in one call.
    ''' </summary>
    Private Sub Apaga()
        Dim disciplinasApagadas = New List(Of DTOHabilitacaoDisciplina)

        ' The loop walks a snapshot of the rows, so removing rows inside it does not disturb the
        ' enumeration.
        For Each dgr As DataGridViewRow In DGNotaFinalPorDisciplina.Rows.Cast(Of DataGridViewRow)().ToList()
            If dgr.Selected Then
                Dim disc = CType(dgr.Tag, DTOHabilitacaoDisciplina)
                disciplinasApagadas.Add(disc)

                _habilitacao.ListaDisciplinasHabilitacao.Remove(disc)

                DGNotaFinalPorDisciplina.Rows.Remove(dgr)
            End If
        Next

        sHab.RemoveDisciplinaHabilitacao(disciplinasApagadas, UserHelper.NomeTipoUtilizadorPrograma)

        ' The module panel may still show a deleted subject, so it is cleared.
        ClassificacaoPorModuloNew1.Clean()
    End Sub

    ''' <summary>
    ''' Returns False if any selected subject has a recovery-exam enrolment for this student. All
    ''' blocked names are listed in one warning, and nothing is deleted.
    ''' </summary>
    Private Function VerificaPodeApagar() As Boolean
        Dim discsNaoApagar As New StringBuilder()
        For Each dgr As DataGridViewRow In DGNotaFinalPorDisciplina.Rows
            If dgr.Selected Then
                Dim disc = CType(dgr.Tag, DTOHabilitacaoDisciplina)
                If Services.InscricaoEpocaRecuperacaoService.VerificaAlunoInscritoAExameDisciplina(_habilitacao.FK_Aluno, disc.FK_Disciplina, disc.FK_GrupoOpcaoDisciplinar) Then
                    discsNaoApagar.AppendLine("- " & disc.NomeDisciplina)
                End If
            End If
        Next

        If discsNaoApagar.Length > 0 Then
            MyMsg.W("Não é possível apagar as disciplinas seguintes, por o aluno estar inscrito a exames de épocas de recuperação às mesmas:" & Environment.NewLine & discsNaoApagar.ToString(), "AVISO")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Opens the add dialog for this record. The dialog hands its choices to `AdicionaDisciplinas`
    ''' through its event.
    ''' </summary>
    Private Sub btAdicionarDisciplina_Click(sender As Object, e As EventArgs) Handles btAdicionarDisciplina.Click
        Dim jPedirDisciplina = New JAddDisciplina()

        jPedirDisciplina.PopulateForm(_habilitacao)

        AddHandler jPedirDisciplina.PassaDisciplinasEModulos, AddressOf AdicionaDisciplinas

        jPedirDisciplina.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves the chosen subjects through the service and appends what the service returns. Subjects
    ''' from another course are added only when a course id and at least one subject are given. The
    ''' grid is then rebuilt.
    ''' </summary>
    Private Sub AdicionaDisciplinas(listaDisciplinas As List(Of DTOHabilitacaoDisciplina), lDiscDoCurso As List(Of DTODisciplinasMatriculaNew), idCurso As Integer)
        Dim lMod = sHab.GuardaEDevolveDisciplinasAdicionadas(_habilitacao, listaDisciplinas, UserHelper.NomeTipoUtilizadorPrograma)

        _habilitacao.ListaDisciplinasHabilitacao.AddRange(lMod)

        If idCurso <> 0 And lDiscDoCurso.Count > 0 Then

            _habilitacao.ListaDisciplinasHabilitacao.AddRange(sHab.AdicionaDisciplinasDeOutroCurso(_habilitacao.PK_HabilitacoesRecorrente, idCurso, lDiscDoCurso))

        End If
        PreencheDisciplinasHabilitacoes()

    End Sub
    ''' <summary>
    ''' Cuts a value toward zero at the given number of decimals. Example: 14.37 with 1 decimal
    ''' gives `Fix(143.7)`/10 = 14.3, and -1.25 gives -1.2.
    ''' </summary>
    Public Function F_Truncate(ByVal Valor As Double, ByVal NumeroCasasDecimais As Integer) As Double
        F_Truncate = Fix(Valor * (10 ^ NumeroCasasDecimais)) / (10 ^ NumeroCasasDecimais)
    End Function

    Private Sub NotaFinalPorDisciplinaNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' `btGravar` is the control flagged when the grid becomes dirty.
        dirtyWarning.SetWarningControl(btGravar)

        dirtyWarning.SetControlsToHandlerWhenDirty({DGNotaFinalPorDisciplina})
    End Sub

    ''' <summary>
    ''' Handles only the formation letter column, and writes the change straight to the service
    ''' before refreshing the grid.
    ''' </summary>
    Private Sub DGNotaFinalPorDisciplina_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGNotaFinalPorDisciplina.CellValueChanged
        If DataGrids.SkipCellClick(DGNotaFinalPorDisciplina, e) OrElse e.ColumnIndex <> dgtFormacao.Index Then Exit Sub

        ' The edited row's own record; a row still being added has none yet.
        Dim habObj = CType(DGNotaFinalPorDisciplina.Rows(e.RowIndex).Tag, DTOHabilitacaoDisciplina)
        ' A row without a subject object is ignored, so the edit is not sent to the service.
        If habObj Is Nothing Then Exit Sub

        Dim cellVal = DGNotaFinalPorDisciplina.Rows(e.RowIndex).Cells(dgtFormacao.Index).Value
        ' Empty maps to component 0, "G" to 1 and "E" to 2. Any other text leaves the component
        ' unchanged, but the object is still sent and the grid rebuilt, which shows the stored
        ' letter again.
        If cellVal Is Nothing OrElse String.IsNullOrEmpty(cellVal.ToString) Then
            habObj.FK_Componente = 0
        ElseIf cellVal.ToString = "G" Then
            habObj.FK_Componente = 1
        ElseIf cellVal.ToString = "E" Then
            habObj.FK_Componente = 2

        End If

        sHab.UpdadteComponente(habObj, UserHelper.NomeTipoUtilizadorPrograma)

        PreencheDisciplinasHabilitacoes()

    End Sub

End Class
