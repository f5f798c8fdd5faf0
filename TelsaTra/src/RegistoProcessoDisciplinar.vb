' Edits one disciplinary record for a student in a given class and enrolment. The caller sets the
' four key properties and then calls PopulateForm. PopulateForm fills the motive and penalty lists
' for the user's school, loads the record through ProcessosDisciplinaresLoader and copies it into
' the controls. It locks those controls unless the user is an administrator or the class director.
' Saving checks the motive and the measure date, passes every field to GravaRegistoDisciplinar,
' closes the form and raises GravouDados. The new-motive and new-measure buttons open sub-forms
' whose GravouDados event rebuilds the matching list.
Imports Gizmox.WebGUI.Common.Resources
Imports System.Data.SqlClient
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports RecorrenteService

Public Class RegistoProcessoDisciplinar
    Inherits GalmelioMais.Core.Web.FormBase

    ''' <summary>
    ''' Used both to fetch the motive and penalty lists and to save the record.
    ''' </summary>
    Private ServicoRegistoDisciplinar As New RecorrenteService.Services.RegistoDisciplinarService
    ''' <summary>
    ''' Load registers Button1 and the whole form with this object. PopulateForm switches its
    ''' warnings off while it writes the controls and on again at the end.
    ''' </summary>
    Private dirtyWarning As WarningOnDirty = New WarningOnDirty

    ''' <summary>
    ''' Filled by the loader in PopulateForm and read only there to set the controls.
    ''' </summary>
    Private _NovoProcessoDisciplinar As ProcessoDisciplinar

    ''' <summary>
    ''' Raised at the end of the save handler, after the form has already been disposed and closed.
    ''' </summary>
    Public Event GravouDados()

    Private _PK_RegistoDisciplinar As Integer
#Region "Propriedades"
    <System.ComponentModel.Browsable(False)> _
    Public Property PK_RegistoDisciplinar() As Integer
        Get
            Return _PK_RegistoDisciplinar
        End Get
        Set(ByVal value As Integer)
            _PK_RegistoDisciplinar = value
        End Set
    End Property

    Private _ID_Aluno As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property IDAluno() As Integer
        Get
            Return _ID_Aluno
        End Get
        Set(ByVal value As Integer)
            _ID_Aluno = value
        End Set
    End Property
    Private _ID_Turma As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property IDTurma() As Integer
        Get
            Return _ID_Turma
        End Get
        Set(ByVal value As Integer)
            _ID_Turma = value
        End Set
    End Property
    Private _ID_Matricula As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property IDMatricula() As Integer
        Get
            Return _ID_Matricula
        End Get
        Set(ByVal value As Integer)
            _ID_Matricula = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Fills CmbMotivo with one row per motive of the school, showing "Codigo » Designacao". There
    ''' is no placeholder row, so after a rebuild nothing is selected, and saving refuses that
    ''' state.
    ''' </summary>
    Private Sub PreencheComboMotivo()

        Dim dt As DataTable = New DataTable()
        Cursor = Cursors.WaitCursor

        'Estrutura da tabela ComboMotivo
        dt.Columns.Add("IDMotivo", GetType(Integer))
        dt.Columns.Add("Motivo", GetType(String))
        dt.AcceptChanges()

        For Each DTOMotivoDisciplinar As RecorrenteService.DALDTOs.DTOMotivoDisciplinar In ServicoRegistoDisciplinar.DaListaMotivosDisciplinares(UserHelper.IDDaEscola)
            ' Designations longer than 50 characters are cut. A 60-character designation shows its
            ' first 50 characters followed by " ...".
            dt.Rows.Add(DTOMotivoDisciplinar.PK_MotivoDisciplinar, DTOMotivoDisciplinar.Codigo & " » " & If(Len(DTOMotivoDisciplinar.Designacao) > 50, Mid(DTOMotivoDisciplinar.Designacao, 1, 50) & " ...", DTOMotivoDisciplinar.Designacao))
            dt.AcceptChanges()
        Next

        CmbMotivo.DisplayMember = "Motivo"
        CmbMotivo.ValueMember = "IDMotivo"
        CmbMotivo.DataSource = dt.DefaultView
        CmbMotivo.SelectedItem = Nothing

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills CmbMedida, whose first row (0, "--") stands for no penalty and is selected by default.
    ''' Designations are not truncated here.
    ''' </summary>
    Private Sub PreencheComboPena()
        Dim dt As DataTable = New DataTable()
        Cursor = Cursors.WaitCursor

        'Estrutura da tabela ComboPena
        dt.Columns.Add("IDPena", GetType(Integer))
        dt.Columns.Add("Pena", GetType(String))
        dt.AcceptChanges()
        dt.Rows.Add(0, "--")
        dt.AcceptChanges()

        For Each DTOPenaDisciplinar As RecorrenteService.DALDTOs.DTOPenaDisciplinar In ServicoRegistoDisciplinar.DaListaPenasDisciplinares(UserHelper.IDDaEscola)
            dt.Rows.Add(DTOPenaDisciplinar.PK_PenaDisciplinar, DTOPenaDisciplinar.Codigo & " » " & DTOPenaDisciplinar.Designacao)
            dt.AcceptChanges()
        Next

        CmbMedida.DisplayMember = "Pena"
        CmbMedida.ValueMember = "IDPena"
        CmbMedida.DataSource = dt.DefaultView
        CmbMedida.SelectedIndex = 0

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The four key properties must be set before this call: IDTurma drives the director check, and
    ''' all four go to the loader. The lists are filled before the loaded values are assigned, so
    ''' SelectedValue has rows to match.
    ''' </summary>
    Public Sub PopulateForm()
        Dim EDirectorTurma As Boolean

        Cursor = Cursors.WaitCursor

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' Checks whether the logged-in teacher is the director of this class.
        EDirectorTurma = (New RecorrenteService.Services.TurmaService().VerificaDirectorTumaDaTurma(Me.IDTurma, UserHelper.UtilizadorProgramaPKProfessor))


        PreencheComboMotivo()
        PreencheComboPena()

        _NovoProcessoDisciplinar = New ProcessosDisciplinaresLoader().Preenche(Me.PK_RegistoDisciplinar, Me.IDAluno, Me.IDTurma, Me.IDMatricula)

        TxtNumeroProcessoDisciplinar.Text = _NovoProcessoDisciplinar.NumProcessoDisciplinar
        DTPDataOcorrencia.Value = _NovoProcessoDisciplinar.DataOcorrencia
        txtDataMedida.Text = _NovoProcessoDisciplinar.DataMedida
        Me.CmbMotivo.SelectedValue = _NovoProcessoDisciplinar.NovoMotivo.CodigoMotivo
        Me.CmbMedida.SelectedValue = _NovoProcessoDisciplinar.NovaMedida.CodigoMedida
        Me.TxtObservacoesProcessoDisciplinar.Text = _NovoProcessoDisciplinar.TextoObservacoes

        ' Users who are neither administrators nor the class director get a read-only view: every
        ' input is disabled, both add buttons are hidden and the save button (Button1) is hidden
        ' too.
        If True <> UserHelper.TipoUtilizadorProgramaAdministrador AndAlso True <> EDirectorTurma Then
            ' O professor não pode alterar o número de processo
            TxtNumeroProcessoDisciplinar.Enabled = False

            DTPDataOcorrencia.Enabled = False
            txtDataMedida.Enabled = False
            CmbMedida.Enabled = False
            BtNovaMedida.Visible = False
            CmbMotivo.Enabled = False
            BtNovoMotivo.Visible = False
            TxtObservacoesProcessoDisciplinar.ReadOnly = True
            Button1.Visible = False
        End If

        dirtyWarning.SetWarningsToEnableTo(True)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Bound to Button1. Every validation failure shows a warning, moves focus to the faulty
    ''' control and leaves without saving.
    ''' </summary>
    Private Sub BtGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CmbMotivo.SelectedItem Is Nothing Then
            MyMsg.W("Motivo inválido.")
            CmbMotivo.Focus()
            Exit Sub
        End If

        Dim VDataMedidaBaseDados As String = ""

        ' A blank measure date is accepted and saved as an empty string. For the mask text "  -
        ' -", removing the dashes leaves only spaces, which trims to "".
        If Trim(txtDataMedida.Text) = "" Or txtDataMedida.Text = "  -  -" Or Trim(Replace(txtDataMedida.Text, "-", "")) = "" Then
            VDataMedidaBaseDados = ""
        Else
            If Not Utils.DataConvertivel(txtDataMedida.Text) Then
                MyMsg.W("Data da Medida Disciplinar inválida.")
                txtDataMedida.Focus()
                Exit Sub
            Else
                ' A date can convert and still be refused by this second check. Both failures
                ' show the same message.
                If Not Utils.ValidaDatasCaixas("Data da Medida Disciplinar", txtDataMedida, False) Then
                    MyMsg.W("Data da Medida Disciplinar inválida.")
                    txtDataMedida.Focus()
                    Exit Sub
                End If
                ' The date is passed as the typed text, not as a converted value.
                VDataMedidaBaseDados = txtDataMedida.Text
            End If
        End If

        ' Only the date part of the occurrence is saved. The penalty value is 0 when "--" is
        ' selected.
        ServicoRegistoDisciplinar.GravaRegistoDisciplinar( _
                                                                    PK_RegistoDisciplinar, _
                                                                    UserHelper.IDDaEscola, _
                                                                    Me.IDAluno, _
                                                                    Me.IDTurma, _
                                                                    Me.IDMatricula, _
                                                                    DTPDataOcorrencia.Value.Date, _
                                                                    CInt(CmbMotivo.SelectedValue), _
                                                                    TxtNumeroProcessoDisciplinar.Text, _
                                                                    CInt(CmbMedida.SelectedValue), _
                                                                    VDataMedidaBaseDados, _
                                                                    TxtObservacoesProcessoDisciplinar.Text _
                                                                    )
        ' The form is disposed and closed before GravouDados is raised, so handlers run after this
        ' form is gone.
        Me.Dispose()
        Me.Close()

        RaiseEvent GravouDados()
    End Sub

    ''' <summary>
    ''' The handler is attached before the modal dialog opens, so a motive saved there rebuilds this
    ''' form's motive list.
    ''' </summary>
    Private Sub BtNovoMotivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNovoMotivo.Click
        Dim P As JMotivo = New JMotivo

        P.PopulateForm()
        AddHandler P.GravouDados, AddressOf GravouNovosMotivos
        P.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works the same way as the new-motive button, but rebuilds the penalty list.
    ''' </summary>
    Private Sub BtNovaMedida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNovaMedida.Click
        Dim P As JMedidaDisciplinar = New JMedidaDisciplinar

        P.PopulateForm()
        AddHandler P.GravouDados, AddressOf GravouNovasMedidas
        P.ShowDialog()
    End Sub

    Private Sub BtFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilding clears the motive selection, so the user must pick a motive again before saving.
    ''' </summary>
    Private Sub GravouNovosMotivos()
        PreencheComboMotivo()
    End Sub

    ''' <summary>
    ''' Rebuilding resets the penalty selection to the "--" row.
    ''' </summary>
    Private Sub GravouNovasMedidas()
        PreencheComboPena()
    End Sub

    ''' <summary>
    ''' Registers the save button and the form itself with the dirty-warning helper.
    ''' </summary>
    Private Sub RegistoProcessoDisciplinar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(Button1)
        Dim formArray() As Control = {Me}
        dirtyWarning.SetControlsToHandlerWhenDirty(formArray)
    End Sub

End Class
