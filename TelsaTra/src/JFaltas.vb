' Shows the absence grid for one enrollment, from the first period's start up to today, and saves
' the rows the user changed. Before saving, every changed row, marked by a MexeuLinha value of 1,
' must carry exactly one of the four absence types. Each valid row is then written through
' FaltasService with a numeric type code. The GravouDados flag is set after a save or when the
' grid reports a deleted absence, and the form raises JustificouFaltas on close only when that
' flag is set. The host sets ID_Matricula and UtilizadorNaoPodeJustificarFaltas before calling
' LoadForm_Mine, which copies them into the grid control.
Imports System.ComponentModel
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports RecorrenteService.Services

Public Class JFaltas

#Region " M E M B E R S "

    ''' <summary>
    ''' Read on FormClosed to decide whether JustificouFaltas is raised; nothing here resets it to
    ''' False.
    ''' </summary>
    Public GravouDados As Boolean = False
    Public Event JustificouFaltas()
    Dim ServicoFaltas As New RecorrenteService.Services.FaltasService()

    Private dirtyWarning As New WarningOnDirty

#End Region

#Region " P R O P E R T I E S "

    <Browsable(False)>
    Public Property ID_Matricula As Int32
    <Browsable(False)>
    Public Property UtilizadorNaoPodeJustificarFaltas As Boolean

#End Region

#Region " M E T H O D S "

    Public Sub LoadForm_Mine()

        ' Warnings stay off while the grid is filled, so the loaded data does not count as an
        ' edit; they are turned back on at the end of the method.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        MarcacaoFaltasporDisciplina1.ID_Matricula = ID_Matricula
        MarcacaoFaltasporDisciplina1.Data_Inicio = UserHelper.AnoLectivoInicio1Periodo
        ' Date.Now.Date drops the time part, so the range ends at today's midnight.
        MarcacaoFaltasporDisciplina1.Data_Fim = Date.Now.Date

        MarcacaoFaltasporDisciplina1.UtilizadorNaoPodeJustificarFaltas = UtilizadorNaoPodeJustificarFaltas
        MarcacaoFaltasporDisciplina1.LoadForm_Mine()

        ' Users who may not justify absences get no save button, so they cannot save from this
        ' form.
        BtGravar.Visible = Not UtilizadorNaoPodeJustificarFaltas

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub

#End Region

#Region " M E T H O D S   B U T T O N S "

    ''' <summary>
    ''' Despite the name, this runs on FormClosed, so any way of closing the form can raise the
    ''' event.
    ''' </summary>
    Private Sub BtFechar_Click(sender As Object, e As EventArgs) Handles MyBase.FormClosed

        If GravouDados = True Then

            RaiseEvent JustificouFaltas()

        End If

    End Sub
    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        Cursor = Cursors.WaitCursor


        ' The first pass only checks rows, so a single invalid row stops the save before any row
        ' is written.
        For Each linha As DataGridViewRow In MarcacaoFaltasporDisciplina1.DGFaltasPorDisciplina.Rows
            If CInt(linha.Cells("MexeuLinha").Value) = 1 Then
                Dim tipoFaltasDada As MarcacaoFaltasDisciplinas = linha.Tag
                ' Counts the type flags that are set; for example, Injustificadas and Material
                ' both True give 2, and the save stops with a warning.
                Dim contador As Integer = 0

                If tipoFaltasDada.FaltasInjustificadas = True Then
                    contador = contador + 1
                End If

                If tipoFaltasDada.FaltasMaterial = True Then
                    contador = contador + 1
                End If

                If tipoFaltasDada.FaltasDisciplinares = True Then
                    contador = contador + 1
                End If

                If tipoFaltasDada.FaltasJustificadas = True Then
                    contador = contador + 1
                End If

                If contador > 1 Then
                    Cursor = Cursors.Default
                    MyMsg.W("Não pode assinalar mais do que um tipo de Falta.")
                    Exit Sub
                End If

                If contador = 0 Then
                    Cursor = Cursors.Default
                    MyMsg.W("Não pode assinalar mais do que um tipo de Falta.")
                    Exit Sub
                End If

            End If
        Next

        ' The second pass writes each changed row, using its stored line key and teaching slot.
        For Each linha As DataGridViewRow In MarcacaoFaltasporDisciplina1.DGFaltasPorDisciplina.Rows
            Dim ID_LINHA_MATRICULA_FALTA = 0

            If CInt(linha.Cells("MexeuLinha").Value) = 1 Then
                Dim tipoFaltasDada As MarcacaoFaltasDisciplinas = linha.Tag

                ID_LINHA_MATRICULA_FALTA = tipoFaltasDada.PK_LinhaMatriculaFalta

                ' Select Case True takes the first flag that is True, which the first pass left as
                ' the only one. The codes are 1 for Injustificadas, 2 for Material, 3 for
                ' Disciplinares and 4 for Justificadas.
                Select Case True
                    Case tipoFaltasDada.FaltasInjustificadas
                        ServicoFaltas.ActualizaFaltaAluno(ID_LINHA_MATRICULA_FALTA, tipoFaltasDada.ID_TempoLectivo, 1)
                    Case tipoFaltasDada.FaltasMaterial
                        ServicoFaltas.ActualizaFaltaAluno(ID_LINHA_MATRICULA_FALTA, tipoFaltasDada.ID_TempoLectivo, 2)
                    Case tipoFaltasDada.FaltasDisciplinares
                        ServicoFaltas.ActualizaFaltaAluno(ID_LINHA_MATRICULA_FALTA, tipoFaltasDada.ID_TempoLectivo, 3)
                    Case tipoFaltasDada.FaltasJustificadas
                        ServicoFaltas.ActualizaFaltaAluno(ID_LINHA_MATRICULA_FALTA, tipoFaltasDada.ID_TempoLectivo, 4)

                End Select


            End If
        Next

        Cursor = Cursors.Default

        ' Saving leaves the form open; the flag defers JustificouFaltas until the form closes.
        GravouDados = True

    End Sub

    Private Sub MarcacaoFaltasporDisciplina1_ApagouFalta() Handles MarcacaoFaltasporDisciplina1.ApagouFalta

        GravouDados = True
    End Sub

    Private Sub JFaltas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Edits in the grid mark the form dirty, and the save button serves as the warning
        ' control.
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {MarcacaoFaltasporDisciplina1.DGFaltasPorDisciplina})
    End Sub

#End Region

End Class
