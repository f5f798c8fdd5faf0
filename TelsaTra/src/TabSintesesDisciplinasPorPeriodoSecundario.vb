' Shows and saves one student's descriptive synthesis for the active period and shows that
' student's absence totals. PopulateForm stores the discipline, class, enrolment-line and teacher
' keys, and the fill routines read the enrolment-line key. Saving through btGravar turns the
' button off, and clicking the synthesis text box turns it back on. On Load, the dirty warning is
' tied to btGravar and the whole control.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web

Public Class TabSintesesDisciplinasPorPeriodoSecundario
    Inherits UserControlBase

    ''' <summary>
    ''' With zero rows, layout row 2 collapses to 0 and row 5 grows to 100; any other count gives 70
    ''' and 30.
    ''' </summary>
    Private Sub EscondeParametros(rowCount As Integer)
        Dim height As Integer = 70
        Dim height2 As Integer = 30

        If (rowCount = 0) Then
            height = 0
            height2 = 100
        End If


        TableLayoutPanel1.RowStyles(2).Height = height
        TableLayoutPanel1.RowStyles(5).Height = height2

        TableLayoutPanel1.Update()
    End Sub

    Dim sSinteses As New RecorrenteService.Services.SintesesServiceNew
    Dim dirtyWarning As New WarningOnDirty
    Dim pkMatricula As Integer
    Dim isPopulating As Boolean = True

    Dim _pkDisciplina As Integer
    Dim _pkTurma As Integer
    Dim _pkLinhaMatricula As Integer
    Dim _pkProfessor As Integer

    Public Sub PopulateForm(idDisciplina As Integer, idTurma As Integer, idLinhaMatricula As Integer, idProf As Integer)

        ' Warnings are switched off and the original template recorded before the keys are stored,
        ' then switched back on.
        Me.dirtyWarning.SetWarningsToEnableTo(False)
        Me.dirtyWarning.SetOriginalWarningControlTemplate()

        _pkDisciplina = idDisciplina
        _pkTurma = idTurma
        _pkLinhaMatricula = idLinhaMatricula
        _pkProfessor = idProf

        Me.dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheSinteseDescritiva()
        Dim lista As Dictionary(Of Integer, String) = sSinteses.DaListaSintesesAluno(_pkLinhaMatricula)
        ' Dictionary.Item throws if the list has no entry for the active period.
        txtSinteseDescritivaDisciplina.Text = lista.Item(UserHelper.AnoLectivoPeriodoActivo)

    End Sub

    Private Sub PreencheAulasEFaltas()
        ' Defaults to the first period's end date; ExtensivoSegundo and ExtensivoTerceiro pick the
        ' second or third, and any other value keeps the first.
        Dim dataFimPeriodo As Date = UserHelper.AnoLectivoFim1Periodo
        Select Case UserHelper.AnoLectivoInteiro
            Case RecorrenteService.Enumerados.AnoLectivoInteiro.ExtensivoSegundo
                dataFimPeriodo = UserHelper.AnoLectivoFim2Periodo
            Case RecorrenteService.Enumerados.AnoLectivoInteiro.ExtensivoTerceiro
                dataFimPeriodo = UserHelper.AnoLectivoFim3Periodo
        End Select

        ' Reset first so a type absent from the results still shows zero.
        txtFaltasInjustificadas.Text = "0"
        txtFaltasJustificadas.Text = "0"
        txtTotalFaltas.Text = "0"

        Dim _totalFaltas As Integer = 0
        ' Only types "I" and "J" are shown and summed, e.g. I=3 and J=2 give a total of 5; other
        ' types are ignored.
        For Each f As RecorrenteService.DALDTOs.DTOFaltasAlunoDisciplinaTotal In New RecorrenteService.Services.FaltasService().PreencheTotalFaltas(dataFimPeriodo, {_pkLinhaMatricula}.ToList, _pkLinhaMatricula)
            Select Case f.TipoFalta
                Case "I"
                    txtFaltasInjustificadas.Text = f.TotalFaltas
                    _totalFaltas = _totalFaltas + f.TotalFaltas
                Case "J"
                    txtFaltasJustificadas.Text = f.TotalFaltas
                    _totalFaltas = _totalFaltas + f.TotalFaltas
            End Select
        Next
        txtTotalFaltas.Text = _totalFaltas

    End Sub


    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        ' Saved under the active period, the same key PreencheSinteseDescritiva reads.
        sSinteses.GuardaSintese(_pkLinhaMatricula, txtSinteseDescritivaDisciplina.Text, UserHelper.AnoLectivoPeriodoActivo)
        btGravar.Enabled = False
    End Sub

    Private Sub txtSinteseDescritivaDisciplina_Click(sender As Object, e As EventArgs) Handles txtSinteseDescritivaDisciplina.Click
        btGravar.Enabled = True
    End Sub

    Private Sub DGAvaliacaoDisciplina_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGAvaliacaoDisciplina.CellEndEdit

    End Sub

    Private Sub TabSintesesDisciplinasPorPeriodoSecundario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Warning on Dirty InnerWorkings
        Me.dirtyWarning.SetWarningControl(Me.btGravar)
        Me.dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub

End Class
