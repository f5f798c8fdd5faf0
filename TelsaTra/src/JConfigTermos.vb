' Dialog that collects print options: a date range or a general scope, Word output, who signs, an
' optional observation, equivalent modules and a habilitation. PopulateForm must run first; it
' sets both dates to today, fills the observation combo and loads the habilitation control. On
' print, the dates are checked, the choices are captured, the form is closed and disposed, and
' OpcoesEscolhidas then hands the choices to the subscriber.
Imports Agenda
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports RecorrenteService

Public Class JConfigTermos
    Inherits FormBase

    Public Event OpcoesEscolhidas(dataInicio As Date, dataFim As Date, word As Boolean, entreDatas As Boolean, assinante As String, idObservacoes As String, modulosEq As Boolean, idHabilitacao As Integer)

    Public Sub PopulateForm(idAluno As Integer, idHabilitacao As Integer)
        Me.DTPDataFim.Value = Now.Date
        Me.DTPDataInicio.Value = Now.Date
        PreencheComboObs()

        ctrHabil.PopulateForm(idAluno, idHabilitacao)
        ' With a single habilitation the panel is hidden and the form shrinks by the panel's
        ' height, so no blank gap is left.
        If Not ctrHabil.TemMultiplasHabilitacoes Then
            pnlHabil.Visible = False
            Me.Height -= pnlHabil.Height
        End If
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click

        If Me.DTPDataInicio.Value > Me.DTPDataFim.Value Then
            MyMsg.W("A Data de Inicio não pode ser maior do que a Data de Fim.")
            Exit Sub
        End If

        ' Stays empty when neither signer option is checked.
        Dim TxtAssinante As String = ""
        If Me.rbtOrgao.Checked Then
            TxtAssinante = UserHelper.EscolaNomeCargoOrgaoGestao
        End If
        If Me.rbtDT.Checked Then
            TxtAssinante = "Diretor de turma"
        End If

        ' Selections are captured before Close and Dispose.
        Dim idHabilitacaoSelecionada = ctrHabil.GetIdHabilitacaoSelecionada()
        Dim obsSelecionada = cmbObs.SelectedValue

        Me.Close()
        Me.Dispose()

        RaiseEvent OpcoesEscolhidas(DTPDataInicio.Value, DTPDataFim.Value, CkWord.Checked, Me.rbtEntreDatas.Checked, TxtAssinante, obsSelecionada, ckbModulosEquiv.Checked, idHabilitacaoSelecionada)

    End Sub

    Private Sub PreencheComboObs()
        Dim dtObs As DataTable = New DataTable
        dtObs.Columns.Add("Key", GetType(String))
        dtObs.Columns.Add("Value", GetType(String))
        dtObs.AcceptChanges()

        ' Leading row with an empty key lets the user pick no observation.
        dtObs.Rows.Add("", "<Vazio>")

        Dim gO As GestorDeObservacoes = New GestorDeObservacoes
        For Each itm In gO.GetObservacoesDisponiveis

            dtObs.Rows.Add(itm.GuidID, itm.Designacao)

        Next

        cmbObs.SetDataSource(dtObs, "Key", "Value")
    End Sub

    Private Sub JConfigTermos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' The date group is disabled in general mode and enabled again for the between-dates mode.
    ''' </summary>
    Private Sub rbtGeral_CheckedChanged(sender As Object, e As EventArgs) Handles rbtGeral.CheckedChanged
        GroupBox1.Enabled = False

    End Sub

    Private Sub rbtEntreDatas_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEntreDatas.CheckedChanged
        GroupBox1.Enabled = True
    End Sub
End Class
