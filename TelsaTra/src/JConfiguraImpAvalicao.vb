' Lets the user pick a discipline, module and evaluation date through three cascading combo boxes,
' then reports the choice through the EscolhaFeita event. PopulateForm must be called first, since
' it stores the class and teacher keys that the discipline query uses. Choosing a discipline
' reloads the modules, and choosing a module reloads the dates. The two boolean flags stop this
' chain from firing while a combo box is being rebound.
Imports GalmelioMais.Core.Web
Imports TelsaTra.MyMsg
Imports TelsaTraDAL.DAL


Public Class JConfiguraImpAvalicao
    Inherits FormBase

    Public Event EscolhaFeita(ByVal idDisciplina As Integer, ByVal idMod As Integer, ByVal data As Date, ByVal nomeDisciplina As String, ByVal faltaDaTurma As Boolean, ByVal comFaltas As Boolean)

    Dim sImp As New RecorrenteService.Services.ImpressoesServicesNew
    Dim jaPreencheuDisc As Boolean
    Dim jaPreencheuModulos As Boolean
    Dim pkTurma As Integer
    Dim pkProfessor As Integer

    Public Sub PopulateForm(ByVal idTurma As Integer, ByVal idProf As Integer)
        pkTurma = idTurma
        pkProfessor = idProf
        PreencheDisciplina()
    End Sub

    Private Sub PreencheDisciplina()
        Dim daDiciplinas As DataTable = sImp.DaListaDisciplinasImp(pkTurma, pkProfessor)
        ' Setting DataSource and SelectedIndex raises SelectedValueChanged, so the flag is cleared
        ' first to keep PreencheModulos from running while the list is still binding.
        jaPreencheuDisc = False
        With Me.cmbDisciplina
            .DataSource = daDiciplinas
            .ValueMember = Disciplina.Columns.Pk_Disciplina
            .DisplayMember = Disciplina.Columns.NomeExtenso
            .SelectedIndex = -1
        End With
        jaPreencheuDisc = True
    End Sub

    Private Sub PreencheModulos()
        Dim daModDaDisc As DataTable = sImp.DaListaModulosDisciplina(CInt(cmbDisciplina.SelectedValue))
        ' This is the same guard for the module list, so PreencheDatas does not run while
        ' cmbModulo is being rebound.
        jaPreencheuModulos = False
        With Me.cmbModulo
            .DataSource = daModDaDisc
            .ValueMember = "IDMod"
            .DisplayMember = "Mod"
            .SelectedIndex = -1
        End With
        jaPreencheuModulos = True
    End Sub

    Private Sub PreencheDatas()
        Dim daDatas As DataTable = sImp.DaListaDatasComAvaliacoes(CInt(cmbDisciplina.SelectedValue), CInt(cmbModulo.SelectedValue))
        Dim daDatasCmb As New DataTable

        daDatasCmb.Columns.Add("VData", GetType(Date))
        daDatasCmb.Columns.Add("DData", GetType(Date))
        daDatasCmb.AcceptChanges()
        For Each dr As DataRow In daDatas.Rows
            Dim data As Object = dr(HabilitacoesRecorrenteDisciplinasModulo.Columns.DataNota)

            ' Rows are skipped if their value is not a date or is 1/1/1900, so neither kind is
            ' shown as a choice.
            If Not IsDate(data) OrElse CDate(data) = #1/1/1900# Then Continue For

            ' Both columns get the same date, one for display and one for the selected value.
            daDatasCmb.Rows.Add(data, data)
        Next
        daDatasCmb.AcceptChanges()

        With Me.cmbData
            .DataSource = daDatasCmb.DefaultView
            .DisplayMember = "DData"
            .ValueMember = "VData"
            .SelectedIndex = -1
        End With
    End Sub

    Private Sub BtGravar_Click(sender As System.Object, e As System.EventArgs) Handles BtImprimir.Click
        ' Checks run in order, and only the first missing selection is reported, so the event is
        ' raised only when all three are chosen.
        If cmbDisciplina.SelectedValue Is Nothing Then
            MyMsg.W("Tem que selecionar uma disciplina.")
            Exit Sub

        ElseIf cmbModulo.SelectedValue Is Nothing Then
            MyMsg.W("Tem que selecionar um modulo.")
            Exit Sub

        ElseIf cmbData.SelectedValue Is Nothing Then
            MyMsg.W("Tem que selecionar uma data.")
            Exit Sub
        End If

        ' The name passed on is the displayed text of the chosen item.
        RaiseEvent EscolhaFeita(CInt(cmbDisciplina.SelectedValue), CInt(cmbModulo.SelectedValue), CDate(cmbData.SelectedValue), cmbDisciplina.GetItemText(cmbDisciplina.SelectedItem), ckbImpFaltasTurma.Checked, ckbComFaltas.Checked)
    End Sub

    Private Sub BtFechar_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub cmbDisciplina_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cmbDisciplina.SelectedValueChanged
        If jaPreencheuDisc Then PreencheModulos()

    End Sub


    Private Sub cmbModulo_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbModulo.SelectedValueChanged
        If jaPreencheuModulos Then PreencheDatas()
    End Sub
End Class
