' A dialog where the user picks PDF or Word output, an observation entry, whether to include
' points, and a qualification. It hands these choices to the caller through the SelecionouOpcoes
' event. PopulateForm must run first to fill the observation combo and the qualification control.
' The save button reads the selections, closes and disposes the form, raises the event and then
' detaches every handler.
Imports Agenda

Public Class JEscolhe_PDFouDOCComObsEMediaEmPontos

#Region "Eventos"



    Public Event SelecionouOpcoes(ByVal tipo As GalmelioMais.Core.Shared.DownloadContentType, ByVal extensao As String, ByVal idObs As String, ByVal comPontos As Boolean, ByVal idHablitacao As Integer)

#End Region

    Public Sub PopulateForm(idAluno As Integer, idHabilitacao As Integer)
        Me.rbtPDF.Checked = True

        PreencheComboObs()
        ctrHabil.PopulateForm(idAluno, idHabilitacao)

        ' When the qualification control has only one option, its panel is hidden and the form
        ' shrinks by the panel's height.
        If Not ctrHabil.TemMultiplasHabilitacoes Then
            pnlHabil.Visible = False
            Me.Height -= pnlHabil.Height
        End If
    End Sub

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub PreencheComboObs()

        Dim dt As DataTable

        dt = New DataTable()
        dt.Columns.Add("Key", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        ' This first row has an empty key, so choosing "<Vazio>" passes an empty observation id.
        dt.Rows.Add("", "<Vazio>")

        Dim gest As New RecorrenteService.GestorDeObservacoes

        For Each item In gest.GetObservacoesDisponiveis()
            dt.Rows.Add(item.GuidID, item.Designacao)
        Next

        Me.cmbObs.SetDataSource(dt, "Key", "Value")

    End Sub


    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click

        Dim sTipo As GalmelioMais.Core.Shared.DownloadContentType
        Dim sExt As String = ""


        sTipo = Nothing
        ' Select Case True takes the first checked radio button; if neither is checked, sTipo
        ' stays Nothing and sExt stays empty.
        Select Case True
            Case rbtPDF.Checked
                sTipo = GalmelioMais.Core.Shared.DownloadContentType.PDF
                sExt = ".pdf"

            Case rbtDoc.Checked
                sTipo = GalmelioMais.Core.Shared.DownloadContentType.Word
                sExt = ".doc"

        End Select

        ' The selections are read before Close and Dispose, so the event still carries them after
        ' the form is torn down.
        Dim idHabil = ctrHabil.GetIdHabilitacaoSelecionada()

        Dim obsSelecionada = cmbObs.SelectedValue
        Me.Close()
        Me.Dispose()

        RaiseEvent SelecionouOpcoes(sTipo, sExt, obsSelecionada, ckbComPontos.Checked, idHabil)
        DisposeHandlers()
    End Sub

#Region "Dispose"
    ''' <summary>
    ''' Removing each subscribed delegate stops the disposed form from keeping references to its
    ''' listeners.
    ''' </summary>
    Private Sub DisposeHandlers()
        If SelecionouOpcoesEvent IsNot Nothing Then
            For Each d As SelecionouOpcoesEventHandler In SelecionouOpcoesEvent.GetInvocationList()
                RemoveHandler SelecionouOpcoes, d
            Next
        End If

    End Sub
#End Region

End Class
