' Shows one student's qualifications in a combo box, loads the selected one's final grades per
' subject into a child control, and lets the user add or delete qualifications. PopulateForm loads
' the list, sets the reporting context and rebinds the combo. Selection changes pass the matching
' qualification to the report context and the grades control. Adding and deleting both end by
' calling PopulateForm again for the same student.
Imports System.Collections.Generic
Imports RecorrenteService

Public Class MenuHabilitacoesNew
    Inherits GalmelioMais.Core.Web.UserControlBase
    Private sHab As New Services.HabilitacoesServiceNew

    Private _habilitacoes As List(Of DALDTOs.DTOHabilitacaoDoAluno) = New List(Of DALDTOs.DTOHabilitacaoDoAluno)

    Private _idAluno As Integer
    ''' <summary>
    ''' True only while the combo is being rebound, so selection events raised by the rebinding are
    ''' ignored.
    ''' </summary>
    Private _inicial As Boolean

    Sub PopulateForm(idAluno As Integer)

        AddReportButtons()

        _habilitacoes = sHab.DaListaHabilitacoesDoAluno(idAluno)
        _idAluno = idAluno

        ReportingHelper.Reporting_FK_Aluno = _idAluno
        ' No qualification is reported until one is selected in the combo.
        ReportingHelper.Reporting_PK_Habilitacao = Nothing

        PreencheComboDeHabilitacoes()

        ' Rebinding leaves the index at -1, so the first qualification is selected and its grades
        ' load; an empty list leaves nothing selected.
        If cmbHabilitacoes.SelectedValue Is Nothing And cmbHabilitacoes.Items.Count > 0 Then
            cmbHabilitacoes.SelectedItem = cmbHabilitacoes.Items(0)
        End If

    End Sub

    Private Sub PreencheComboDeHabilitacoes()

        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(Integer))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        For Each hab As DALDTOs.DTOHabilitacaoDoAluno In _habilitacoes
            dt.Rows.Add(hab.PK_HabilitacoesRecorrente, hab.NomeCurso)
        Next

        'preencher combo
        NotaFinalPorDisciplinaNew1.Clean()
        ' Set before DataSource is assigned, because binding can raise SelectedValueChanged before
        ' the grades control should load.
        _inicial = True

        cmbHabilitacoes.DataSource = dt.DefaultView
        cmbHabilitacoes.DisplayMember = "Value"
        cmbHabilitacoes.ValueMember = "Key"

        cmbHabilitacoes.SelectedIndex = -1
        _inicial = False
    End Sub


    Private Sub cmbHabilitacoes_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbHabilitacoes.SelectedValueChanged
        If cmbHabilitacoes.SelectedValue IsNot Nothing Then

            If Not _inicial Then
                ' SelectedValue holds the Key column, PK_HabilitacoesRecorrente, so it is matched
                ' back to the loaded DTO.
                Dim hab As DALDTOs.DTOHabilitacaoDoAluno = _habilitacoes.Find(Function(x) x.PK_HabilitacoesRecorrente = CInt(cmbHabilitacoes.SelectedValue))
                If hab IsNot Nothing Then
                    ReportingHelper.Reporting_PK_Habilitacao = hab.PK_HabilitacoesRecorrente
                    NotaFinalPorDisciplinaNew1.PopulateForm(hab)
                End If
            End If


        End If


    End Sub

    Private Sub btAdicionar_Click(sender As Object, e As EventArgs) Handles btAdicionar.Click
        Using f As New JCurriculos
            f.PopulateForm(_idAluno)
            ' After the dialog saves, CurriculoGuardado reloads the list through RefreshHabs.
            AddHandler f.CurriculoGuardado, AddressOf RefreshHabs
            f.ShowDialog()
        End Using
    End Sub

    Private Sub RefreshHabs()
        PopulateForm(_idAluno)
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If cmbHabilitacoes.SelectedValue IsNot Nothing Then
            MyMsg.YN("Tem a certeza que quer apagar este habilitação?", AddressOf ApagaHab)
        End If
    End Sub

    Private Sub ApagaHab()
        ' Deletes the qualification whose key is selected, then reloads so the combo no longer
        ' lists it.
        sHab.ApagaCurriculo(CInt(cmbHabilitacoes.SelectedValue), UserHelper.NomeTipoUtilizadorPrograma)
        PopulateForm(_idAluno)
    End Sub

    Private Sub AddReportButtons()

        Dim ia As IAmReportButton() = {New R31, New R32, New R33, New R35}

        BarraImpressoes1.PopulateForm(ia)

    End Sub


End Class
