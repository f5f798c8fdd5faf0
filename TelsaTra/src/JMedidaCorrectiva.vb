' Edits one corrective-measure record for an enrolment. PopulateForm resets the fields and, when
' PK_MedidaCorrectiva is non-zero, fills them from the stored record. The save button packs the
' fields into one DTO, hands it to the service, closes the form and raises GravouDados. The key
' properties must be set before PopulateForm and before saving. On Load the dirty-warning helper
' is tied to the save button, and it is muted while PopulateForm writes the fields.
Imports System.ComponentModel
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports RecorrenteService.Services
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Public Class JMedidaCorrectiva
    Inherits GalmelioMais.Core.Web.FormBase

    ''' <summary>
    ''' Raised only after a save, once the form has closed, so a listener can refresh its own data.
    ''' </summary>
    Public Event GravouDados()
    Private ServicoEstatutoAluno As New EstatutoAlunoService
    Private dirtyWarning As New WarningOnDirty


    ''' <summary>
    ''' Zero means a new measure: PopulateForm keeps the blank defaults, and the save passes 0 as
    ''' the key.
    ''' </summary>
    Private _PK_MedidaCorrectiva As Integer
    <Browsable(False)>
    Public Property PK_MedidaCorrectiva As Integer
        Get
            Return _PK_MedidaCorrectiva
        End Get
        Set(value As Integer)
            _PK_MedidaCorrectiva = value
        End Set
    End Property
    Private _idMatricula As Integer
    <Browsable(False)>
    Public Property idMatricula As Integer
        Get
            Return _idMatricula
        End Get
        Set(value As Integer)
            _idMatricula = value
        End Set
    End Property


    Private _idMatrizC As Integer
    <Browsable(False)>
    Public Property idMatrizC As Integer
        Get
            Return _idMatrizC
        End Get
        Set(value As Integer)
            _idMatrizC = value
        End Set
    End Property

    Public Sub PopulateForm()
        Cursor = Cursors.WaitCursor
        ' Warnings are off while the fields are filled in code and back on at the end, so loading
        ' values does not itself count as an edit.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        txtRFI.Validator = Utils.PositiveInteger()
        txtRFJ.Validator = Utils.PositiveInteger()

        DTPData.Value = Date.Now
        txtRFI.Text = "0"
        txtRFJ.Text = "0"
        TxtMedida.Text = ""
        txtAvaliacao.Text = ""

        If (PK_MedidaCorrectiva <> 0) Then
            Dim MedidasCorrectiva As New EstatutoAlunoMedidasCorrectiva(PK_MedidaCorrectiva)
            ' A non-zero key that finds no stored record leaves the defaults in place, such as
            ' today's date and zero recovered absences.
            If Not MedidasCorrectiva.IsNew Then
                DTPData.Value = MedidasCorrectiva.Data
                txtRFI.Text = MedidasCorrectiva.FaltasInJustificadasRecupera
                txtRFJ.Text = MedidasCorrectiva.FaltasJustificadasRecupera
                TxtMedida.Text = MedidasCorrectiva.Modalidade
                txtAvaliacao.Text = MedidasCorrectiva.Avaliacao
            End If
        End If
        dirtyWarning.SetWarningsToEnableTo(True)
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub BtFechar_Click(sender As System.Object, e As System.EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub BtGravar_Click(sender As System.Object, e As System.EventArgs) Handles BtGravar.Click
        Cursor = Cursors.WaitCursor
        Dim objEstatutoAlunoMedidasCorr As New List(Of DTOEstatoAlunoMedidasCorr)
        Dim iRFJustificadas As Integer = 0
        Dim iRFInjustificadas As Integer = 0

        ' A blank box counts as 0. Other text is converted implicitly to Integer, relying on the
        ' PositiveInteger validators set in PopulateForm.
        If Trim(txtRFJ.Text) <> "" Then
            iRFJustificadas = txtRFJ.Text
        End If

        If Trim(txtRFI.Text) <> "" Then
            iRFInjustificadas = txtRFI.Text
        End If
        ' The service takes a list, so the single record goes into a one-item list. The date is
        ' sent as a short date string.
        objEstatutoAlunoMedidasCorr.Add(New DTOEstatoAlunoMedidasCorr(PK_MedidaCorrectiva, idMatricula, DTPData.Value.ToShortDateString, idMatrizC, 0, "", TxtMedida.Text, txtAvaliacao.Text, iRFJustificadas, iRFInjustificadas))
        ServicoEstatutoAluno.GravaEstatutoAlunoMedidasCorrectivas(objEstatutoAlunoMedidasCorr)

        Cursor = Cursors.Default
        Me.Dispose()
        Me.Close()
        RaiseEvent GravouDados()
    End Sub

    ''' <summary>
    ''' Binds the dirty tracking to the save button and to every control under the form.
    ''' </summary>
    Private Sub JMedidaCorrectiva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub
End Class
