' Loads a meeting record into this form, edits it and saves it. It works either for a class's
' teaching team or, when ActaDireccaoCurso is set, for course management. The caller sets
' ActaDireccaoCurso, idActa and fkTurma before calling PopulateConvocatoria. That method fills the
' president and secretary combos, loads _Detalhe, and fills the members grid, the agenda grid and
' the text. BtGravar_Click validates the input, turns the grid rows into DTO lists, saves them
' through ServicoProfessor and raises an event. Deleting a row that is already stored removes it
' from the database at once, and email can only be sent for a record that has already been loaded.
Imports SubSonic
Imports TelsaTraDAL.DAL
Imports RecorrenteService.EMAIL
Imports RecorrenteService
Imports Gizmox.WebGUI.Forms

Public Class Convocatoria

#Region "Properties"

    ''' <summary>
    ''' These three properties are hidden from the designer's property grid. ActaDireccaoCurso
    ''' chooses which teacher list, loader, delete tables and save call are used.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public Property ActaDireccaoCurso() As Boolean
    <System.ComponentModel.Browsable(False)>
    Public Property idActa() As Integer
    <System.ComponentModel.Browsable(False)>
    Public Property fkTurma() As Integer
    ''' <summary>
    ''' Holds the record loaded by PopulateConvocatoria. The Tag objects on the grid rows come from
    ''' its collections.
    ''' </summary>
    Private _Detalhe As Actas
    Private ServicoProfessor As New RecorrenteService.Services.ProfessorService
    Private ServicoCurso As New RecorrenteService.Services.CursoService

#End Region

#Region "Events"

    ''' <summary>
    ''' Raised only after saving a record whose idActa was 0. The form does not repopulate itself in
    ''' that case.
    ''' </summary>
    Public Event GravouNovaActa()
    ''' <summary>
    ''' Carries the date and time text as they appear after the form reloads from the saved record.
    ''' </summary>
    Public Event ActualizouDadosActa(ByVal Data As String, ByVal Hora As String)

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Builds a two-column teacher table for the class. Each combo gets its own Copy, so the two
    ''' bindings never share a table. Both selections are cleared until PopulateConvocatoria assigns
    ''' stored values.
    ''' </summary>
    Private Sub PreencheComboPresidenteSecretario(IDTurma As Integer)
        Dim dt As New DataTable
        dt.Columns.Add("IDProfessor", GetType(Integer))
        dt.Columns.Add("Professor", GetType(String))
        dt.AcceptChanges()

        Dim dtProfessoresTurma As DataTable = ServicoProfessor.DaListaProfessoresTurma(IDTurma)

        For Each dr As DataRow In dtProfessoresTurma.Rows
            dt.Rows.Add(dr("IDProfessor"), dr("Professor"))
            dt.AcceptChanges()
        Next

        Gui.FillCombo(cmbPresidente, dt.Copy, "Professor", "IDProfessor")
        cmbPresidente.SelectedItem = Nothing
        Gui.FillCombo(cmbSecretario, dt.Copy, "Professor", "IDProfessor")
        cmbSecretario.SelectedItem = Nothing
    End Sub

    ''' <summary>
    ''' Does the same as PreencheComboPresidenteSecretario, but from a dictionary keyed by teacher
    ''' id. The service also receives fkTurma and the user's school id.
    ''' </summary>
    Private Sub PreencheComboPresidenteSecretarioActaDC(IDCurso As Integer)
        Dim dt As New DataTable
        dt.Columns.Add("IDProfessor", GetType(Integer))
        dt.Columns.Add("Professor", GetType(String))
        dt.AcceptChanges()

        Dim dtProfessoresCurso As Dictionary(Of Integer, String) = ServicoCurso.DaListaProfessoresDoCurso(IDCurso, fkTurma, UserHelper.IDDaEscola)

        For Each k As Integer In dtProfessoresCurso.Keys
            dt.Rows.Add(k, dtProfessoresCurso(k))
            dt.AcceptChanges()
        Next


        Gui.FillCombo(cmbPresidente, dt.Copy, "Professor", "IDProfessor")
        cmbPresidente.SelectedItem = Nothing
        Gui.FillCombo(cmbSecretario, dt.Copy, "Professor", "IDProfessor")
        cmbSecretario.SelectedItem = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Tracks unsaved edits. Load registers BtGravar as its warning control and the whole form as
    ''' the watched area.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' True once the form has been populated with a nonzero idActa. Only then does btE offer to
    ''' send email.
    ''' </summary>
    Private alreadySaved As Boolean

    ''' <summary>
    ''' Warnings are switched off while the controls are filled, so programmatic changes are not
    ''' counted as edits. The template is reset, and warnings are switched back on at the end.
    ''' </summary>
    Public Sub PopulateConvocatoria()
        Cursor = Cursors.WaitCursor

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' The combos are filled here, before SelectedValue is set further down, so the stored
        ' president and secretary ids can find matching items.
        If ActaDireccaoCurso Then
            PreencheComboPresidenteSecretarioActaDC(ServicoCurso.DaIDCursoPelaTurma(Me.fkTurma))
            _Detalhe = New ActasLoader().LoadFromActaDC(idActa)
        Else
            PreencheComboPresidenteSecretario(Me.fkTurma)
            _Detalhe = New ActasLoader().LoadFrom(idActa)
        End If
       
        ' For a new record the loader still runs with id 0. Its collections and lock flag fill the
        ' form, but date and time stay blank.
        If idActa = 0 Then
            txtData.Text = ""
            txtHora.Text = ""
        Else
            txtData.Text = Utils.CDateddMMyyyy(_Detalhe.Data)
            txtHora.Text = _Detalhe.Hora
        End If
        alreadySaved = (idActa <> 0)
        ckbEncerrada.Checked = _Detalhe.ActaBloqueada
        cmbPresidente.SelectedValue = _Detalhe.idPresidente
        cmbSecretario.SelectedValue = _Detalhe.idSecretario

        'Outros Elementos
        DGOutrosElemtosActa.Clear()
        ' Each row keeps its Elemento in Tag, so save and delete can read the id. An id of 0 marks
        ' a row that is not yet stored.
        For Each e As Elemento In _Detalhe.Constituintes
            DGOutrosElemtosActa.Rows.Add(e.idElemento, e.NomeDisciplina, e.NomeElemento)
            DGOutrosElemtosActa.Rows(DGOutrosElemtosActa.Rows.Count - 1).Tag = e
        Next
        DGOutrosElemtosActa.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        DGOutrosElemtosActa.AutoResizeRows()

        'Ordem de Trabalhos
        DGOrdemTrabalhos.Clear()
        For Each e As Trabalho In _Detalhe.OrdemTrabalhos
            DGOrdemTrabalhos.Rows.Add(e.idTrabalho, e.TextoTrabalho)
            DGOrdemTrabalhos.LastRow.Tag = e
        Next
        DGOrdemTrabalhos.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        DGOrdemTrabalhos.AutoResizeRows()

        'Acta
        TxtTextoActa.Text = _Detalhe.TextoActa

        ' A locked record disables every editing control, including Save. The checkbox and btE are
        ' left untouched, so unchecking can still re-enable Save through
        ' ckbEncerrada_CheckedChanged.
        If _Detalhe.ActaBloqueada Then
            txtData.Enabled = False
            txtHora.Enabled = False
            cmbPresidente.Enabled = False
            cmbSecretario.Enabled = False
            DGOutrosElemtosActa.ReadOnly = True
            BtNovo.Enabled = False
            BtApagar.Enabled = False
            DGOrdemTrabalhos.ReadOnly = True
            btNovoTrabalho.Enabled = False
            btApagarTrabalho.Enabled = False
            BtGravar.Enabled = False
            TxtTextoActa.ReadOnly = True
        Else
            txtData.Enabled = True
            txtHora.Enabled = True
            cmbPresidente.Enabled = True
            cmbSecretario.Enabled = True
            DGOutrosElemtosActa.ReadOnly = False
            BtNovo.Enabled = True
            BtApagar.Enabled = True
            DGOrdemTrabalhos.ReadOnly = False
            btNovoTrabalho.Enabled = True
            btApagarTrabalho.Enabled = True
            BtGravar.Enabled = True
            TxtTextoActa.ReadOnly = False
        End If
        dirtyWarning.SetWarningsToEnableTo(True)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds an unsaved row with id 0 and puts the cursor in cell 1 for typing. The row reaches the
    ''' database only through BtGravar_Click.
    ''' </summary>
    Private Sub BtNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtNovo.Click
        Dim _Elemento As New Elemento
        _Elemento.idElemento = 0
        _Elemento.NomeDisciplina = ""
        _Elemento.NomeElemento = ""
        DGOutrosElemtosActa.Rows.Add(_Elemento.idElemento, _Elemento.NomeElemento, _Elemento.NomeDisciplina)
        DGOutrosElemtosActa.Rows(DGOutrosElemtosActa.Rows.Count - 1).Tag = _Elemento
        DGOutrosElemtosActa.CurrentCell = DGOutrosElemtosActa.LastRow.Cells(1)
        DGOutrosElemtosActa.CurrentRow.Selected = True
        DGOutrosElemtosActa.Focus()
    End Sub

    ''' <summary>
    ''' Adds an unsaved agenda item with id 0. Its text is read back from cell 1 when the record is
    ''' saved.
    ''' </summary>
    Private Sub btNovoTrabalho_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btNovoTrabalho.Click
        Dim _OrdemTrabalho As New Trabalho
        _OrdemTrabalho.idTrabalho = 0
        _OrdemTrabalho.TextoTrabalho = ""
        DGOrdemTrabalhos.Rows.Add(_OrdemTrabalho.idTrabalho, _OrdemTrabalho.TextoTrabalho)
        Dim dgr As DataGridViewRow = DGOrdemTrabalhos.Rows(DGOrdemTrabalhos.Rows.Count - 1)
        dgr.Tag = _OrdemTrabalho
        DGOrdemTrabalhos.CurrentCell = dgr.Cells(1)
        DGOrdemTrabalhos.CurrentRow.Selected = True
        DGOrdemTrabalhos.Focus()
    End Sub

    ''' <summary>
    ''' The deletion runs in ApagaElemento, which is passed to the yes/no prompt as its callback.
    ''' </summary>
    Private Sub BtApagar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtApagar.Click
        If DGOutrosElemtosActa.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o elemento que pretende apagar.")
            Exit Sub
        End If

        MyMsg.YN("Apagar o Elemento seleccionado?", AddressOf ApagaElemento)
    End Sub

    ''' <summary>
    ''' A stored element (id not 0) is deleted from the table that matches the mode straight away,
    ''' before any save. Leaving without saving does not bring it back. A row that was never stored
    ''' is only removed from the grid.
    ''' </summary>
    Private Sub ApagaElemento()
        Cursor = Cursors.WaitCursor

        Dim _Elemento As Elemento = DGOutrosElemtosActa.CurrentRow.Tag
        If _Elemento.idElemento <> 0 Then
            If ActaDireccaoCurso Then
                ActasDireccaoCursoOutrosElemento.Delete(_Elemento.idElemento)
            Else
                EquipaPedagogicaActasOutrosElemento.Delete(_Elemento.idElemento)
            End If

        End If
        DGOutrosElemtosActa.Rows.Remove(DGOutrosElemtosActa.CurrentRow)

        Cursor = Cursors.Default
    End Sub

    Private Sub btApagarTrabalho_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btApagarTrabalho.Click
        If DGOrdemTrabalhos.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o item que pretende apagar.")
            Exit Sub
        End If

        MyMsg.YN("Apagar o item seleccionado?", AddressOf ApagaOrdemTrabalhos)
    End Sub

    ''' <summary>
    ''' Follows the same rule as ApagaElemento: a stored agenda item is deleted from the database
    ''' immediately, and an unsaved one is only removed from the grid.
    ''' </summary>
    Private Sub ApagaOrdemTrabalhos()
        Cursor = Cursors.WaitCursor

        Dim dgr As DataGridViewRow = DGOrdemTrabalhos.CurrentRow
        Dim _Trabalho As Trabalho = dgr.Tag
        If _Trabalho.idTrabalho <> 0 Then
            If ActaDireccaoCurso Then
                ActasDireccaoCursoOrdemTrabalho.Delete(_Trabalho.idTrabalho)
            Else
                EquipaPedagogicaActasOrdemTrabalho.Delete(_Trabalho.idTrabalho)
            End If
        End If
        DGOrdemTrabalhos.Rows.Remove(dgr)
        DGOrdemTrabalhos.Update()

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The date checks run in order. First the date must not be blank or an empty mask ("  -  -").
    ''' Next it must have at least 8 characters once dashes are removed: "01-02-2024" becomes
    ''' "01022024" and passes, while "1-2-2024" becomes 6 characters and fails. Finally both the raw
    ''' text and its Utils.CDateMinha conversion must pass IsDate.
    ''' </summary>
    Private Sub BtGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtGravar.Click


        If Trim(txtData.Text) = "" Or txtData.Text = "  -  -" Then
            MyMsg.W("Data inválida.")
            txtData.Focus()
            Exit Sub
        End If
        If Len(Trim(Replace(txtData.Text, "-", ""))) < 8 Then
            MyMsg.W("Data inválida.")
            Exit Sub
        End If
        If Not IsDate(txtData.Text) Then
            MyMsg.W("Data inválida.")
            Exit Sub
        End If
        If Not IsDate(Utils.CDateMinha(txtData.Text)) Then
            MyMsg.W("Data inválida.")
            txtData.Focus()
            Exit Sub
        End If

        ' The time is only checked for being blank or an empty mask. Its format is not validated.
        If Trim(txtHora.Text) = "" Or txtHora.Text = "  :" Then
            MyMsg.W("Hora inválida.")
            txtHora.Focus()
            Exit Sub
        End If

        If cmbPresidente.SelectedItem Is Nothing Then
            MyMsg.W("Presidente inválido.")
            cmbPresidente.Focus()
            Exit Sub
        End If
        If cmbSecretario.SelectedItem Is Nothing Then
            MyMsg.W("Secretário inválido.")
            cmbSecretario.Focus()
            Exit Sub
        End If

        ' This check covers a grid with no rows. Rows whose text is blank are skipped below, so
        ' the list may still end up empty, and that is checked again afterwards.
        If DGOrdemTrabalhos.Rows.Count = 0 Then
            MyMsg.W("Não indicou nenhuma Ordem de Trabalhos.")
            DGOrdemTrabalhos.Focus()
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim _OrdemTrabalhos As New List(Of RecorrenteService.DALDTOs.DTOActasOrdemTrabalho)
        ' Edited cell text is written back into each row's Trabalho before the DTO is built. Items
        ' with id 0 are sent with that id.
        For Each row As DataGridViewRow In DGOrdemTrabalhos.Rows
            Dim _t As Trabalho = row.Tag
            _t.TextoTrabalho = row.Cells(1).Value
            If Trim(_t.TextoTrabalho) = "" Then Continue For
            _OrdemTrabalhos.Add(New RecorrenteService.DALDTOs.DTOActasOrdemTrabalho(_t.idTrabalho, _t.TextoTrabalho))
        Next
        ' The wait cursor set above is reset here before the message appears, because this path
        ' exits early.
        If _OrdemTrabalhos.Count = 0 Then
            Cursor = Cursors.Default
            MyMsg.W("Não indicou nenhuma Ordem de Trabalhos.")
            DGOrdemTrabalhos.Focus()
            Exit Sub
        End If

        Dim _Outroselementos As New List(Of RecorrenteService.DALDTOs.DTOActasOutrosElementos)
        ' A row is left out of the list if either its discipline or its name is blank.
        For Each r As DataGridViewRow In DGOutrosElemtosActa.Rows
            Dim _Ele As Elemento = r.Tag
            _Ele.NomeDisciplina = r.Cells(1).Value
            _Ele.NomeElemento = r.Cells(2).Value
            If Trim(_Ele.NomeDisciplina) = "" Or Trim(_Ele.NomeElemento) = "" Then Continue For
            _Outroselementos.Add(New RecorrenteService.DALDTOs.DTOActasOutrosElementos(_Ele.idElemento, _Ele.NomeDisciplina, _Ele.NomeElemento))
        Next
        Dim _Encerrada As Boolean = ckbEncerrada.Checked
        Dim _Texto As String = TxtTextoActa.Text

        ' Course-management records are saved under the course, looked up from fkTurma.
        If ActaDireccaoCurso Then
            ServicoProfessor.GravaActaDireccaoCurso(idActa, ServicoCurso.DaIDCursoPelaTurma(Me.fkTurma), Utils.CDateMinha(txtData.Text), txtHora.Text, CInt(cmbPresidente.SelectedValue), CInt(cmbSecretario.SelectedValue), _Texto, _Encerrada, _OrdemTrabalhos, _Outroselementos)
        Else
            ServicoProfessor.GravaActaEquipaPegagogica(idActa, Me.fkTurma, Utils.CDateMinha(txtData.Text), txtHora.Text, CInt(cmbPresidente.SelectedValue), CInt(cmbSecretario.SelectedValue), _Texto, _Encerrada, _OrdemTrabalhos, _Outroselementos)
        End If


        ' For an existing record the form reloads from the database first, so the event reports
        ' the reloaded date and time and the grids show the saved ids.
        If idActa = 0 Then
            RaiseEvent GravouNovaActa()
        Else
            PopulateConvocatoria()

            RaiseEvent ActualizouDadosActa(txtData.Text, txtHora.Text)
        End If

        Cursor = Cursors.Default
    End Sub

#Region "Checkboxes"
    ''' <summary>
    ''' Unchecking the lock re-enables Save even on a record that was loaded locked. Checking it
    ''' changes nothing here.
    ''' </summary>
    Private Sub ckbEncerrada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbEncerrada.CheckedChanged
        If ckbEncerrada.Checked = False Then
            BtGravar.Enabled = True
        End If
    End Sub
#End Region

#Region "DataGrid Cell Editing Events"
    Private Sub DGOrdemTrabalhos_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGOrdemTrabalhos.CellBeginEdit

    End Sub

    Private Sub DGOutrosElemtosActa_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGOutrosElemtosActa.CellBeginEdit

    End Sub
#End Region

    ''' <summary>
    ''' The Save button becomes the dirty indicator, and edits anywhere on this control mark the
    ''' form as dirty.
    ''' </summary>
    Private Sub Convocatoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub


    ''' <summary>
    ''' Nothing happens unless the form was populated with a nonzero idActa.
    ''' </summary>
    Private Sub btE_Click(sender As Object, e As EventArgs) Handles btE.Click
        If alreadySaved Then
            MyMsg.YN("Deseja enviar a convocatória por email a todos os professores da turma?", AddressOf EnviaConvocatoriaPorEmail)
        End If
    End Sub


    ''' <summary>
    ''' The service returns an empty string on success. Any other text is added below the failure
    ''' message. The cursor is restored before the message appears.
    ''' </summary>
    Private Sub EnviaConvocatoriaPorEmail()
        Cursor = Cursors.WaitCursor
        Dim EmailService As New RecorrenteService.EMAIL.EmailService

        Dim result As String = EmailService.EnviaConvocatoriaAosProfsDaTurma(idActa, UserHelper.EmailSMTP, UserHelper.EmailLoginSMTP, UserHelper.EmailPasswSMTP, UserHelper.EmailEnableSSL,
                                                                             UserHelper.EmailPortaSMTP)
        Cursor = Cursors.Default
        If result = "" Then
            result = "Email enviado com sucesso."
        Else
            result = "Não foi possível enviar o email." & vbNewLine & "Por favor tente novamente mais tarde." & vbNewLine & result
        End If
        MyMsg.W(result)
    End Sub

End Class
