' Gives a menu of auxiliary operations where each button handler creates a dialog or service
' object and runs it at once. The export returns a file path that is sent to the client as a
' download. Creating guardians reads a year and a type from the form, and the type list is bound
' to cmbTipo on Load.
Imports Gizmox.WebGUI.Common.Interfaces
Imports GalmelioMais.Core.Shared
Imports RecorrenteService.Services
Imports TelsaTraDAL
Imports Agenda

Public Class MenuAuxilios

    Dim sAux As AuxilioService = New AuxilioService()

    Private Sub btMudancaTurma_Click(sender As Object, e As EventArgs) Handles btMudancaTurma.Click
        Dim f As JMudarTurmaAuxilio = New JMudarTurmaAuxilio()
        f.PopulateForm()
        f.ShowDialog()
    End Sub

    Private Sub btExpJPM_Click(sender As Object, e As EventArgs) Handles btExpJPM.Click
        ' The API returns a file path for UserHelper.AnoLectivoInteiro, and SendFile delivers it
        ' as a text download named Alunos.txt.
        Dim fichPath As String = New GalmelioMais.Auxilio.ExportarAlunosParaCartoesJPMRecorrente.API(SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente).ListarCaminhoFicheiro(UserHelper.AnoLectivoInteiro)
        SendFile(fichPath, "Alunos.txt", DownloadContentType.Text)
    End Sub

    Private Sub btApagarNotasNegativasHab_Click(sender As Object, e As EventArgs) Handles btApagarNotasNegativasHab.Click
        Dim f As JApagaNotasNegativas = New JApagaNotasNegativas()
        f.ShowPopup()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim l As New RecorrenteService.LimpaHabilitacoes
        l.Run()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' IsNumeric accepts decimals, which CInt then rounds with banker's rounding: "12.5"
        ' becomes 12.
        If Not IsNumeric(txtAno.Text) Then
            MyMsg.W("Ano inválido.")
        ElseIf cmbTipo.SelectedValue Is Nothing Then
            MyMsg.W("Tipo inválido.")
        Else
            Dim ano As Integer = CInt(txtAno.Text)
            ' SelectedValue is the Integer Key from the table built on Load, so it casts back to
            ' TipoEE.
            Dim tipo As Integer = CInt(cmbTipo.SelectedValue)
            Dim c As New RecorrenteService.CriaEE
            c.Run(ano, CType(tipo, RecorrenteService.CriaEE.TipoEE))
            ' Shown only when Run returns without throwing.
            MyMsg.W("Encarregados de educação criados com sucesso.")
        End If
    End Sub

    Private Sub MenuAuxilios_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(Integer))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        ' Keys hold the enum values so the combo's SelectedValue maps straight back to TipoEE.
        dt.Rows.Add(RecorrenteService.CriaEE.TipoEE.Pai, "Pai")
        dt.Rows.Add(RecorrenteService.CriaEE.TipoEE.Mãe, "Mãe")
        dt.Rows.Add(RecorrenteService.CriaEE.TipoEE.Proprio, "Proprio")

        cmbTipo.SetDataSource(dt, "Key", "Value")

    End Sub
End Class
