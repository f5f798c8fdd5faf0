' Shows the current school's disciplinary reasons in an editable grid backed by one DataTable in
' DSTabela, and lets the user add blank rows, delete rows and save the whole list. PopulateForm
' must run before the buttons, because their handlers index DSTabela.Tables(0). Saving checks that
' every code and description is filled and unique, turns each row into a DTO and sends the full
' list to the service. It then closes the form and raises GravouDados. Deleting asks for
' confirmation, then either drops an unsaved row locally or deletes it through the service, and
' reloads from the database.
Option Strict On
Option Explicit On
Option Infer Off

Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.DALDTOs
Imports Gizmox.WebGUI.Forms

Partial Public Class JMotivo

#Region "Fields"

    Private ServicoRegistoDisciplinar As New RecorrenteService.Services.RegistoDisciplinarService
    ''' <summary>
    ''' Replaced on every PreencheTabela, so it always holds exactly one table.
    ''' </summary>
    Private DSTabela As New DataSet
    Private dirtyWarning As New WarningOnDirty ' usado para verificar se houve alterações nos controlos do formulário
#End Region

#Region "Events"

    ''' <summary>
    ''' Raised after a successful save, or after a stored reason is deleted.
    ''' </summary>
    Public Event GravouDados()

#End Region

#Region "Properties"

    Private _NMotivo As New Motivo
    Public WriteOnly Property NMotivo As Motivo
        Set(ByVal value As Motivo)
            _NMotivo = value

        End Set
    End Property

#End Region

#Region "Methods"


    Private Sub PreencheTabela()
        Cursor = Cursors.WaitCursor

        '-- Criar a tabela e cabeçalhos
        Dim DTable As New DataTable
        ' Column order must match the positional Rows.Add calls here and in btNovoMotivo_Click.
        DTable.Columns.Add("Codigo", GetType(String))
        DTable.Columns.Add("Descricao", GetType(String))
        DTable.Columns.Add("PK_Registo", GetType(Integer))
        DTable.AcceptChanges()

        '-- preencher com os valores na BD
        For Each DTORegDis As DTOMotivoDisciplinar In ServicoRegistoDisciplinar.DaListaMotivosDisciplinares(UserHelper.IDDaEscola)
            DTable.Rows.Add(DTORegDis.Codigo, DTORegDis.Designacao, DTORegDis.PK_MotivoDisciplinar)
            ' AcceptChanges after each add leaves every row Unchanged, so row state does not mark
            ' new or edited rows; saving sends all rows anyway.
            DTable.AcceptChanges()
        Next

        '-- criar o dataset para poder colocar no datagrid
        DSTabela = New DataSet
        DSTabela.Tables.Add(DTable)

        dgMotivo.AutoGenerateColumns = False
        dgMotivo.DataSource = DSTabela.Tables(0)
        If dgMotivo.Rows.Count <> 0 Then
            dgMotivo.CurrentCell = dgMotivo.Rows(dgMotivo.Rows.GetLastRow(DataGridViewElementStates.None)).Cells(0)

        End If
        dgMotivo.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' Wrapping plus AutoResizeRows lets a long description grow its row height instead of
        ' being clipped.
        dgMotivo.AutoResizeRows()

        Cursor = Cursors.Default
    End Sub

    Public Sub PopulateForm()
        ' desligar warning on dirty
        dirtyWarning.SetWarningsToEnableTo(False)

        dirtyWarning.SetOriginalWarningControlTemplate()

        ' Filled while warnings are off, so loading the grid does not flag the form as changed.
        PreencheTabela()


        ' ativar warning on dirty
        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub

#End Region

#Region "Overrides"

#End Region

#Region "Sub Class"

#End Region

#Region "Private Handlers"

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        ' An empty grid is never saved, so removing every row leaves nothing to send from here.
        If dgMotivo.Rows.Count = 0 Then Exit Sub

        DSTabela.AcceptChanges()

        '-- Validações
        If DSTabela.Tables(0).Select("Codigo = '' OR Codigo IS NULL").Length > 0 Then
            MyMsg.W("Existem registos sem Código preenchido.")
            Exit Sub
        End If

        If DSTabela.Tables(0).Select("Descricao = '' OR Descricao IS NULL").Length > 0 Then
            MyMsg.W("Existem registos sem Descrição preenchida.")
            Exit Sub
        End If

        '-- Códigos repetidos
        For Each DRMotivo As DataRow In DSTabela.Tables(0).Rows

            ' Single quotes are doubled so a value like O'Brien becomes 'O''Brien' in the filter.
            ' A count above 1 means another row holds the same value; with codes A, B, A the first
            ' row already matches 2 rows and the loop stops.
            If DSTabela.Tables(0).Select("Codigo = '" & Replace([Try](DRMotivo, "Codigo"), "'", "''") & "'").Length > 1 Then
                MyMsg.W("Existem registos com códigos iguais.")
                Exit Sub

            ElseIf DSTabela.Tables(0).Select("Descricao = '" & Replace([Try](DRMotivo, "Descricao"), "'", "''") & "'").Length > 1 Then
                MyMsg.W("Existem registos com Descrições iguais.")
                Exit Sub

            End If


        Next


        '-- Transferir para a DTO

        Dim ListaMotivo As New List(Of DTOMotivoDisciplinar)

        For Each DRMotivo As DataRow In DSTabela.Tables(0).Rows
            ' [Try] gives 0 when the key is missing; rows added in the form already carry 0.
            ListaMotivo.Add(New DTOMotivoDisciplinar([Try](DRMotivo, "PK_Registo", 0), [Try](DRMotivo, "Codigo"), [Try](DRMotivo, "Descricao")))

        Next

        ' The whole list is sent in one call for the current school.
        ServicoRegistoDisciplinar.GravaMotivoDisciplinar(ListaMotivo, UserHelper.IDDaEscola)
        PreencheTabela()

        Dispose()
        Close()
        ' GravouDados is raised only after Dispose and Close, so subscribers see the form already
        ' closed.
        RaiseEvent GravouDados()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Dispose()
        Close()

    End Sub

    Private Sub btNovoMotivo_Click(sender As Object, e As EventArgs) Handles btNovoMotivo.Click


        '-- Validações
        If DSTabela.Tables(0).Select("Codigo = '' OR Codigo IS NULL").Length > 0 Then
            MyMsg.W("Existem registos sem Código preenchido.")
            Exit Sub
        End If

        If DSTabela.Tables(0).Select("Descricao = '' OR Descricao IS NULL").Length > 0 Then
            MyMsg.W("Existem registos sem Descrição preenchida.")
            Exit Sub
        End If



        ' Values follow column order: empty code, empty description, key 0 for a row not yet
        ' stored.
        DSTabela.Tables(0).Rows.Add("", "", 0)
        DSTabela.AcceptChanges()

        ' Moves the selection to the new row so the user can type its code straight away.
        dgMotivo.CurrentCell = dgMotivo.LastRow.Cells(0)
        dgMotivo.CurrentRow.Selected = True
        dgMotivo.Focus()

    End Sub

    Private Sub btApagarMotivo_Click(sender As Object, e As EventArgs) Handles btApagarMotivo.Click
        '-- Validações do registo
        If dgMotivo.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou o Registo que pretende eliminar.")
            Exit Sub
        End If

        ' Grid cell 2 is read as the key; the service check runs before the confirmation prompt.
        If Not ServicoRegistoDisciplinar.VerificaPodeApagarMotivoDisciplinar(CInt(dgMotivo.CurrentRow.Cells(2).Value)) Then
            MyMsg.W("Não é possível eliminar o Motivo seleccionado pois está associado a registos disciplinares.")
            Exit Sub

        End If
        ' ApagaRegisto is passed as the callback to run on confirmation.
        MyMsg.YN("Eliminar o Registo seleccionado", AddressOf ApagaRegisto)


        Return


    End Sub

    Private Sub ApagaRegisto()
        Cursor = Cursors.WaitCursor

        ' Key 0 means the row was never stored, so it is only removed from the grid and no event
        ' is raised.
        If CInt(dgMotivo.CurrentRow.Cells(2).Value) = 0 Then
            dgMotivo.Rows.Remove(dgMotivo.CurrentRow)

        Else
            ServicoRegistoDisciplinar.ApagaMotivoDisciplinar(CInt(dgMotivo.CurrentRow.Cells(2).Value))
            RaiseEvent GravouDados()

        End If
        ' Rebuilt from the database in both branches, which discards unsaved edits in other rows.
        PreencheTabela()
        Cursor = Cursors.Default

        Return

    End Sub

    Private Sub dgMotivo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgMotivo.CellEndEdit


    End Sub

    Private Sub JMotivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every control on the form is hooked so that any edit flags BtGravar.
        dirtyWarning.SetWarningControl(BtGravar) ' botão que avisa que houve alterações no formulário
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)


    End Sub


#End Region

End Class
