Imports Gizmox.WebGUI.Forms

''' <summary>
''' Popup where a teacher of the class and a date range are chosen; PodeImprimir is raised only when
''' every check below passes.
''' </summary>
Public Class EscolherProfessor
    Inherits GalmelioMais.Core.Web.FormBase

#Region "Variáveis/Serviços"

    Dim ServicoProfessor As New RecorrenteService.Services.ProfessorService
    Dim ServicoTurma As New RecorrenteService.Services.TurmaService


#End Region

#Region "Eventos"

    Public Event PodeImprimir(ByVal IDProfessor As Integer, ByVal NomeProfessor As String, ByVal DataDe As DateTime, ByVal DataAte As DateTime)

#End Region

#Region "Ações de Janela"

    ''' <summary>
    ''' The range must satisfy start &lt;= end, and both ends must lie within the bounds given to
    ''' PopulateForm, inclusive. Equal dates pass.
    ''' </summary>
    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click
        'Vertificar se foi selecionado algo do combo dos Professores (simula a obrigatoriedade do campo)
        If cmbProfessor.SelectedItem Is Nothing Then
            MyMsg.W("Docente inválido.")
            Exit Sub
        End If
        'Verificar se Data Inicio é menor que Data fim
        If DTPDataInicio.Value > DTPDataFim.Value Then
            MyMsg.W("A Data de Inicio não pode ser maior do que a Data de Fim.")
            Exit Sub
        End If
        'Verificar se a Data introduzida está entre Datas do Ano lectivo
        If DTPDataInicio.Value < _Data_Minima Then
            MyMsg.W("O intervalo de datas tem que estar compreendido entre '" & _Data_Minima & "' e '" & _Data_Maxima & "'.")
            Exit Sub
        End If
        If DTPDataInicio.Value > _Data_Maxima Then
            MyMsg.W("O intervalo de datas tem que estar compreendido entre '" & _Data_Minima & "' e '" & _Data_Maxima & "'.")
            Exit Sub
        End If
        If DTPDataFim.Value < _Data_Minima Then
            MyMsg.W("O intervalo de datas tem que estar compreendido entre '" & _Data_Minima & "' e '" & _Data_Maxima & "'.")
            Exit Sub
        End If
        If DTPDataFim.Value > _Data_Maxima Then
            MyMsg.W("O intervalo de datas tem que estar compreendido entre '" & _Data_Minima & "' e '" & _Data_Maxima & "'.")
            Exit Sub
        End If

        ' The chosen professor is read before the popup and its combo are disposed.
        Dim idProfessor = cmbProfessor.SelectedValue
        Dim nomeProfessor = cmbProfessor.GetItemText(cmbProfessor.SelectedItem)

        'Solta os recursos
        MyBase.Dispose()
        Me.Close()

        ' This is raised after Close, so handlers run once the popup has been closed.
        RaiseEvent PodeImprimir(idProfessor, nomeProfessor, DTPDataInicio.Value, DTPDataFim.Value)

    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        'Solta os recursos
        MyBase.Dispose()
        Me.Close()
    End Sub
#End Region

#Region "Método Populate Form"

    'Combo Professores
    Private Sub PreencheComboProfessores()
        ' Unbinding first lets the item list be cleared for a fresh load.
        cmbProfessor.DataSource = Nothing
        cmbProfessor.Items.Clear()

        Dim Lista As DataTable = ServicoProfessor.DaListaProfessoresTurma(_id_Turma)

        'Situações em que não pode ver é o próprio professor
        If UserHelper.TipoUtilizadorProgramaProfessor = True Then

            ' A teacher user who is neither course director nor class director sees only their own
            ' entry.
            If ServicoTurma.VerificaDirectorCursoDaTurma(_id_Turma, UserHelper.UtilizadorProgramaPKProfessor) = False And ServicoTurma.VerificaDirectorTumaDaTurma(_id_Turma, UserHelper.UtilizadorProgramaPKProfessor) = False Then
                ' Rows are collected first and removed afterwards, because removing from Rows
                ' while the For Each walks it breaks the enumeration.
                Dim DataRows_Remover As New List(Of DataRow)
                'Verificar Datarows a remover
                For Each DR As DataRow In Lista.Rows
                    If CInt(DR("IDProfessor")) <> UserHelper.UtilizadorProgramaPKProfessor Then
                        DataRows_Remover.Add(DR)
                    End If
                Next
                'Remover os Datarows
                For i As Integer = 0 To DataRows_Remover.Count - 1
                    Lista.Rows.Remove(DataRows_Remover(i))
                Next
                Lista.AcceptChanges()
            End If

        End If

        Gui.FillCombo(Me.cmbProfessor, Lista, "Professor", "IDProfessor")

        ' A single entry is preselected. Otherwise nothing is selected, so the click check forces
        ' a choice, and an empty list always ends in "Docente inválido."
        If cmbProfessor.Items.Count = 1 Then 'Caso queira que no início, fique por defeito o que só há 1, senão fica a NOTHING
            cmbProfessor.SelectedIndex = 0
        Else
            cmbProfessor.SelectedItem = Nothing
        End If
    End Sub

    Private _Data_Minima As DateTime
    Private _Data_Maxima As DateTime
    Private _id_Turma As Integer

    ''' <summary>
    ''' Must run before the popup is used: the bounds feed the validation and idTurma drives the
    ''' teacher list.
    ''' </summary>
    Public Sub PopulateForm(ByVal dataMinima As DateTime, ByVal dataMax As DateTime, ByVal idTurma As Integer)
        'Passar Para variáveis
        _Data_Maxima = dataMax
        _Data_Minima = dataMinima
        _id_Turma = idTurma

        Me.Cursor = Cursors.WaitCursor
        'Preencher DataPickers
        If Now > _Data_Minima And Now < _Data_Maxima Then
            Me.DTPDataInicio.Value = Today
            Me.DTPDataFim.Value = Today
        Else
            Me.DTPDataInicio.Value = _Data_Minima
            Me.DTPDataFim.Value = _Data_Minima
        End If
        'Preencher Combos
        Call PreencheComboProfessores()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
