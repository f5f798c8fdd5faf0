' A form that edits one recovery-measure record for an enrollment. The caller sets
' PK_ProvaRecuperacao, idMatricula and idMatrizC, then calls PopulateForm, which fills the fields
' with defaults or with the stored record. Saving packs the fields into one DTO for the service,
' closes the form and raises GravouDados. The dirty-warning helper is wired to the save button on
' Load and is switched off while PopulateForm fills the fields.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL

Public Class JMedidaRecuperacao
    Inherits GalmelioMais.Core.Web.FormBase

    Public Event GravouDados()

    Private ServicoEstatutoAluno As New EstatutoAlunoService

    Dim dirtyWarning As New WarningOnDirty

    Private _PK_ProvaRecuperacao As Integer
    Private _idMatricula As Integer
    Private _idMatrizC As Integer


    <System.ComponentModel.Browsable(False)>
    Public Property PK_ProvaRecuperacao() As Integer
        Get
            Return _PK_ProvaRecuperacao
        End Get
        Set(ByVal value As Integer)
            _PK_ProvaRecuperacao = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)>
    Public Property idMatricula() As Integer
        Get
            Return _idMatricula
        End Get
        Set(ByVal value As Integer)
            _idMatricula = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)>
    Public Property idMatrizC() As Integer
        Get
            Return _idMatrizC
        End Get
        Set(ByVal value As Integer)
            _idMatrizC = value
        End Set
    End Property


    ''' <summary>
    ''' Set PK_ProvaRecuperacao before calling this. A key of 0 leaves the defaults: today's date,
    ''' zero for both absence counts and blank text.
    ''' </summary>
    Public Sub PopulateForm()

        Cursor = Cursors.WaitCursor

        dirtyWarning.SetWarningsToEnableTo(False)

        dirtyWarning.SetOriginalWarningControlTemplate()

        txtRFI.Validator = Utils.PositiveInteger
        txtRFJ.Validator = Utils.PositiveInteger

        DTPData.Value = Date.Now
        txtRFI.Text = "0"
        txtRFJ.Text = "0"
        TxtMedida.Text = ""
        txtAvaliacao.Text = ""


        If PK_ProvaRecuperacao <> 0 Then

            Dim _MedidaRec As New EstatutoAlunoProvasRecuperacao(PK_ProvaRecuperacao)

            ' IsNew means no stored record was found for the key, so the defaults stay in the
            ' fields.
            If Not _MedidaRec.IsNew Then

                DTPData.Value = _MedidaRec.Data
                txtRFI.Text = CStr(_MedidaRec.FaltasInJustificadasRecupera)
                txtRFJ.Text = CStr(_MedidaRec.FaltasJustificadasRecupera)
                TxtMedida.Text = _MedidaRec.Modalidade
                txtAvaliacao.Text = _MedidaRec.Avaliacao

            End If

        End If

        dirtyWarning.SetWarningsToEnableTo(True)

        Cursor = Cursors.Default

    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)

        Me.Dispose()

        Me.Close()


    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        Cursor = Cursors.WaitCursor

        Dim _tempList As New List(Of DTOEstatutoAlunoProvaRecup)

        Dim RFJ As Integer = 0
        Dim RFI As Integer = 0

        ' A blank absence box is saved as 0 instead of being passed to CInt.
        If Trim(txtRFJ.Text) <> "" Then
            RFJ = CInt(txtRFJ.Text)
        End If

        If Trim(txtRFI.Text) <> "" Then
            RFI = CInt(txtRFI.Text)
        End If

        ' The service receives a one-element list. The date is sent as text in the current
        ' culture's short-date format.
        _tempList.Add(New DTOEstatutoAlunoProvaRecup(PK_ProvaRecuperacao, idMatricula, DTPData.Value.ToShortDateString, idMatrizC, 0, "", TxtMedida.Text, txtAvaliacao.Text, RFJ, RFI))

        ServicoEstatutoAluno.GravaEstatutoAlunoProvasRecuperacao(_tempList)

        Cursor = Cursors.Default

        Me.Dispose()
        Me.Close()

        ' Listeners are notified only after the service call has returned.
        RaiseEvent GravouDados()

    End Sub

    Private Sub JMedidaRecuperacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dirtyWarning.SetWarningControl(Me.BtGravar)
        ' The form itself is the root control handed to the helper for change tracking.
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})

    End Sub
End Class
