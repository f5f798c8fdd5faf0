' Shows the assessment records of one module for a class offering and lets the user edit each
' student's grade, grade date and sub-item before saving them all. PopulateForm must run first: it
' stores the ids that drive the query, then fills the sub-item combo and the grid while the
' unsaved-changes warning is switched off, so loading does not count as an edit. Each grid row's
' Tag holds its DTOAvaliacaoNew, the edit handlers write changes straight into that object, and
' the save button collects every row's Tag and hands the list to the assessment service.
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Web
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.DALDTOs
Imports RecorrenteService
Imports System.Drawing
Imports System.ComponentModel
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Reporting
Public Class NotasPorModulo
    Inherits UserControlBase

    Private su As New Services.UtilService
    Private sAval As New Services.AvaliacaoServiceNew
    ''' <summary>
    ''' Set up in the Load handler to watch this control's inputs and the save button.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty

    Private _idTurma As Integer
    Private _idDisciplina As Integer
    Private _idOfertaTurno As Integer
    Private _idModulo As Integer
    Private _Modulo As String

    Private _usaNegativas As Boolean

    Public Sub PopulateForm(ByVal nomeModulo As String, ByVal idModulo As Integer, ByVal idTurma As Integer, ByVal idOfertaTurno As Integer, ByVal idDisciplina As Integer, ByVal usaAvaliacoesNegativas As Boolean)
        ' Warnings stay disabled until both fills finish and are re-enabled at the end.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        LblModulo.Text = nomeModulo

        _usaNegativas = usaAvaliacoesNegativas

        _idTurma = idTurma
        _idDisciplina = idDisciplina
        _idOfertaTurno = idOfertaTurno
        _Modulo = nomeModulo
        _idModulo = idModulo

        FillCombo()
        FillDGNotasPorModulo()

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Public Sub FillCombo()
        Dim sAlineas As New Services.AlineasService

        ' Key 0 with "--" heads the list, so a sub-item value of 0 in a row means none selected.
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("K", GetType(Integer))
        dt.Columns.Add("Val", GetType(String))
        dt.AcceptChanges()

        'Alineas para selecção - Combo
        dt.Rows.Add(0, "--")
        For Each itm As TelsaTraDAL.DAL.Alinea In sAlineas.ListAlineas
            dt.Rows.Add(itm.Pk_Alineas, itm.Sigla & " - " & itm.Descricao)
        Next
        dt.AcceptChanges()

        dgtAlinea.DataSource = dt.DefaultView
        dgtAlinea.DisplayMember = "Val"
        dgtAlinea.ValueMember = "K"
        dgtAlinea.DropDownWidth = 300
    End Sub

    Public Sub FillDGNotasPorModulo()
        Me.Cursor = Cursors.WaitCursor
        DGNotasPorModulo.Clear()

        ' The rows come from the offering and module ids stored by PopulateForm.
        For Each itm In sAval.DaRegistoParaAvaliacao(_idOfertaTurno, _idModulo)

            su.IfDefaultDataReturnVal(itm.DataNota, "")

            ' Cell order follows the grid columns: process, order number, name, grade, grade date,
            ' sub-item, an empty spacer, then the qualifying grade and its date.
            DGNotasPorModulo.Rows.Add(itm.Processo, itm.NOrdem, itm.NomeAluno, itm.Nota, su.IfDefaultDataReturnVal(itm.DataNota, ""), itm.Fk_Alinea, "", su.TrataAvaliacao(itm.NotaHabilitacao, itm.DataHabilitacao, ""), su.IfDefaultDataReturnVal(itm.DataHabilitacao, ""))
            ' The two qualifying columns are painted silver to set them apart; CellEndEdit ignores
            ' edits to the qualifying grade column and only raises that grade itself.
            DGNotasPorModulo.LastRow.Cells(dgtNotaHab.Name).Style.BackColor = Color.Silver
            DGNotasPorModulo.LastRow.Cells(dgtDataHab.Name).Style.BackColor = Color.Silver
            DGNotasPorModulo.LastRow.Tag = itm
        Next itm


        ' When process numbers are shown, rows are sorted by name; otherwise the order-number
        ' column is shown and rows are sorted by it.
        If UserHelper.NumPautaTurmaProcesso Then
            DGNotasPorModulo.Columns(dgtProcesso.Name).Visible = True
            DGNotasPorModulo.Columns(dgtProcesso.Name).Width = 67
            DGNotasPorModulo.Columns(dgtOrdem.Name).Visible = False
            DGNotasPorModulo.Sort(dgtNome, System.ComponentModel.ListSortDirection.Ascending)
        Else
            DGNotasPorModulo.Columns(dgtProcesso.Name).Visible = False
            DGNotasPorModulo.Columns(dgtOrdem.Name).Visible = True
            DGNotasPorModulo.Columns(dgtOrdem.Name).Width = 67
            DGNotasPorModulo.Sort(dgtOrdem, System.ComponentModel.ListSortDirection.Ascending)
        End If

        ' Adds the widths of the preceding columns to the grid's left edge to place the
        ' qualifying-grade label.
        lblHab.Left = DGNotasPorModulo.Left _
                   + dgtProcesso.Width _
                   + dgtNome.Width _
                   + dgtNotaMatricula.Width _
                   + dgtData.Width _
                   + dgtAlinea.Width _
                   + dgtEspaco.Width
        Me.Cursor = Cursors.Default
    End Sub


    ' Txt Boxes events
    Private Sub DGNotasPorModulo_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGNotasPorModulo.CellBeginEdit
    End Sub
    Private Sub DGNotasPorModulo_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGNotasPorModulo.CellClick
        ' A negative row index is the header row, which has no DTO in its Tag.
        If e.RowIndex >= 0 Then
            Dim avaliacao As DTOAvaliacaoNew = DGNotasPorModulo.Rows(e.RowIndex).Tag
            ReportingHelper.Reporting_FK_Aluno = avaliacao.Fk_Aluno
            ReportingHelper.Reporting_FK_Turma = _idTurma
            ' Sets the reporting context to this student and class and publishes the student id
            ' with the session id on the bus.
            Bus.Publish(New BusMessages.AlteraNomeFotoAluno(SessionId, avaliacao.Fk_Aluno, ""))
        End If
    End Sub
    'Calendario para data
    Private Sub DGNotasPorModulo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGNotasPorModulo.CellDoubleClick
        ' Only the grade-date column opens the date dialog; the date 1900-01-01 marks no date and
        ' is shown empty.
        If DGNotasPorModulo.CurrentRow IsNot Nothing Then
            If DGNotasPorModulo.Columns(e.ColumnIndex).Name = dgtData.Name Then
                Dim avaliacao As DTOAvaliacaoNew = DGNotasPorModulo.CurrentRow.Tag
                Dim fdata As New JData
                fdata.PopulateForm("", If(avaliacao.DataNota = New Date(1900, 1, 1), "", avaliacao.DataNota.To_ddmmyyyy_ZeroPadded), False)
                AddHandler fdata.NovaData, AddressOf RecebeData
                fdata.ShowDialog()
            End If
        End If
    End Sub
    'Dá retorno da data selecionada
    Private Sub RecebeData(data As String)
        ' Relies on the current row still being the one double-clicked when the dialog returns.
        Dim avaliacao As DTOAvaliacaoNew = DGNotasPorModulo.CurrentRow.Tag
        If IsDate(data) Then
            avaliacao.DataNota = CDate(data)
            DGNotasPorModulo.CurrentRow.Cells(dgtData.Name).Value = data
        Else
            ' A non-date answer, such as an empty one, clears the date back to the 1900-01-01
            ' marker and also drops the grade, so no grade is kept without a date.
            avaliacao.DataNota = New Date(1900, 1, 1)
            avaliacao.Nota = 0
            DGNotasPorModulo.CurrentRow.Cells(dgtNotaMatricula.Name).Value = ""
            DGNotasPorModulo.CurrentRow.Cells(dgtData.Name).Value = ""
        End If
    End Sub
    ''' <summary>
    ''' Updates the row's DTO after a cell edit; the grid cell is rewritten in every branch so that
    ''' it matches the DTO.
    ''' </summary>
    Private Sub DGNotasPorModulo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGNotasPorModulo.CellEndEdit

        If DGNotasPorModulo.CurrentRow IsNot Nothing Then
            Dim avaliacao As DTOAvaliacaoNew = Me.DGNotasPorModulo.Rows(e.RowIndex).Tag

            If DGNotasPorModulo.Columns(e.ColumnIndex).Name <> dgtNotaHab.Name Then
                If DGNotasPorModulo.Columns(e.ColumnIndex).Name = dgtAlinea.Name Then
                    ' Takes the combo key, so choosing "--" stores 0.
                    avaliacao.Fk_Alinea = CInt(DGNotasPorModulo.CurrentRow.Cells(dgtAlinea.Name).Value)
                ElseIf DGNotasPorModulo.Columns(e.ColumnIndex).Name = dgtNotaMatricula.Name Then
                    Dim nota As String = CStr(DGNotasPorModulo.CurrentRow.Cells(dgtNotaMatricula.Name).Value)
                    ' An empty cell clears the grade to 0; any other non-numeric text is refused
                    ' and the cell goes back to the grade already held in the DTO.
                    If Not IsNumeric(nota) Then
                        If nota = "" Then
                            DGNotasPorModulo.Rows(e.RowIndex).Cells(dgtNotaMatricula.Name).Value = ""
                            avaliacao.Nota = 0
                        Else
                            MyMSG.W("A nota só pode ser um valor numérico.")
                            DGNotasPorModulo.CurrentRow.Cells(dgtNotaMatricula.Name).Value = su.IfZeroReturnVal(avaliacao.Nota, "")
                        End If
                    Else
                        'A nota é arredondada às unidades (meios arredondados para cima).
                        Dim val As Decimal = Math.Round(CDec(nota), 0, MidpointRounding.AwayFromZero)
                        ' The range check runs on the rounded value: 20.4 becomes 20 and is
                        ' accepted, 20.5 becomes 21 and is refused, and 9.5 becomes 10, so it
                        ' passes even when negatives are off.
                        If val > 20 Or val < 0 Then
                            MyMSG.W("A avaliação da disciplina tem que ser um valor entre 0 e 20.")
                            DGNotasPorModulo.CurrentRow.Cells(dgtNotaMatricula.Name).Value = su.IfZeroReturnVal(avaliacao.Nota, "")
                        ElseIf _usaNegativas = False AndAlso val < 10 Then
                            MyMSG.W("Não pode introduzir avaliações negativas.")
                            DGNotasPorModulo.CurrentRow.Cells(dgtNotaMatricula.Name).Value = su.IfZeroReturnVal(avaliacao.Nota, "")
                        Else
                            ' An accepted grade always stamps today's date, replacing any earlier
                            ' one.
                            avaliacao.Nota = Convert.ToInt32(val)
                            avaliacao.DataNota = Now.Date
                            DGNotasPorModulo.CurrentRow.Cells(dgtNotaMatricula.Name).Value = val
                            DGNotasPorModulo.CurrentRow.Cells(dgtData.Name).Value = Now.Date.To_ddmmyyyy_ZeroPadded
                            ' Only a passing grade (10 or more) above the current qualifying grade
                            ' replaces it: with a qualifying grade of 12, entering 14 sets it to
                            ' 14 with today's date, while entering 11 leaves it unchanged.
                            If avaliacao.Nota > avaliacao.NotaHabilitacao And val > 9 Then
                                avaliacao.NotaHabilitacao = avaliacao.Nota
                                avaliacao.DataHabilitacao = Now.Date
                                DGNotasPorModulo.CurrentRow.Cells(dgtDataHab.Name).Value = Now.Date.To_ddmmyyyy_ZeroPadded
                                DGNotasPorModulo.CurrentRow.Cells(dgtNotaHab.Name).Value = avaliacao.Nota
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        Dim lstAvaliacoes As List(Of DTOAvaliacaoNew) = New List(Of DTOAvaliacaoNew)

        ' Every row is sent in grid order, edited or not, since each Tag holds the full record.
        For Each row As DataGridViewRow In DGNotasPorModulo.Rows
            Dim dto As DTOAvaliacaoNew = row.Tag
            lstAvaliacoes.Add(dto)
        Next

        ' The user's program type name is passed along with the list.
        sAval.GuardaAvaliacoes(lstAvaliacoes, UserHelper.NomeTipoUtilizadorPrograma)
    End Sub

    Private Sub NotasPorModulo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Registers the save button as the warning target and hooks this control's inputs, so
        ' edits made after PopulateForm re-enables warnings count as unsaved changes.
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub
End Class
