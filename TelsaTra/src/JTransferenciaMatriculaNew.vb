' Records a student's enrolment transfer to another school. PopulateForm must receive the
' enrolment before the user saves, because the save handler reads its key and disciplines. If any
' discipline already has situation 3, the stored transfer record is loaded into the fields and its
' key is kept. Saving sets every discipline to situation 3 with the chosen date, then stores the
' transfer record and the discipline situations.
Imports GalmelioMais.Core.Web
Imports RecorrenteService.Services
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs

Public Class JTransferenciaMatriculaNew
    Inherits FormBase

    Private sUtil As New UtilService
    Private sMatricula As New MatriculaService
    Private dirtyWarning As New WarningOnDirty
    Private _matricula As DTOMatriculaNew
    Private _pkTranferencia As Integer

    Public Sub PopulateForm(ByVal matricula As DTOMatriculaNew)

        ' Warnings stay off while fields are filled in code, so loaded values don't mark the form
        ' as changed.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _matricula = matricula

        PreencheComboTipoEscola()

        ' When no discipline has situation 3, _pkTranferencia is never set and stays 0 at save
        ' time.
        If matricula.ListaDisciplinasMatricula.FindAll(Function(x) x.FK_Situacao = 3).Count > 0 Then
            Dim mt As MatriculaTransferida = sMatricula.CarregaTransicao(_matricula.PK_Matricula)
            txtCodigoEscola.Text = mt.CodigoEscola
            txtNomeEscola.Text = mt.NomeEscola
            cmbTipoEscola.SelectedValue = mt.Fk_TipologiaEscolaMISI
            _pkTranferencia = mt.Pk_MatriculaTransferida
            ' The date comes from the first discipline with situation 3.
            dtpDataTransferencia.Value = matricula.ListaDisciplinasMatricula.FindAll(Function(x) x.FK_Situacao = 3)(0).DataSituacao
        End If

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheComboTipoEscola()
        Dim dt As DataTable = New UtilService().DaDataTableTipologiasEscolaMISI()
        Gui.FillCombo(cmbTipoEscola, dt, "Tipologia", "ID")
    End Sub

    Private Sub btGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGravar.Click


        ' Only the school name is required; the school code is optional.
        If txtNomeEscola.Text = "" Then
            MyMsg.W("Tem que preencher os dados da escola para onde o aluno vai ser tranferido.")
            Return
        End If

        For Each dm As DTODisciplinasMatriculaNew In _matricula.ListaDisciplinasMatricula
            dm.FK_Situacao = 3
            dm.DataSituacao = dtpDataTransferencia.Value
        Next

        ' An empty or non-numeric code is saved as 0, so "12A" gives 0 and "345" gives 345.
        Dim codigoEscola As Integer = 0

        If IsNumeric(txtCodigoEscola.Text) Then
            codigoEscola = CInt(txtCodigoEscola.Text)
        End If

        ' The transfer record is stored before the discipline situations.
        sMatricula.GuardaTransferencia(_pkTranferencia, _matricula.PK_Matricula, cmbTipoEscola.SelectedValue, codigoEscola, txtNomeEscola.Text)

        sMatricula.GuardaSituacoesMatricula(_matricula.ListaDisciplinasMatricula)


        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub JTransferenciaMatriculaNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty({Me})
    End Sub

End Class
