' Edits the rooms assigned to an exam in a grid, where each row has an order, a room picked from a
' dropdown, and a Lutacao value. PopulateForm must run first: it stores the exam, epoca and
' disciplina, fills the dropdown with the rooms the service reports as available, and adds one row
' per room already on the exam. Each row's Tag holds its DTOSala, and cell edits write straight
' into that object. Saving copies the picked room names into those objects, replaces the exam's
' room list, and hands it to the service. The dirty warning is switched off while the grid is
' filled and back on afterwards.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Web
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class JConfigSalasPorExame
    Inherits FormBase

    Public Event PassaSalasEscolhidas(listaSalas As List(Of DTOSala))

    Dim sSala As New GestaoSalasService
    Dim dirtyWarning As New WarningOnDirty
    Dim _exame As DTOExamesRecuperacaoDisciplina
    Dim _epoca As DTOEpocaRecuperacao
    Dim _disciplina As String
    ''' <summary>
    ''' Filled by PopulateForm and searched by designation in DGSalas_CellEndEdit to copy a picked
    ''' room's Lutacao.
    ''' </summary>
    Public listaSalasParaAdicionar As List(Of DTOSala)


    Public Sub PopulateForm(exame As DTOExamesRecuperacaoDisciplina, epoca As DTOEpocaRecuperacao, disciplina As String)

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _exame = exame
        _epoca = epoca
        _disciplina = disciplina

        listaSalasParaAdicionar = sSala.DaListaSalasDisponiveis()
        Dim dttSalas = New DataTable()
        dttSalas.Columns.Add("Key", GetType(String))
        dttSalas.Columns.Add("Value", GetType(String))
        dttSalas.AcceptChanges()

        ' The "0" key marks a row with no room picked. CellEndEdit ignores it, and BtGravar
        ' refuses to save while any row still holds it.
        dttSalas.Rows.Add("0", "<Salas>")

        For Each sala As DTOSala In listaSalasParaAdicionar
            ' Key and Value are both the designation, so the cell's value is the room name that
            ' CellEndEdit looks up and BtGravar saves.
            dttSalas.Rows.Add(sala.Designacao, sala.Designacao)

        Next

        dgtSala.DataSource = dttSalas.DefaultView
        dgtSala.DisplayMember = "Value"
        dgtSala.ValueMember = "Key"

        For Each sala In _exame.ListaSalas
            DGSalas.Rows.Add(sala.Ordem, sala.Designacao, sala.Lutacao)
            ' Later edits change this same tagged object, not a copy rebuilt from the cells.
            DGSalas.LastRow().Tag = sala
        Next

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Close()
        Dispose()
    End Sub

    Private Sub DGSalas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGSalas.CellBeginEdit
    End Sub

    Private Sub DGSalas_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGSalas.CellEndEdit

        If DGSalas.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Dim salaSalvaEm As DTOSala
        Dim salaSelecionada As String
        Dim nome_Coluna As String

        salaSalvaEm = DGSalas.CurrentRow.Tag
        nome_Coluna = DGSalas.Columns(e.ColumnIndex).Name
        ' This reads the edited column of the current row, so the same variable holds a room name
        ' or a number depending on the column.
        salaSelecionada = DGSalas.CurrentRow.Cells(nome_Coluna).Value

        ' When a room is picked, its Lutacao is copied into both the cell and the tagged object.
        ' If no room has that name, nothing changes.
        If nome_Coluna = dgtSala.Name Then
            If salaSelecionada = "0" Then
                'ficamos sempre com a ultima salavalida selecionada
            Else
                Dim salacomboline As DTOSala
                salacomboline = listaSalasParaAdicionar.Find(Function(x) x.Designacao = salaSelecionada)

                If salacomboline IsNot Nothing Then
                    DGSalas.CurrentRow.Cells(dgtLotacao.Name).Value = salacomboline.Lutacao
                    salaSalvaEm.Lutacao = salacomboline.Lutacao
                End If
            End If

        ElseIf Not IsNumeric(salaSelecionada) OrElse Math.Abs(CDbl(salaSelecionada)) > Integer.MaxValue Then
            ' This branch runs for the order and Lutacao columns. Input such as "abc", or "3e10"
            ' (larger than Integer.MaxValue), restores both numeric cells from the tagged object.
            MyMsg.W("O valor introduzido tem que ser numérico.")
            DGSalas.CurrentRow.Cells(dgtLotacao.Name).Value = salaSalvaEm.Lutacao
            DGSalas.CurrentRow.Cells(dgtOrdem.Name).Value = salaSalvaEm.Ordem
        Else
            If nome_Coluna = dgtLotacao.Name Then
                salaSalvaEm.Lutacao = CInt(salaSelecionada)
            ElseIf nome_Coluna = dgtOrdem.Name Then

                ' Checked against every row in the grid, skipping the row's own room.
                Dim sln As DTOSala = Nothing
                ' Every other row is checked. For example, with orders 1, 2 and 3, typing 2 in the
                ' third row finds the second row, and the cell goes back to 3.
                For Each outraRow As DataGridViewRow In DGSalas.Rows
                    Dim outraSala As DTOSala = outraRow.Tag
                    If outraSala IsNot Nothing AndAlso outraSala IsNot salaSalvaEm AndAlso outraSala.Ordem = CInt(salaSelecionada) Then
                        sln = outraSala
                    End If
                Next

                If sln IsNot Nothing Then
                    MyMsg.W("Já existe uma outra sala com esta ordem.")
                    DGSalas.CurrentRow.Cells(dgtOrdem.Name).Value = salaSalvaEm.Ordem
                Else
                    salaSalvaEm.Ordem = CInt(salaSelecionada)
                End If
            End If
        End If
    End Sub

    Private Sub btAddSala_Click(sender As Object, e As EventArgs) Handles btAddSala.Click
        Dim nextIndex = 1
        If DGSalas.Rows.Count > 0 Then
            ' The new room gets the order after the highest one in use.
            For Each outraRow As DataGridViewRow In DGSalas.Rows
                Dim outraSala As DTOSala = outraRow.Tag
                ' For example, orders 1, 4 and 2 give 5. A grid with no tagged rows leaves it at
                ' 1.
                If outraSala IsNot Nothing AndAlso outraSala.Ordem >= nextIndex Then
                    nextIndex = outraSala.Ordem + 1
                End If
            Next
        End If

        Dim lSala As New DTOSala("", 0, nextIndex)

        ' The room cell starts at the "0" placeholder, so a room must be picked in this row before
        ' BtGravar accepts the save.
        DGSalas.Rows.Add(nextIndex, "0", 0)
        DGSalas.LastRow.Tag = lSala

    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        Dim listaSala As New List(Of DTOSala)
        Dim listaSalaSelecionada As New List(Of String)

        For Each salaRow As DataGridViewRow In DGSalas.Rows
            Dim sala As DTOSala = salaRow.Tag
            ' Unpicked rows hold "0" and are rejected before the duplicate check.
            Dim sala_selected As String = salaRow.Cells(dgtSala.Name).Value

            If sala_selected = "0" Then
                MyMsg.W("Tem que escolher uma sala em todas as linhas.")
                Exit Sub
            End If

            'verifica se existe mais que uma vez a mesma sala
            If listaSalaSelecionada.Contains(sala_selected) Then
                MyMsg.W("Não pode ter a mesma sala escolhida mais que uma vez.")
                Exit Sub
            Else
                listaSalaSelecionada.Add(sala_selected)
            End If

            ' Only the name is set here; order and Lutacao were already written into the object
            ' during cell edits.
            sala.Designacao = sala_selected

            listaSala.Add(sala)
        Next

        ' The exam's list is replaced by the rows in grid order, including rows added with
        ' btAddSala.
        _exame.ListaSalas = listaSala

        Dim srvSalas As New GestaoSalasService
        srvSalas.GuardaSalasNoExame(_exame, _epoca, UserHelper.AnoLectivoInteiro, _disciplina)

        Close()
        Dispose()
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        ' Apaga is passed as the callback that MyMsg.YN runs.
        MyMsg.YN("Deseja apagar esta sala?", AddressOf Apaga)
    End Sub

    Private Sub Apaga()
        If DGSalas.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim slad = DirectCast(DGSalas.CurrentRow.Tag, DTOSala)
        DGSalas.Rows.Remove(DGSalas.CurrentRow)
        ' A row added with btAddSala holds a new object that is not in the exam's list, so only
        ' the grid row is removed for it.
        If _exame.ListaSalas.Contains(slad) Then
            _exame.ListaSalas.Remove(slad)
        End If
    End Sub

    Private Sub JConfigSalasPorExame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' BtGravar is the control the warning is tied to, and every control on the form is watched
        ' for changes.
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub
End Class
