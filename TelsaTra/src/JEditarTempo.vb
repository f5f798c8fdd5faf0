' Edits the start and end times of one lesson period of an academic year. The five properties hold
' the period's data, and PopulateForm copies the two time strings into the masked boxes. On load,
' the dirty-warning helper is bound to the save button and to the form's controls. Saving checks
' both times, writes them to the record found by idTempo, closes the form and then raises
' GravouDados with the year id.
Imports TelsaTraDAL.DAL

Public Class JEditarTempo : Inherits GalmelioMais.Core.Web.FormBase
    ''' <summary>
    ''' Raised only after a successful save, carrying idAnoLectivo rather than the period id.
    ''' </summary>
    Public Event GravouDados(ByVal IDAnoLect As Integer)

    ''' <summary>
    ''' Shared by the Load handler, which binds it to controls, and PopulateForm, which suspends it
    ''' during filling.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty

    Private _idAnoLectivo As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property idAnoLectivo() As Integer
        Get
            Return _idAnoLectivo
        End Get
        Set(ByVal value As Integer)
            _idAnoLectivo = value
        End Set
    End Property

    Private _idTempo As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property idTempo() As Integer
        Get
            Return _idTempo
        End Get
        Set(ByVal value As Integer)
            _idTempo = value
        End Set
    End Property

    Private _Tempo As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property Tempo() As Integer
        Get
            Return _Tempo
        End Get
        Set(ByVal value As Integer)
            _Tempo = value
        End Set
    End Property

    Private _HoraInicioTempo As String
    <System.ComponentModel.Browsable(False)> _
    Public Property HoraInicioTempo() As String
        Get
            Return _HoraInicioTempo
        End Get
        Set(ByVal value As String)
            _HoraInicioTempo = value
        End Set
    End Property

    Private _HoraTermoTempo As String
    <System.ComponentModel.Browsable(False)> _
    Public Property HoraTermoTempo() As String
        Get
            Return _HoraTermoTempo
        End Get
        Set(ByVal value As String)
            _HoraTermoTempo = value
        End Set
    End Property

    Public Sub FillTempo()
        ' Appends the period number to the current caption, so each call adds it again: a caption
        ' "Tempo " with _Tempo 3 becomes "Tempo 3".
        Me.Text = Me.Text & _Tempo
    End Sub

    Public Sub PopulateForm()
        ' Warnings stay off while the stored values are written into the boxes, and are enabled
        ' again only once both are filled.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        Me.msktxtHoraInicioTempo.Text = _HoraInicioTempo
        Me.msktxtHoraTermoTempo.Text = _HoraTermoTempo

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub btGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGravar.Click
        ' The start time is checked first. The first invalid box gets focus and the method returns
        ' before anything is saved.
        If Not Utils.VerificaCamposHorasDataGrid(Me.msktxtHoraInicioTempo.Text) Then
            MyMsg.W("Hora de Início inválida.")
            Me.msktxtHoraInicioTempo.Focus()
            Return
        End If
        If Not Utils.VerificaCamposHorasDataGrid(Me.msktxtHoraTermoTempo.Text) Then
            MyMsg.W("Hora de Termo inválida.")
            Me.msktxtHoraTermoTempo.Focus()
            Return
        End If

        ' Only HoraInicio and HoraTermo are changed on the loaded record before Save.
        Dim Tempo = New AnoLectivoTempoLectivo(Me.idTempo)
        Tempo.HoraInicio = Me.msktxtHoraInicioTempo.Text
        Tempo.HoraTermo = Me.msktxtHoraTermoTempo.Text
        Tempo.Save()

        Me.Dispose()
        Me.Close()

        ' Raised after Dispose, so handlers should not touch this form's controls.
        RaiseEvent GravouDados(Me.idAnoLectivo)
    End Sub

    Private Sub BtFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub JEditarTempo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The save button is the control that reacts when any control on the form becomes dirty.
        dirtyWarning.SetWarningControl(Me.btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub


End Class
