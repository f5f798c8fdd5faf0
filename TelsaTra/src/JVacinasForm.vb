' Dialog for adding or editing one vaccine entry. The caller may set Vacina and then calls
' PopulateForm, which fills the vaccine combo and, when an entry is present, copies it into the
' controls. Date boxes are filled through modal JData dialogs whose NovaData event writes the
' chosen date back. Saving validates the input, builds a new DTOAlunoVacinas and hands it to the
' caller through GravouVacinas, then closes and disposes the form; nothing is stored here.
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports GalmelioDal

Public Class JVacinasForm
#Region "Variables"
    ''' <summary>
    ''' Holds the entry being edited; Nothing means a new entry, which skips PopulateFormToEdit and
    ''' keeps the save PK at 0.
    ''' </summary>
    Private _Vacina As DTOAlunoVacinas
    Private ServicoUtil As New UtilService
    Private dirtyWarning As New WarningOnDirty
#End Region

#Region "Properties"
    Public Property Vacina() As DTOAlunoVacinas
        Get
            Return _Vacina
        End Get
        Set(ByVal value As DTOAlunoVacinas)
            _Vacina = value
        End Set
    End Property
#End Region

#Region "Events"
    Public Event GravouVacinas(ByVal linha As DTOAlunoVacinas, ByVal Nova As Boolean)
#End Region

#Region "Functions"
    Sub PopulateForm()
        ' Warnings are off while the controls are filled from code, so loading values does not
        ' count as a user edit; they are switched back on at the end.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        PreencheComboVacinas()

        If Not Vacina Is Nothing Then
            PopulateFormToEdit()
        End If

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PopulateFormToEdit()
        Dim ProximaDoce As String

        ProximaDoce = Vacina.ProximaDoseTexto
        ' An empty next-dose text becomes the mask's blank pattern so the box shows as empty;
        ' btGravar_Click turns that pattern back into "".
        If ProximaDoce = "" Then
            ProximaDoce = "__-__-____"
        End If

        msktxtDataVacina.Text = Vacina.DataTexto
        msktxtProxima.Text = ProximaDoce
        cmbNomeVacina.SelectedValue = Vacina.FK_Vacina

        ' The checkbox is only ever set here, never cleared.
        If Vacina.Obrigatoria Then
            ckbObrigatoria.Checked = True
        End If
    End Sub

    Private Sub JVacinasForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})
    End Sub
#End Region

#Region "Private Functions"
    Private Sub btFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub PreencheComboVacinas()
        Dim Ds As New DataSet
        Dim DtTemp As New DataTable
        Dim drVacina As DataRow

        Ds = ServicoUtil.PreencheDSComboBoxes(DALIDENT.Tables.TipoVacina, DALIDENT.TipoVacina.Columns.Pk_TipoVacina, _
            DALIDENT.TipoVacina.Columns.Vacina, "", DALIDENT.TipoVacina.Columns.Vacina)

        ' These column names match the DisplayMember and ValueMember set below.
        DtTemp.Columns.Add("FK_Vacina", GetType(Integer))
        DtTemp.Columns.Add("Vacina", GetType(String))

        ' Row 0 with blank text is the "nothing chosen" entry. BadDataOn rejects SelectedValue 0,
        ' so saving a fresh form without picking a vaccine shows the missing-name message.
        DtTemp.Rows.Add(0, "")
        DtTemp.AcceptChanges()

        For Each drVacina In Ds.Tables(0).Rows
            DtTemp.Rows.Add(drVacina.Item("PK_TipoVacina"), drVacina.Item("Vacina"))
            DtTemp.AcceptChanges()
        Next

        cmbNomeVacina.DataSource = DtTemp.DefaultView
        cmbNomeVacina.DisplayMember = "Vacina"
        cmbNomeVacina.ValueMember = "FK_Vacina"
    End Sub

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        Dim Nova As Boolean = True
        Dim PK As Integer = 0
        Dim Obrigatoria As Boolean = False
        Dim ProximaDoce As String

        If BadDataOn() Then
            Exit Sub
        End If

        ProximaDoce = msktxtProxima.Text
        If ProximaDoce = "__-__-____" Then
            ProximaDoce = ""
        End If

        If ckbObrigatoria.Checked Then
            Obrigatoria = True
        End If

        ' Nova stays True only when no Vacina was set, and it is passed as the event's Nova
        ' argument.
        If Not Vacina Is Nothing Then
            PK = Vacina.PK_BoletimVacinas
            Nova = False
        End If

        ' The name comes from GetItemText on the selected row, so the DTO carries both the vaccine
        ' id and its display text.
        Dim DTO As New DTOAlunoVacinas(PK, CInt(cmbNomeVacina.SelectedValue), cmbNomeVacina.GetItemText( _
                cmbNomeVacina.SelectedItem), msktxtDataVacina.Text, ProximaDoce, Obrigatoria)

        RaiseEvent GravouVacinas(DTO, Nova)

        Me.Close()
        Me.Dispose()
    End Sub

    Private Function BadDataOn() As Boolean
        Dim MSG As String = ""

        ' The date is only checked for being set; its format comes from JData.
        If msktxtDataVacina.Text = "__-__-____" Then
            MSG = MSG & "Não indicou a Data da Vacina." & vbCrLf
        End If

        If CInt(cmbNomeVacina.SelectedValue) = 0 Then
            MSG = MSG & "Não indicou o nome da vacina." & vbCrLf
        End If

        ' All messages are gathered first, so a missing date and a missing vaccine are reported
        ' together in one warning.
        If MSG = "" Then
            Return False
        Else
            MyMsg.W(MSG)
            Return True
        End If
    End Function

    Private Sub msktxtDataVacina_Click(sender As Object, e As EventArgs) Handles msktxtDataVacina.Click
        Dim frm As New JData

        frm.PopulateForm("Data", msktxtDataVacina.Text, True)
        ' The handler is attached before ShowDialog so a NovaData raised while the dialog is open
        ' updates this box.
        AddHandler frm.NovaData, AddressOf AtribuiDataVacina

        frm.ShowDialog()
    End Sub

    Private Sub msktxtProxima_Click(sender As Object, e As EventArgs) Handles msktxtProxima.Click
        Dim frm As New JData

        frm.PopulateForm("Próxima Dose", msktxtProxima.Text, False)
        AddHandler frm.NovaData, AddressOf AtribuiDataProximaDoce

        frm.ShowDialog()
    End Sub

    Private Sub AtribuiDataVacina(ByVal Data As String)
        msktxtDataVacina.Text = Data
    End Sub

    Private Sub AtribuiDataProximaDoce(ByVal Data As String)
        msktxtProxima.Text = Data
    End Sub
#End Region

End Class
