' Loads the enrolments of a student whose foreign key matches the given id, fills the cmbNomeMes
' combo with their course names and keys, and records the first enrolment's key and whether there
' is more than one. PopulateForm must run before the three readers, which only return those stored
' values or the combo's current selection.
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core
Imports RecorrenteService.Services

Public Class EscolherHabilitacao
    Inherits GalmelioMais.Core.Web.UserControlBase

    Private _idPrimeiraHabilitacao As Integer = 0
    Private _multiplasHabilitacaoes As Boolean = False

    Public Sub PopulateForm(ByVal idAluno As Integer, ByVal idHabilSelecionada As Integer)

        Dim habilitacao As List(Of HabilitacoesRecorrente)
        habilitacao = New HabilitacoesRecorrenteCollection().Where(HabilitacoesRecorrente.Columns.Fk_Aluno, idAluno).Load.GetList()

        ' With no enrolments both fields are 0 and False.
        _idPrimeiraHabilitacao = 0
        _multiplasHabilitacaoes = False
        If habilitacao IsNot Nothing AndAlso habilitacao.Any Then
            _idPrimeiraHabilitacao = habilitacao.First.Pk_HabilitacoesRecorrente
            ' Two or more enrolments give True; exactly one gives False, so the combo choice is
            ' then ignored.
            _multiplasHabilitacaoes = habilitacao.Count > 1
        End If

        Gui.FillCombo(cmbNomeMes, habilitacao, "NomeCurso", "PK_HabilitacoesRecorrente")
        cmbNomeMes.SelectedValue = idHabilSelecionada

        ' An id not in the list leaves no selection, so the first enrolment is picked instead;
        ' with no enrolments the list is empty and nothing is selected.
        If cmbNomeMes.SelectedValue Is Nothing AndAlso cmbNomeMes.Items.Count > 0 Then cmbNomeMes.SelectedIndex = 0

    End Sub


    Public Function IdHabilitacaoUnica() As Integer
        Return _idPrimeiraHabilitacao
    End Function

    Public Function TemMultiplasHabilitacoes() As Boolean
        Return _multiplasHabilitacaoes
    End Function

    ''' <summary>
    ''' With one or no enrolments the combo is skipped and the first key is returned; Return Nothing
    ''' in an Integer function yields 0, so an empty selection also gives 0.
    ''' </summary>
    Public Function GetIdHabilitacaoSelecionada() As Integer

        If Not _multiplasHabilitacaoes Then
            Return _idPrimeiraHabilitacao
        ElseIf cmbNomeMes.SelectedValue Is Nothing Then
            Return Nothing
        Else
            Return New UtilService().CInteger(CStr(cmbNomeMes.SelectedValue))
        End If

    End Function

End Class
