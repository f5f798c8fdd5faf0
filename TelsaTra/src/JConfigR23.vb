' A dialog where the user picks an output format (PDF or Word), an observation, a signer and two
' flags, and hands these back through the SelecionouOpcoes event. On load, PDF is preselected and
' the observation combo is filled. On save, every choice is read from the controls first, then the
' form is closed and disposed, then the event is raised, and finally all subscribers are detached.
Imports GalmelioMais.Core.Web.Modules
Imports GalmelioMais.Core.Shared
Imports RecorrenteService.GestorDeObservacoes
Imports Agenda

Public Class JConfigR23
    Public Event SelecionouOpcoes(tipo As DownloadContentType, extensao As String, idObs As String, assinante As String, modulosEq As Boolean, todaTurma As Boolean)
    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.rbtPDF.Checked = True

        Call PreencheComboObs()
    End Sub
    Private Sub PreencheComboObs()
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        'Nao permitir que o diretor de turma aceda a funçao
        If Not UserHelper.TipoUtilizadorProgramaDirectorTurma Then
            ' The empty key gives an explicit "no observation" choice; for class directors the
            ' combo stays entirely empty.
            dt.Rows.Add("", "<Vazio>")


            For Each observacao In (New RecorrenteService.GestorDeObservacoes).GetObservacoesDisponiveis
                dt.Rows.Add(observacao.GuidID, observacao.Designacao)
            Next
        End If

        cmbObs.SetDataSource(dt, "Key", "Value")
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' If neither radio is checked, this yields Word with an empty extension.
        Dim myTipo As DownloadContentType = DownloadContentType.Word
        Dim myExtensao As String = "", assinante As String
        Select Case True
            Case rbtPDF.Checked
                myTipo = DownloadContentType.PDF
                myExtensao = ".pdf"
            Case rbtDoc.Checked
                myTipo = DownloadContentType.Word
                myExtensao = ".doc"
        End Select


        ' If neither signer radio is checked, the signer stays empty; rbtDT is tested last, so it
        ' wins if both are checked.
        assinante = ""
        If rbtOrgao.Checked Then assinante = UserHelper.EscolaNomeCargoOrgaoGestao

        If rbtDT.Checked Then assinante = "Diretor de turma"


        ' All control values are captured here, before Dispose.
        Dim obsSelecionada = cmbObs.SelectedValue
        Dim modulosEquiv As Boolean = ckbModulosEquiv.Checked
        Dim todaTurma As Boolean = ckbTurma.Checked

        Me.Close()
        Me.Dispose()

        ' This is raised after Dispose, so handlers should use only the passed values.
        RaiseEvent SelecionouOpcoes(myTipo, myExtensao, obsSelecionada, assinante, modulosEquiv, todaTurma)
        DisposeHandlers()
    End Sub
    ''' <summary>
    ''' Removes every subscriber so the disposed form holds no handler references.
    ''' </summary>
    Private Sub DisposeHandlers()
        If SelecionouOpcoesEvent IsNot Nothing Then
            For Each d In SelecionouOpcoesEvent.GetInvocationList
                RemoveHandler SelecionouOpcoes, CType(d, SelecionouOpcoesEventHandler)
            Next
        End If
    End Sub

End Class
