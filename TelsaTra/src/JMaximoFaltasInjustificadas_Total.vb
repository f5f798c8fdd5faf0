' Edits the total and unjustified absence limits for one enrollment line and subject, reading both
' from FaltasService and writing them back. The host sets idLinhaMatricula and nomeDisciplina and
' then calls PopulateForm. Saving stores both limits, closes the form and raises GravouDados with
' the saved values.
Imports System.ComponentModel
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports RecorrenteService.Services

Public Class JMaximoFaltasInjustificadas_Total

#Region " M E M B E R S "

    Dim ServicoFaltas As New RecorrenteService.Services.FaltasService()
    Private dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' Carries the saved total limit and unjustified limit, with 0 for any box left blank.
    ''' </summary>
    Public Event GravouDados(MX As Integer, MI As Integer)

#End Region

#Region " P R O P E R T I E S "

    <Browsable(False)>
    Public Property idLinhaMatricula As Integer

    <Browsable(False)>
    Public Property nomeDisciplina As String

#End Region

#Region " M E T H O D S "

    Public Sub PopulateForm()

        Cursor = Cursors.WaitCursor

        ' Dirty tracking is off while the service values are loaded, so they do not count as user
        ' edits.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        txtMaxFaltas.Validator = Utils.PositiveInteger

        txtMaxFaltasInjustificadas.Validator = Utils.PositiveInteger

        lblDisciplina.Text = nomeDisciplina

        txtMaxFaltas.Text = ServicoFaltas.DaNumMaximoFaltasDisciplina(idLinhaMatricula)
        txtMaxFaltasInjustificadas.Text = ServicoFaltas.DaNumMaximoFaltasInjustificadasDisciplina(idLinhaMatricula)

        dirtyWarning.SetWarningsToEnableTo(True)
        Cursor = Cursors.Default

    End Sub

#End Region

#Region " M E T H O D S   B U T T O N S "

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        Dim MX As Integer = 0
        Dim MI As Integer = 0

        ' Blank or whitespace-only text saves as 0; otherwise the text is implicitly converted to
        ' Integer, so "5" gives 5.
        If Trim(txtMaxFaltas.Text) <> "" Then
            MX = txtMaxFaltas.Text
        End If

        If Trim(txtMaxFaltasInjustificadas.Text) <> "" Then
            MI = txtMaxFaltasInjustificadas.Text
        End If

        ServicoFaltas.GravaNumeroMaximoFaltasDisciplina(idLinhaMatricula, MX, MI)

        ' The form is disposed and closed before the event is raised, so handlers get the values
        ' only through the event arguments.
        Dispose()
        Me.Close()

        RaiseEvent GravouDados(MX, MI)

    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)

        Dispose()
        Me.Close()

    End Sub

    Private Sub JMaximoFaltasInjustificadas_Total_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(BtGravar)
        ' The form itself is the control set watched for changes, not the two text boxes on their
        ' own.
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub

#End Region

End Class
