' Collects export options (file format with its extension, a signer label and an optional
' observation key), then raises SelecionouOpcoes once and detaches every subscriber. On load, the
' format defaults to PDF and the observation combo is filled with a blank entry first.
Imports GalmelioMais.Core.Shared
Imports Agenda

Public Class JEscolhe_PDFouDOCComObs


    Sub New()
        InitializeComponent()
    End Sub

    Public Event SelecionouOpcoes(tipo As DownloadContentType, extensao As String, idObs As String, assinante As String)

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        rbtPDF.Checked = True

        PreencheComboObs()
    End Sub

    Private Sub PreencheComboObs()
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        dt.Rows.Add("", "<Vazio>")

        Dim gestor As New RecorrenteService.GestorDeObservacoes
        For Each obs As RecorrenteService.GestorDeObservacoes.Observacoes In gestor.GetObservacoesDisponiveis()
            dt.Rows.Add(obs.GuidID, obs.Designacao)
        Next

        cmbObs.SetDataSource(dt, "Key", "Value")
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click

        Dim tipo As DownloadContentType
        Dim extensao As String = ""
        ' Select Case True takes the first checked radio button; if neither is checked, tipo keeps
        ' its default and extensao stays empty.
        Select Case True
            Case rbtPDF.Checked
                tipo = DownloadContentType.PDF
                extensao = ".pdf"
            Case rbtDoc.Checked
                tipo = DownloadContentType.Word
                extensao = ".doc"
        End Select

        Dim strAssinante As String = ""
        If Me.rbtOrgao.Checked Then strAssinante = UserHelper.EscolaNomeCargoOrgaoGestao
        ' Runs after the rbtOrgao check, so this label wins if both are checked; if neither is
        ' checked, the signer is an empty string.
        If Me.rbtDT.Checked Then strAssinante = "Diretor de turma"

        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()

        Me.Dispose()
        RaiseEvent SelecionouOpcoes(tipo, extensao, obsSelecionada, strAssinante)
        DisposeHandlers()

    End Sub

    ''' <summary>
    ''' Walks the SelecionouOpcoesEvent backing delegate and removes each handler, so the disposed
    ''' form keeps no references to its subscribers; returns early when nothing subscribed.
    ''' </summary>
    Private Sub DisposeHandlers()
        If SelecionouOpcoesEvent Is Nothing Then Return
        For Each handler As SelecionouOpcoesEventHandler In SelecionouOpcoesEvent.GetInvocationList()
            RemoveHandler SelecionouOpcoes, handler
        Next
    End Sub

End Class
