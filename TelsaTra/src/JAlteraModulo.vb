' Lets the user change the situation of the three modules of one school year held in a matricula
' DTO. PopulateForm must be called before the form is used: it picks the three module objects for
' the year code, fills one combo per module and locks any combo whose module already has a grade.
' Saving copies the chosen IDs back into those module objects, closes the form and raises
' Actualiza with the edited year. The dirty warning watches the form's controls and is tied to the
' save button.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Web

Public Class JAlteraModulo

    ''' <summary>
    ''' Raised after saving with the year code that was edited.
    ''' </summary>
    Public Event Actualiza(ByVal idAno As Integer)

    Private _dto As DTOMenuMatriculaNew
    Private _fkAnoDaMatricula As Integer
    Private _fkAnoEditar As Integer
    Private dirtyWarning As New WarningOnDirty


    Private dtoM1 As DTOMenuMatriculaModuloNew
    Private dtoM2 As DTOMenuMatriculaModuloNew
    Private dtoM3 As DTOMenuMatriculaModuloNew


    Public Sub PopulateForm(ByVal dto As DTOMenuMatriculaNew, ByVal ano As Integer, ByVal anoDaMatricula As Integer)
        ' Warnings stay off while the form is filled, so the values set here do not count as user
        ' changes; they are switched back on at the end.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        _dto = dto
        _fkAnoDaMatricula = anoDaMatricula
        _fkAnoEditar = ano
        ' Called only after both year fields are set, because the option list compares them.
        PreencheComSituacoes()
        ' For example, ano 14 appends " - 10º Ano".
        Me.Text &= " - " & ano - 4 & "º Ano"


        ' Only 14, 15 and 16 are handled; any other ano leaves the module fields unset before they
        ' are read below.
        Select Case ano
            Case 14
                dtoM1 = dto.Modulo10_1
                dtoM2 = dto.Modulo10_2
                dtoM3 = dto.Modulo10_3
            Case 15
                dtoM1 = dto.Modulo11_1
                dtoM2 = dto.Modulo11_2
                dtoM3 = dto.Modulo11_3
            Case 16
                dtoM1 = dto.Modulo12_1
                dtoM2 = dto.Modulo12_2
                dtoM3 = dto.Modulo12_3
        End Select


        ' A module's situation can be changed only while its grade is 0.
        cmbSituacao1.Enabled = dtoM1.NotaModulo = 0
        cmbSituacao2.Enabled = dtoM2.NotaModulo = 0
        cmbSituacao3.Enabled = dtoM3.NotaModulo = 0


        cmbSituacao1.SelectedValue = dtoM1.Fk_Situacao
        cmbSituacao2.SelectedValue = dtoM2.Fk_Situacao
        cmbSituacao3.SelectedValue = dtoM3.Fk_Situacao

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheComSituacoes()

        Dim dt As New DataTable

        dt.Columns.Add("ID", GetType(Int32))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()


        ' The ID column is what ends up in Fk_Situacao; these three options are offered in every
        ' case.
        dt.Rows.Add({0, "-"})
        dt.Rows.Add({8, "A"})
        dt.Rows.Add({9, "E"})

        ' Options 6 and 7 appear only when the edited year is earlier than the matricula's year.
        If _fkAnoEditar < _fkAnoDaMatricula Then
            dt.Rows.Add({6, "P"})
            dt.Rows.Add({7, "NP"})
        End If

        dt.AcceptChanges()


        ' Each combo gets its own copy of the table, so the three selections stay independent of
        ' each other.
        cmbSituacao1.DataSource = dt.Copy()
        cmbSituacao2.DataSource = dt.Copy()
        cmbSituacao3.DataSource = dt.Copy()

        cmbSituacao1.DisplayMember = "Value"
        cmbSituacao2.DisplayMember = "Value"
        cmbSituacao3.DisplayMember = "Value"
        cmbSituacao1.ValueMember = "ID"
        cmbSituacao2.ValueMember = "ID"
        cmbSituacao3.ValueMember = "ID"
    End Sub

    Private Sub btGravar_Click(sender As System.Object, e As System.EventArgs) Handles btGravar.Click

        If _fkAnoDaMatricula = _fkAnoEditar Then
            ' A combo with no selection leaves that module's current situation unchanged.
            If cmbSituacao1.SelectedValue IsNot Nothing Then dtoM1.Fk_Situacao = CInt(cmbSituacao1.SelectedValue)
            If cmbSituacao2.SelectedValue IsNot Nothing Then dtoM2.Fk_Situacao = CInt(cmbSituacao2.SelectedValue)
            If cmbSituacao3.SelectedValue IsNot Nothing Then dtoM3.Fk_Situacao = CInt(cmbSituacao3.SelectedValue)

        Else
            If cmbSituacao1.SelectedValue IsNot Nothing Then dtoM1.Fk_Situacao = CInt(cmbSituacao1.SelectedValue)
            If cmbSituacao2.SelectedValue IsNot Nothing Then dtoM2.Fk_Situacao = CInt(cmbSituacao2.SelectedValue)
            If cmbSituacao3.SelectedValue IsNot Nothing Then dtoM3.Fk_Situacao = CInt(cmbSituacao3.SelectedValue)
        End If

        Me.Close()
        Me.Dispose()

        ' Raised only after the form has been closed and disposed.
        RaiseEvent Actualiza(_fkAnoEditar)
    End Sub

    Private Sub JAlteraModulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The save button is the warning control, and the whole form is watched for changes.
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})

    End Sub
End Class
