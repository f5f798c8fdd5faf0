' Shows the joint classes of one teacher for the current school year and lets the user set a group
' number on each row, so that rows sharing a number are taught together. A caller sets idProfessor
' and NomeProfessor and then calls PopulateForm, which fills the grid with one row per DTO and
' keeps that DTO in the row's Tag. Cell edits write the typed group straight into the tagged DTO.
' On save, BadDataOn checks every group and builds listaAulasParaApagar, which btGravar_Click then
' uses to delete rows before saving the remaining groups and closing.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports RecorrenteService.DALDTOs

Public Class JAulasConjuntas
    Inherits GalmelioMais.Core.Web.FormBase

    ''' <summary>
    ''' Read by PreencheTabela as the teacher filter, so it must be set before PopulateForm runs.
    ''' </summary>
    Public idProfessor As Integer = 0
    Public NomeProfessor As String = ""

    ''' <summary>
    ''' The rows shown are these service's DTOs, not copies, and edits change them in place.
    ''' </summary>
    Dim sAulasConjuntas As New Services.AulasConjuntasServiceNew
    Dim UtilServiceNL As New Services.UtilService
    Dim dirtyWarning As New WarningOnDirty
    Dim currentRowData As DALDTOs.DTOGrupoAulasConjuntas = Nothing
    ''' <summary>
    ''' Filled only by BadDataOn, so btGravar_Click relies on that validation having run first.
    ''' </summary>
    Dim listaAulasParaApagar As List(Of Integer)


    Public Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor
        ' The dirty warning is switched off while the form fills and back on afterwards.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        '------------------------------------------------------

        lblNome.Text = NomeProfessor

        PreencheTabela()

        '------------------------------------------------------
        dirtyWarning.SetWarningsToEnableTo(True)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PreencheTabela()
        ' The grid is cleared first, so a refill after saving does not duplicate rows.
        DGVAulasConjuntas.Clear()

        Dim lista As List(Of DALDTOs.DTOGrupoAulasConjuntas) = sAulasConjuntas.DaAulasConjuntasIDProfessor(idProfessor, UserHelper.AnoLectivoInteiro)

        For Each i In lista
            DGVAulasConjuntas.Rows.Add(i.Designacao, i.NomeExtenso, i.Grupo)
            ' The Tag holds the DTO. Validation, saving and cell edits all read the data from here
            ' rather than from the cell text.
            DGVAulasConjuntas.LastRow.Tag = i
        Next

        DGVAulasConjuntas.Sort(txtEscolaTurmaColumn, System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub DGVAulasConjuntas_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGVAulasConjuntas.CellBeginEdit
    End Sub

    Private Sub DGVAulasConjuntas_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGVAulasConjuntas.CellClick
        If Not e.RowIndex = -1 Then
            If Not (DGVAulasConjuntas.Rows.Count = 0 Or DGVAulasConjuntas.CurrentRow Is Nothing) Then
                Dim currentRow As DataGridViewRow = DGVAulasConjuntas.Rows(e.RowIndex)
                ' This only records the clicked row's DTO in the shared field. CellEndEdit sets
                ' the same field again before using it.
                currentRowData = CType(currentRow.Tag, DTOGrupoAulasConjuntas)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects the tagged DTO of every grid row in grid order. With ignoraGruposZero, rows whose
    ''' Grupo is 0 are skipped.
    ''' </summary>
    Private Function AllDataOn(Optional ByVal ignoraGruposZero As Boolean = False) As List(Of DALDTOs.DTOGrupoAulasConjuntas)
        Dim resultado As New List(Of DTOGrupoAulasConjuntas)

        Dim iEnum As IEnumerator = DGVAulasConjuntas.Rows.GetEnumerator
        While (iEnum.MoveNext())
            Dim CurrentRow As DTOGrupoAulasConjuntas = CType(CType(iEnum.Current, DataGridViewRow).Tag, DTOGrupoAulasConjuntas)
            If (ignoraGruposZero And CurrentRow.Grupo = 0) Then
                Continue While
            Else
                resultado.Add(CurrentRow)
            End If
        End While

        Return resultado
    End Function

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        If BadDataOn() Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        If listaAulasParaApagar.Count > 0 Then
            sAulasConjuntas.ApagaAulasConjuntas(listaAulasParaApagar)
        End If

        ' Group 0 rows are left out here because BadDataOn has already queued them for deletion.
        sAulasConjuntas.GravaGrupoAulasConjuntas(AllDataOn(True))

        PreencheTabela()

        Me.Cursor = Cursors.Default

        btGravar.Enabled = False

        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Returns True and shows all the messages together when any group breaks a rule; otherwise it
    ''' returns False.
    ''' </summary>
    Private Function BadDataOn() As Boolean
        Dim resultado As Boolean

        Dim errorMessage As String = ""
        ' Per group, the value is False after one row and True once a second row is seen.
        Dim controlainhoDisciplinas As New Dictionary(Of Integer, Boolean)
        Dim controlainhoEscolaTurma As New Dictionary(Of Integer, String)
        Dim controlainhoTurmas As New HashSet(Of String)
        Dim controlainhoAnos As New Dictionary(Of Integer, List(Of Integer))

        Dim GrupoTemDisciplinasDiferentes As Boolean = False
        Dim GrupoTemTurmasIguais As Boolean = False
        Dim GrupoTemEscolasDiferentes As Boolean = False
        listaAulasParaApagar = New List(Of Integer)

        ' This loop variable is a local that hides the currentRowData field, so the field is not
        ' changed here.
        For Each currentRowData As DTOGrupoAulasConjuntas In AllDataOn()

            If currentRowData.Grupo = 0 Then
                ' A PK of 0 means the row was never saved, so there is nothing to delete. For
                ' example, a group 0 row with PK 7 queues 7 for deletion.
                If Not currentRowData.PK_GrupoAulasConjuntas = 0 Then
                    listaAulasParaApagar.Add(currentRowData.PK_GrupoAulasConjuntas)
                End If
                Continue For
            End If

            If controlainhoAnos.ContainsKey(currentRowData.Grupo) Then
                controlainhoAnos.Item(currentRowData.Grupo).Add(currentRowData.Fk_Ano)
            Else
                ' Starts the group's year list with this row's year.
                controlainhoAnos.Item(currentRowData.Grupo) = {currentRowData.Fk_Ano}.ToList()
            End If

            If controlainhoDisciplinas.ContainsKey(currentRowData.Grupo) Then
                controlainhoDisciplinas.Item(currentRowData.Grupo) = True
            Else
                controlainhoDisciplinas.Add(currentRowData.Grupo, False)
            End If

            ' Each row's class is checked against every earlier row of the same group.
            If Not controlainhoTurmas.Add(currentRowData.Grupo & "#" & currentRowData.Designacao) Then
                GrupoTemTurmasIguais = True
            End If

            ' The first row of each group is stored as "Designacao#NomeExtenso#Escola", and each later
            ' row's subject and school are compared with that first row. The school is the one of the
            ' class offer the row's shift belongs to.
            Dim escola As Integer = New TelsaTraDAL.DAL.OfertaCurricular(New TelsaTraDAL.DAL.OfertaTurno(New TelsaTraDAL.DAL.ProfessorTurno(currentRowData.FK_OfertaProfessor).Fk_OfertaTurno).Fk_OfertaCurricular).Fk_Escola
            If controlainhoEscolaTurma.ContainsKey(currentRowData.Grupo) Then
                Dim auxList As String() = controlainhoEscolaTurma.Item(currentRowData.Grupo).Split("#"c)
                If Not auxList(1) = currentRowData.NomeExtenso Then
                    GrupoTemDisciplinasDiferentes = True
                End If
                ' The escola number was stored as text when it was concatenated, so it is compared
                ' as a string.
                If Not auxList(2) = CStr(escola) Then
                    GrupoTemEscolasDiferentes = True
                End If
            Else
                controlainhoEscolaTurma.Add(currentRowData.Grupo, currentRowData.Designacao & "#" & currentRowData.NomeExtenso & "#" & escola)
            End If

        Next

        For Each item In controlainhoAnos
            ' For example, if group 3 holds years 5, 5 and 6, the distinct values are 5 and 6.
            ' That is a count of 2, so the message is added once and the loop stops.
            Dim diferentAnos = From alfa In item.Value.Distinct Select alfa
            If diferentAnos.Count > 1 Then
                errorMessage &= "Só pode fazer aulas conjuntas entre turmas do mesmo ano!" & vbNewLine
                Exit For
            End If
        Next

        ' Any group still marked False had only one row. For example, a lone row in group 4
        ' triggers this message.
        If controlainhoDisciplinas.ContainsValue(False) Then
            errorMessage &= "Tem que ter no mínimo 2 disciplinas por grupo." & vbNewLine & vbNewLine &
                            "Se pretender eliminar a Turma Conjunta digite '0' no Grupo." & vbNewLine

        End If
        If GrupoTemDisciplinasDiferentes Then
            errorMessage &= "Um grupo não pode ter disciplinas diferentes." & vbNewLine
        End If
        If GrupoTemTurmasIguais Then
            errorMessage &= "Um grupo não pode ter a mesma turma." & vbNewLine
        End If
        If GrupoTemEscolasDiferentes Then
            errorMessage &= "Um grupo não pode ter escolas diferentes."
        End If

        If errorMessage = "" Then
            resultado = False
        Else
            MyMsg.W(errorMessage)
            resultado = True
        End If

        Return resultado
    End Function

    Private Sub DGVAulasConjuntas_CellEndEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGVAulasConjuntas.CellEndEdit

        If Not (DGVAulasConjuntas.Rows.Count = 0 Or DGVAulasConjuntas.CurrentRow Is Nothing) Then

            Dim currentRow As DataGridViewRow = DGVAulasConjuntas.Rows(e.RowIndex)
            currentRowData = CType(currentRow.Tag, DTOGrupoAulasConjuntas)

            ' The edited cell's text is trimmed before it is tested.
            Dim aux As String = Trim(currentRow.Cells(e.ColumnIndex).Value.ToString)

            ' Save stays disabled until the typed value is accepted. A non-numeric entry leaves it
            ' disabled and leaves the DTO's Grupo unchanged.
            btGravar.Enabled = False

            'verifica se introduziu um numero..
            If Not IsNumeric(aux) Then
                MyMsg.W("Grupo inválido.")
                Exit Sub
            Else
                currentRowData.Grupo = CInt(aux)
            End If

            btGravar.Enabled = True

        End If

    End Sub

    Private Sub JAulasConjuntas_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' btGravar is the control the dirty warning acts on. Handlers are attached to the form's
        ' controls.
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub
End Class
