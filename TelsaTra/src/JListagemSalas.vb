' Edits the list of rooms in a grid, where each row's Tag holds the room DTO that mirrors its two
' cells: abbreviation and name. PopulateForm loads the rows from HorariosService. The new, delete
' and save buttons all work on those tags, and cell validation copies edits into them. Deleting
' goes to the service at once and reloads the grid. Saving rejects blank or repeated
' abbreviations, sends every room in one call, closes the form and raises GravouDados.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class JListagemSalas
    Inherits FormBase

    'Serviços
    Dim ServicoHorario As New HorariosService

    Dim dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' Set after a delete, which is already stored by the service, so closing without saving still
    ''' raises GravouDados.
    ''' </summary>
    Private ApagouSala As Boolean

#Region "Eventos"

    Public Event GravouDados()

#End Region

    'Sempre que abre o formulário
    Public Sub PopulateForm()


        ' Warnings stay off while the grid is refilled and are turned back on at the end.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        Me.Cursor = Cursors.WaitCursor

        Me.DGSalas.Clear()
        For Each Sala As DTOHorarioSala In ServicoHorario.DaListaDeSalas
            Me.DGSalas.Rows.Add(Sala.Abreviatura, Sala.Sala)
            ' The DTO in the Tag keeps PK_Sala with the row, since the cells only show the two
            ' text fields.
            Me.DGSalas.LastRow.Tag = Sala
        Next

        Me.Cursor = Cursors.Default

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub

    Private Sub btNovaSala_Click(sender As Object, e As EventArgs) Handles btNovaSala.Click

        Dim SalaSemNome As Boolean

        'Coluna 0 - Abreviatura da sala
        For Each Linha As DataGridViewRow In Me.DGSalas.Rows
            ' Reads the Tag, not the cell, so it depends on CellValidating having copied the edit.
            ' Only one unnamed row can exist at a time.
            SalaSemNome = Trim(CType(Linha.Tag, DTOHorarioSala).Abreviatura) = ""
            If SalaSemNome Then
                MyMsg.W("Existem salas sem nome")
                Exit Sub
            End If
        Next

        ' Rows created here carry PK_Sala 0, unlike rows loaded from the service.
        Dim Novasala As New DTOHorarioSala(0, "", "")

        'Cria itens no Grid
        Me.DGSalas.Rows.Add("", "")
        Dim novaLinha As DataGridViewRow = Me.DGSalas.LastRow
        novaLinha.Tag = Novasala
        Me.DGSalas.CurrentCell = novaLinha.Cells(0)
        Me.DGSalas.CurrentRow.Selected = True
        Me.DGSalas.Focus()

    End Sub

    Private Sub btApagarSala_Click(sender As Object, e As EventArgs) Handles btApagarSala.Click

        If Me.DGSalas.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou a Sala que pretende apagar.")
            Exit Sub
        End If

        'Verifica se pode ser apagada
        Dim Q As DTOHorarioSala = CType(Me.DGSalas.CurrentRow.Tag, DTOHorarioSala)

        If Not ServicoHorario.VerificaPodeApagarSala(Q.PK_Sala) Then
            MyMsg.W("Não pode apagar esta sala.")
            Exit Sub
        End If

        'Procede à eliminação
        MyMsg.YN("Eliminar a sala seleccionada?", AddressOf ApagaSala)
    End Sub

    ''' <summary>
    ''' Runs as the confirmation callback and uses whatever row is current then. The reload clears
    ''' the grid, so unsaved edits in other rows are lost.
    ''' </summary>
    Private Sub ApagaSala()

        'Procede à eliminação
        Dim Q As DTOHorarioSala = CType(Me.DGSalas.CurrentRow.Tag, DTOHorarioSala)
        ServicoHorario.ApagaSala(Q.PK_Sala)
        ApagouSala = True
        PopulateForm()

    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click

        Me.Cursor = Cursors.WaitCursor

        For Each Linha As DataGridViewRow In Me.DGSalas.Rows
            Dim Q As DTOHorarioSala = CType(Linha.Tag, Global.RecorrenteService.DALDTOs.DTOHorarioSala)
            ' Cell values overwrite the tag fields before checking, so the save uses exactly what
            ' the grid shows.
            Q.Abreviatura = Linha.Cells(0).Value
            Q.Sala = Linha.Cells(1).Value

            If Trim(Q.Abreviatura) = "" Then
                Me.Cursor = Cursors.Default
                MyMsg.W("Existem salas sem nome.")
                Exit Sub
            End If

        Next

        'Verifica se existem salas com o mesmo código
        Dim MesmaAbreviatura As Boolean
        Dim Resposta As Boolean

        For Each LinhaOri As DataGridViewRow In Me.DGSalas.Rows

            Dim QOri As DTOHorarioSala = CType(LinhaOri.Tag, DTOHorarioSala)
            For Each LinhaDest As DataGridViewRow In Me.DGSalas.Rows

                Dim QDest As DTOHorarioSala = CType(LinhaDest.Tag, DTOHorarioSala)

                ' Exact comparison with no trimming, so "A1" and "A1 " count as different.
                MesmaAbreviatura = QDest.Abreviatura = QOri.Abreviatura
                ' Checks every ordered pair and skips a row compared with itself. For
                ' abbreviations "A1", "B2", "A1", the pair of rows 1 and 3 sets Resposta to True,
                ' and it stays True.
                Resposta = Resposta Or (MesmaAbreviatura And LinhaDest IsNot LinhaOri)

            Next

        Next

        If Resposta Then
            Me.Cursor = Cursors.Default
            MyMsg.W("Existem salas com o mesmo nome.")
            Exit Sub
        End If


        'Grava as Salas
        Dim ListaSalas As New List(Of DTOHorarioSala)
        For Each Linha As DataGridViewRow In Me.DGSalas.Rows
            ListaSalas.Add(CType(Linha.Tag, DTOHorarioSala))
        Next
        ServicoHorario.GravaSalas(ListaSalas)

        Me.Cursor = Cursors.Default

        Me.Dispose()
        Me.Close()

        ' Raised only after GravaSalas has returned.
        RaiseEvent GravouDados()

    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()

        If Me.ApagouSala Then RaiseEvent GravouDados()
    End Sub

    Private Sub DGSalas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGSalas.CellBeginEdit

    End Sub

    ''' <summary>
    ''' Keeps the tag in step with the cell being edited. The edited column comes from
    ''' e.FormattedValue and the other one from its cell. For example, typing "Lab" in column 1
    ''' while column 0 holds "L1" sets the tag to ("L1", "Lab").
    ''' </summary>
    Private Sub DGSalas_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DGSalas.CellValidating

        Dim QLinha As DataGridViewRow = Me.DGSalas.Rows(e.RowIndex)

        Dim QAbreviatura As String = ""
        Dim QSala As String = ""
        Dim Resposta As DTOHorarioSala = CType(QLinha.Tag, DTOHorarioSala)

        Select Case e.ColumnIndex
            Case Is = 0
                QAbreviatura = CType(e.FormattedValue, String)
                QSala = QLinha.Cells(1).Value
            Case Is = 1
                QAbreviatura = QLinha.Cells(0).Value
                QSala = CType(e.FormattedValue, String)
        End Select

        Resposta.Abreviatura = QAbreviatura
        Resposta.Sala = QSala

        QLinha.Tag = Resposta

    End Sub

    Private Sub JListagemSalas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The save button is the warning control, and changes anywhere on the form are watched.
        dirtyWarning.SetWarningControl(Me.btnGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub

End Class
