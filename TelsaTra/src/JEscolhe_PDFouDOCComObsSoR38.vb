' Dialog where the user picks PDF or Word output, one observation and whether to include
' negatives, then hands these choices back through SelecionouOpcoes. On load PDF is preselected
' and the combo is filled; on save the form reads the choices, closes and disposes itself, raises
' the event, and then removes every subscriber.
Imports Gizmox.WebGUI.Forms
Imports Agenda
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web

Public Class JEscolhe_PDFouDOCComObsSoR38
    Inherits FormBase

    Public Event SelecionouOpcoes(ByVal tipo As DownloadContentType, ByVal extensao As String, ByVal idObs As String, ByVal comNegativas As Boolean)

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.rbtPDF.Checked = True
        PreencheComboObs()
    End Sub

    Private Sub PreencheComboObs()
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        ' This first row has an empty key, so choosing it passes an empty id to subscribers.
        dt.Rows.Add("", "<Vazio>")

        For Each ob As RecorrenteService.GestorDeObservacoes.Observacoes In (New RecorrenteService.GestorDeObservacoes().GetObservacoesDisponiveis())
            dt.Rows.Add(ob.GuidID, ob.Designacao)
        Next

        cmbObs.SetDataSource(dt, "Key", "Value")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim tipo As DownloadContentType
        Dim extensao As String = ""

        ' The first checked option wins; if neither is checked, tipo keeps its default enum value
        ' and the extension stays empty.
        Select Case True
            Case rbtPDF.Checked
                tipo = DownloadContentType.Pdf
                extensao = ".pdf"

            Case rbtDoc.Checked
                tipo = DownloadContentType.Word
                extensao = ".doc"

        End Select

        ' The selection is read before Close and Dispose run.
        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()
        Me.Dispose()
        RaiseEvent SelecionouOpcoes(tipo, extensao, CStr(obsSelecionada), ckbNegativas.Checked)
        DisposeHandlers()
    End Sub

    Private Sub DisposeHandlers()
        If SelecionouOpcoesEvent IsNot Nothing Then
            For Each d As SelecionouOpcoesEventHandler In SelecionouOpcoesEvent.GetInvocationList
                RemoveHandler SelecionouOpcoes, d
            Next
        End If
    End Sub

End Class
