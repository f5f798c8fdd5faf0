' Lets the user keep a school's list of disciplinary penalties in an editable grid and save the
' whole list at once. PopulateForm loads the list from RegistoDisciplinarService into a one-table
' DataSet bound to the grid, and pauses the dirty warnings while it loads. Saving checks that
' every row has a non-empty, unique code and description. It then sends all rows to the service as
' DTOPenaDisciplinar items, closes the form and raises GravouDados. New rows carry PK_Registo 0,
' and deletion uses that value to tell rows not yet saved from stored ones.
Imports RecorrenteService.DALDTOs

Public Class JMedidaDisciplinar : Inherits GalmelioMais.Core.Web.FormBase

#Region "Variáveis Formulário"

    Private ServicoRegistoDisciplinar As New RecorrenteService.Services.RegistoDisciplinarService
    ''' <summary>
    ''' A new DataSet has no tables, so the handlers that read Tables(0) depend on PreencheTabela
    ''' having run first through PopulateForm.
    ''' </summary>
    Private DSTabela As New DataSet
    Private dirtyWarning As New WarningOnDirty

#End Region

#Region "Eventos"

    Public Event GravouDados()

#End Region

#Region "Propriedades"

    Private _NMedida As New Medida

    Public WriteOnly Property NMedida() As Medida
        Set(ByVal value As Medida)
            _NMedida = value
        End Set
    End Property

#End Region

#Region "Metodos Privados"


    Private Sub PreencheTabela()

        Cursor = Cursors.WaitCursor

        'Cria a tabela de dados
        Dim dtDados As New DataTable
        dtDados.Columns.Add("Codigo", GetType(String))
        dtDados.Columns.Add("Descricao", GetType(String))
        ' Holds the penalty's key, and 0 marks a row that has not been saved yet.
        dtDados.Columns.Add("PK_Registo", GetType(Integer))

        dtDados.AcceptChanges()


        For Each p In ServicoRegistoDisciplinar.DaListaPenasDisciplinares(UserHelper.IDDaEscola)


            dtDados.Rows.Add(p.Codigo,
                             p.Designacao,
                             p.PK_PenaDisciplinar)


            ' Accepting after each add leaves every loaded row Unchanged, so the loaded data is
            ' the baseline.
            dtDados.AcceptChanges()

        Next

        DSTabela = New DataSet
        DSTabela.Tables.Add(dtDados)

        ' Columns are not generated, so the grid's own columns bind by name, and the delete
        ' handlers read the key from Cells(2).
        dgMedidaDisciplinar.AutoGenerateColumns = False
        dgMedidaDisciplinar.DataSource = DSTabela.Tables(0)

        If Not dgMedidaDisciplinar.Rows.Count = 0 Then
            ' Places the current cell on the first cell of the last row.
            dgMedidaDisciplinar.CurrentCell = dgMedidaDisciplinar.Rows(dgMedidaDisciplinar.Rows.GetLastRow(DataGridViewElementStates.None)).Cells(0)
        End If

        dgMedidaDisciplinar.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgMedidaDisciplinar.AutoResizeRows()

        Cursor = Cursors.Default

    End Sub

#End Region

#Region "Metodos Públicos"

    Public Sub PopulateForm()

        ' Warnings are off while the grid fills, so that loading data does not count as an edit;
        ' they are turned back on after the load.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        PreencheTabela()

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub

#End Region

#Region "Eventos Formularios"

    Private Sub BtGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGravar.Click

        ' With an empty grid the click does nothing: the form stays open and no event is raised.
        If Not dgMedidaDisciplinar.Rows.Count = 0 Then

            'atualiza
            DSTabela.AcceptChanges()

            'validar se está preenchido o Codigo
            If DSTabela.Tables(0).Select("Codigo = '' OR Codigo IS NULL").Length > 0 Then
                myMsg.W("Existem registos sem Código preenchido.")
                Exit Sub
            End If

            'validar se está preenchido o Descricao
            If DSTabela.Tables(0).Select("Descricao = '' OR Descricao IS NULL").Length > 0 Then
                myMsg.W("Existem registos sem Descrição preenchida.")
                Exit Sub
            End If


            'validar se existem Codigo iguais
            For Each row As DataRow In DSTabela.Tables(0).Rows
                Dim x As String = row.Try("Codigo")
                ' Doubling quotes keeps a code with an apostrophe from breaking the filter. For
                ' example, codes A, B, A make the first row match 2 rows, so the save stops.
                If DSTabela.Tables(0).Select("Codigo = '" & Replace(x, "'", "''") & "'").Length > 1 Then
                    myMsg.W("Existem registos com códigos iguais.")
                    Exit Sub
                End If
            Next


            'validar se existem Descricao iguais
            For Each row As DataRow In DSTabela.Tables(0).Rows
                Dim x As String = row.Try("Descricao")
                If DSTabela.Tables(0).Select("Descricao = '" & Replace(x, "'", "''") & "'").Length > 1 Then
                    myMsg.W("Existem registos com Descrições iguais.")
                    Exit Sub
                End If
            Next

            'recolhe os dados
            Dim dados As New List(Of DTOPenaDisciplinar)
            For Each row As DataRow In DSTabela.Tables(0).Rows
                ' A missing or empty key falls back to 0, which the service receives as a new
                ' record.
                dados.Add(New DTOPenaDisciplinar(row.Try(Of Integer)("PK_Registo", 0),
                                              row.Try("Codigo"),
                                              row.Try("Descricao")))
            Next


            ServicoRegistoDisciplinar.GravaPenaDisciplinar(dados, UserHelper.IDDaEscola)

            PreencheTabela()
            ' GravouDados is raised only after the form is disposed and closed.
            Dispose()
            Close()

            RaiseEvent GravouDados()

        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dispose()
        Close()
    End Sub

    Private Sub btNovaMedida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovaMedida.Click

        'validar se está preenchido o Codigo
        If DSTabela.Tables(0).Select("Codigo = '' OR Codigo IS NULL").Length > 0 Then
            myMsg.W("Existem registos sem Código preenchido.")
            Exit Sub
        End If


        'validar se está preenchido o Descricao
        If DSTabela.Tables(0).Select("Descricao = '' OR Descricao IS NULL").Length > 0 Then
            myMsg.W("Existem registos sem Descrição preenchida.")
            Exit Sub
        End If

        ' The values follow column order: empty code, empty description and key 0.
        DSTabela.Tables(0).Rows.Add("", "", 0)
        DSTabela.AcceptChanges()
        dgMedidaDisciplinar.CurrentCell = dgMedidaDisciplinar.LastRow().Cells(0)
        dgMedidaDisciplinar.CurrentRow.Selected = True
        dgMedidaDisciplinar.Focus()

    End Sub

    Private Sub btApagarMedida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btApagarMedida.Click

        If dgMedidaDisciplinar.CurrentRow Is Nothing Then
            myMsg.W("Não indicou o Registo que pretende eliminar.")
            Exit Sub
        End If

        ' Association is checked before the user is asked, and ApagaRegisto is passed as the
        ' confirmation callback.
        If Not ServicoRegistoDisciplinar.VerificaPodeApagarPenaDisciplinar(CInt(dgMedidaDisciplinar.CurrentRow.Cells(2).Value)) Then
            myMsg.W("Não é possível eliminar a Medida seleccionada pois está associada a registos disciplinares.")
            Exit Sub
        Else
            myMsg.YN("Eliminar o Registo seleccionado", AddressOf ApagaRegisto)
        End If

    End Sub

    Private Sub ApagaRegisto()

        Cursor = Cursors.WaitCursor

        ' An unsaved row is only removed from the grid. The reload below still rebuilds the table
        ' from the service, which drops any other unsaved edits.
        If CInt(dgMedidaDisciplinar.CurrentRow.Cells(2).Value) = 0 Then
            dgMedidaDisciplinar.Rows.Remove(dgMedidaDisciplinar.CurrentRow)
        Else
            ServicoRegistoDisciplinar.ApagaPenaDisciplinar(CInt(dgMedidaDisciplinar.CurrentRow.Cells(2).Value))
            RaiseEvent GravouDados()
        End If

        PreencheTabela()
        Cursor = Cursors.Default

    End Sub

    Private Sub dgMedidaDisciplinar_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles dgMedidaDisciplinar.CellBeginEdit
    End Sub

    Private Sub JMedidaDisciplinar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' BtGravar is the control that shows the warning, and the whole form is watched for
        ' changes.
        dirtyWarning.SetWarningControl(Me.BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty({Me})
    End Sub


#End Region

End Class
