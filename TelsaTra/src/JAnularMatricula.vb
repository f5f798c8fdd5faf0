' Edits the per-subject status of one matriculation. PopulateForm loads each subject into the
' grid, with its DTO kept in the row's Tag, and picks a status for the combo. The user then ticks
' the annulment (status 2) or the other checkbox (status 4), or sets dates. The save handler
' writes status and date back into each tagged DTO and passes the list to the matriculation
' service. PopulateForm must run before saving, because it sets the matriculation the save handler
' reads.
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections
Imports System.Data
Imports System
Imports System.Web
Imports TelsaTraDAL
Imports System.Linq.Enumerable
Imports System.Linq
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports SubSonic.Extensions
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

Public Class JAnularMatricula
    Inherits FormBase
    ''' <summary>
    ''' Raised after saving, once the form is already closed and disposed.
    ''' </summary>
    Public Event GuardaSituacoes()
    Private sUtil As New UtilService
    Private sMatricula As New MatriculaService
    Private dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' Set by PopulateForm and read by the save handler.
    ''' </summary>
    Private matric As DTOMatriculaNew
    Public Sub PopulateForm(ByVal matricula As DTOMatriculaNew)
        ' Dirty warnings stay off while the controls are filled from code and are turned back on
        ' at the end, so loading does not count as a user edit.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' The combo must be bound before its SelectedValue is set further down.
        PreencheSituacoes()
        Me.matric = matricula

        DGMatriculas.Clear()

        For Each m In matricula.ListaDisciplinasMatricula
            Dim dat = sUtil.IfDefaultDataReturnVal(m.DataSituacao, "")
            ' Status 2 ticks the annulment column and status 4 ticks the other checkbox column.
            DGMatriculas.Rows.Add(m.NomeDisciplina, m.FK_Situacao = 2, m.FK_Situacao = 4, dat)
            DGMatriculas.LastRow.Tag = m
        Next

        Dim ssituacoes = (From x In matricula.ListaDisciplinasMatricula
                        Select x.FK_Situacao).Distinct()

        ' A single shared status is shown as is. With mixed statuses 6 wins over 7; otherwise the
        ' status of the subject with the latest date is used. For example, statuses 2 dated 10/01
        ' and 3 dated 15/02 select 3 and put 15/02 in the date box.
        If ssituacoes.Count = 1 Then
            cmbSituacao.SelectedValue = ssituacoes.First
        ElseIf ssituacoes.Contains(6) Then
            cmbSituacao.SelectedValue = 6
        ElseIf ssituacoes.Contains(7) Then
            cmbSituacao.SelectedValue = 7
        Else 'if dif situacoes
            Dim d = (From x In matric.ListaDisciplinasMatricula
                         Select x.DataSituacao).Max
            ' Find returns the first subject holding the latest date, so ties go to the earlier
            ' list entry.
            Dim dis = matric.ListaDisciplinasMatricula.Find(Function(x) x.DataSituacao = d)
            cmbSituacao.SelectedValue = dis.FK_Situacao
            mskDataSit.Text = sUtil.IfDefaultDataReturnVal((From x In matric.ListaDisciplinasMatricula
                             Select x.DataSituacao).Max, "")

        End If

        mkbDataMatricula.Text = sUtil.IfDefaultDataReturnVal(matric.DataMatricula, "")

        ' Attached only after the initial selection, so setting SelectedValue above does not
        ' overwrite the rows' dates and checkboxes.
        AddHandler cmbSituacao.SelectedValueChanged, AddressOf cmbSituacao_SelectedValueChanged

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub


    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        Dim ldis As New List(Of DTODisciplinasMatriculaNew)
        ' The combo status applies to every row with neither checkbox ticked.
        Dim situacao = CInt(cmbSituacao.SelectedValue)

        'comentar quando activar form na web 
        If IsDate(mkbDataMatricula.Text) Then
            matric.DataMatricula = CDate(mkbDataMatricula.Text)
        End If

        For Each l In DGMatriculas.Rows
            Dim drow As DataGridViewRow = l
            Dim md As DTODisciplinasMatriculaNew = drow.Tag

            ' If both checkboxes are ticked, annulment takes precedence.
            If CBool(drow.Cells(ckbAnulacao.Name).Value) = True Then
                md.FK_Situacao = 2
            ElseIf CBool(drow.Cells(dgtCkbEF.Name).Value) = True Then
                md.FK_Situacao = 4
            Else
                md.FK_Situacao = situacao
            End If

            ' Statuses 6 and 7, and a row left without a date, keep no row date, so 1900-01-01 is
            ' stored in its place.
            If md.FK_Situacao.IsIn(6, 7) OrElse Not IsDate(drow.Cells(dgtDataSituacao.Name).Value) Then
                md.DataSituacao = New DateTime(1900, 1, 1)
            Else
                md.DataSituacao = CDate(drow.Cells(dgtDataSituacao.Name).Value)
            End If

            ldis.Add(md)

        Next

        sMatricula.GuardaAnulacaoMatricula(ldis, Me.matric)
        Me.Close()
        Me.Dispose()

        RaiseEvent GuardaSituacoes()

        ' Status 3 opens the transfer form modally for the same matriculation.
        If situacao = 3 Then
            Dim t As New JTransferenciaMatriculaNew
            t.PopulateForm(Me.matric)
            t.ShowDialog()
        End If

    End Sub

    Private Sub PreencheSituacoes()
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(Integer))
        dt.Columns.Add("Value", GetType(String))
        dt.AcceptChanges()

        ' Only statuses 3, 6, 7, 10 and 11 are offered; statuses 2 and 4 are set per row through
        ' the checkboxes.
        Dim coll As SituacaoMatriculaCollection = New SituacaoMatriculaCollection().Where(SituacaoMatricula.Columns.Pk_SituacaoMatricula, Comparison.In, New Integer() {3, 6, 7, 10, 11}).Load()
        For Each model As SituacaoMatricula In coll
            dt.Rows.Add(model.Pk_SituacaoMatricula, model.Abreviatura & " - " & model.Descricao)
        Next
        cmbSituacao.DataSource = dt.DefaultView
        cmbSituacao.DisplayMember = "Value"
        cmbSituacao.ValueMember = "Key"
    End Sub

    Private Sub DGMatriculas_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGMatriculas.CellBeginEdit
    End Sub

    Private Sub DGMatriculas_CellClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMatriculas.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Ticking one checkbox clears the other in the same row, keeping them exclusive.
        If DGMatriculas.Columns(e.ColumnIndex).Name = ckbAnulacao.Name Then
            DGMatriculas.Rows(e.RowIndex).Cells(dgtCkbEF.Name).Value = False
        ElseIf DGMatriculas.Columns(e.ColumnIndex).Name = dgtCkbEF.Name Then
            DGMatriculas.Rows(e.RowIndex).Cells(ckbAnulacao.Name).Value = False
        End If
    End Sub

    Private Sub DGMatriculas_CellDoubleClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMatriculas.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Form As New JData
        ' Opens a date dialog seeded with the row's date; the chosen date comes back through
        ' NovaData into RecebeData.
        Form.PopulateForm("", DGMatriculas.Rows(e.RowIndex).Cells(Me.dgtDataSituacao.Name).Value, False)
        AddHandler Form.NovaData, AddressOf RecebeData
        Form.ShowDialog()
    End Sub
    Private Sub RecebeData(ByVal data As String)
        DGMatriculas.CurrentRow.Cells(Me.dgtDataSituacao.Name).Value = data
    End Sub

    Private Sub JAnularMatricula_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(btGravar)
        ' A change to any control on the form marks it dirty and signals through the save button.
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub

    Private Sub cmbSituacao_SelectedValueChanged(sender As Object, e As EventArgs)
        Dim cod = CInt(cmbSituacao.SelectedValue)
        ' Statuses 3, 10 and 11 need a date. Today's date fills an empty date box, is copied into
        ' every row, and both checkboxes are cleared, so every row takes the combo status on save.
        If GalmelioMais.Core.Extensions.Collections.Lists.IsIn(cod, 3, 10, 11) Then
            If Not IsDate(mskDataSit.Text) Then mskDataSit.Text = Now.Date.To_ddmmyyyy_ZeroPadded

            For Each r As DataGridViewRow In DGMatriculas.Rows
                r.Cells(Me.dgtDataSituacao.Name).Value = mskDataSit.Text
                r.Cells(ckbAnulacao.Name).Value = False
                r.Cells(dgtCkbEF.Name).Value = False
            Next
        ElseIf GalmelioMais.Core.Extensions.Collections.Lists.IsIn(cod, 6, 7) Then
            ' Statuses 6 and 7 carry no date. Row dates are cleared only for rows with neither box
            ' ticked; ticked rows keep their own status and date.
            mskDataSit.Text = ""

            For Each r As DataGridViewRow In DGMatriculas.Rows
                If Not CBool(r.Cells(ckbAnulacao.Name).Value) AndAlso Not CBool(r.Cells(dgtCkbEF.Name).Value) Then
                    r.Cells(dgtDataSituacao.Name).Value = ""
                End If
            Next
        End If
    End Sub

End Class
