' Manages the school's exam rooms in an editable grid, where each row's Tag holds its
' SalaParaExame object and every cell edit is written straight back through the shared sSala
' service. PopulateForm loads the rows, the JAddSala dialog adds rows through its PassaSala event,
' and the delete button removes a room only when it is not in use. The renaming callbacks read
' CurrentRow, so the edited row must still be current when they run.
Imports TelsaTraDAL.DAL
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services
Imports TelsaTraDAL

Public Class JConfiguracaoSalas
    Dim sSala As GestaoSalasService = New GestaoSalasService

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub PopulateForm()
        DGSalas.Clear()

        For Each sala As SalaParaExame In sSala.DaListaSalasDaEscola()
            DGSalas.Rows.Add(sala.Designacao, sala.Lutacao, sala.Disponivel)
            ' The Tag object supplies the key and the last saved values to the edit and delete
            ' handlers.
            DGSalas.LastRow.Tag = sala
        Next
    End Sub

    Private Sub BtFechar_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub btAdicionarSala_Click(sender As System.Object, e As System.EventArgs) Handles btAdicionarSala.Click
        Dim add As New JAddSala
        ' RecebeSala appends the new room when the dialog raises PassaSala, without reloading the
        ' list.
        AddHandler add.PassaSala, AddressOf RecebeSala
        add.ShowDialog()
    End Sub

    Private Sub RecebeSala(ByVal sala As SalaParaExame)
        DGSalas.Rows.Add(sala.Designacao, sala.Lutacao, sala.Disponivel)
        DGSalas.LastRow.Tag = sala
    End Sub

    Private Sub DGSalas_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSalas.CellBeginEdit


    End Sub

    Private Sub DGSalas_CellEndEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSalas.CellEndEdit
        Dim sala As SalaParaExame = DGSalas.CurrentRow.Tag

        If e.ColumnIndex = dgtLutacao.Index Then
            Dim ll = DGSalas.CurrentRow.Cells(dgtLutacao.Name).Value
            ' A non-numeric entry puts back the saved value, so typing "abc" over 30 shows 30
            ' again and nothing is written.
            If Not IsNumeric(ll) Then
                MyMsg.W("Não pode introduzir valores não numericos na lutação.")
                DGSalas.CurrentRow.Cells(dgtLutacao.Name).Value = sala.Lutacao
            Else
                sala.Lutacao = CType(ll, Integer)
                sSala.ActualizaLutacao(CType(ll, Integer), sala.Pk_SalaParaExame)
            End If
        ElseIf e.ColumnIndex = dgtNomeSala.Index Then
            ' For a room in use, a yes answer runs AlteraNomeSala and a no answer runs ResetNome.
            If sSala.VerificaSeSalaEmUso(sala.Pk_SalaParaExame) Then
                MyMsg.YN("Esta sala já está a ser utilizada em alguns exames, pretende mesmo alterar o nome?",
                         AddressOf AlteraNomeSala, AddressOf ResetNome)
            Else
                AlteraNomeSala()
            End If
        ElseIf e.ColumnIndex = dgtCkbDisponivel.Index Then
            sala.Disponivel = CBool(DGSalas.CurrentRow.Cells(dgtCkbDisponivel.Name).Value)
            sSala.ActualizaDisponivel(sala.Disponivel, sala.Pk_SalaParaExame)
        End If
    End Sub

    Private Sub ResetNome()
        Dim sala As SalaParaExame = DGSalas.CurrentRow.Tag
        DGSalas.CurrentRow.Cells(dgtNomeSala.Name).Value = sala.Designacao
    End Sub

    Private Sub AlteraNomeSala()
        Dim sala As SalaParaExame = DGSalas.CurrentRow.Tag
        Dim novoN As String = DGSalas.CurrentRow.Cells(dgtNomeSala.Name).Value
        sala.Designacao = novoN
        sSala.ActualizaNomeSala(Trim(novoN), sala.Pk_SalaParaExame)
    End Sub

    Private Sub btApagar_Click(sender As System.Object, e As System.EventArgs) Handles btApagar.Click
        If DGSalas.CurrentRow IsNot Nothing Then
            Dim sala As SalaParaExame = DGSalas.CurrentRow.Tag
            ' A room in use is kept, and only a warning is shown.
            If sSala.VerificaSeSalaEmUso(sala.Pk_SalaParaExame) Then
                MyMsg.W("Esta sala está em uso, não pode ser apagada.")
            Else
                sSala.ApagaSala(sala.Pk_SalaParaExame)
                ' The row is removed after the delete call, so the grid matches the stored rooms.
                DGSalas.Rows.Remove(DGSalas.CurrentRow)
            End If
        End If
    End Sub
End Class
