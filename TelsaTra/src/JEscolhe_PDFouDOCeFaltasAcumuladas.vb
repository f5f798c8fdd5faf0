' A dialog gathers export options (PDF or Word, term, accumulated or not, attendance, equivalence
' and absence flags, and an observation) and hands them to subscribers through the
' SelecionouOpcoes event. On load it defaults to PDF, preselects the active term and fills the
' observation combo. Saving captures the choices, closes and disposes the form, raises the event,
' then detaches every handler.
Imports GalmelioMais.Core
Imports Agenda

Public Class JEscolhe_PDFouDOCeFaltasAcumuladas
    Public Event SelecionouOpcoes(ByVal tipo As GalmelioMais.Core.Shared.DownloadContentType, extensao As String, acumulado As Boolean, periodo As Integer, presenciais As Boolean, nImpEquivalencias As Boolean, obs As String, comFaltas As Boolean)

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(sender As Object, e As EventArgs) Handles Me.Load
        rbtPDF.Checked = True
        ' If the active term is outside 1–3, no term button is checked and btnSave sends periodo
        ' 0.
        Select Case UserHelper.AnoLectivoPeriodoActivo
            Case 1
                rbt1p.Checked = True
            Case 2
                rbt2p.Checked = True
            Case 3
                rbt3p.Checked = True
        End Select
        PreencheComboObs()
    End Sub

    Private Sub PreencheComboObs()
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        ' The empty key lets the user pick no observation; CStr then yields an empty string.
        dt.Rows.Add("", "<Vazio>")

        Dim gestorObs As New RecorrenteService.GestorDeObservacoes

        Dim vObs = gestorObs.GetObservacoesDisponiveis
        For Each obs In vObs
            dt.Rows.Add(obs.GuidID, obs.Designacao)
        Next

        cmbObs.SetDataSource(dt, "Key", "Value")
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
        DisposeHandlers()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim tipo As GalmelioMais.Core.Shared.DownloadContentType = Nothing
        Dim extensao = ""
        Dim periodo As Integer

        ' Select Case True takes the first checked button; with neither checked, tipo keeps its
        ' default and extensao stays empty.
        Select Case True
            Case rbtPDF.Checked
                tipo = GalmelioMais.Core.Shared.DownloadContentType.PDF
                extensao = ".pdf"
            Case rbtDoc.Checked
                tipo = GalmelioMais.Core.Shared.DownloadContentType.Word
                extensao = ".doc"
        End Select

        If rbt1p.Checked Then
            periodo = 1
        End If
        If rbt2p.Checked Then
            periodo = 2
        End If
        If rbt3p.Checked Then
            periodo = 3
        End If

        ' The combo value is read before Dispose, so the event receives it as a plain argument.
        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()
        Me.Dispose()
        RaiseEvent SelecionouOpcoes(tipo, extensao, rbtAcumulado.Checked, periodo, ckbPresenciais.Checked, ckbNImpEquivalencias.Checked, CStr(obsSelecionada), ckbComFaltas.Checked)
        DisposeHandlers()
    End Sub

    Private Sub DisposeHandlers()
        ' VB exposes the event's delegate as SelecionouOpcoesEvent; removing each delegate in its
        ' invocation list empties the event.
        If Me.SelecionouOpcoesEvent IsNot Nothing Then
            For Each d In Me.SelecionouOpcoesEvent.GetInvocationList
                RemoveHandler SelecionouOpcoes, DirectCast(d, SelecionouOpcoesEventHandler)
            Next
        End If
    End Sub
End Class
