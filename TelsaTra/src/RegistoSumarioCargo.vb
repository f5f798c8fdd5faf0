Imports Gizmox.WebGUI.Forms

''' <summary>
''' Summaries written for a role (class director "DT" or course director "DC") in one class: list,
''' new ("+") and edit (double-click), both through JSumarioPorCargo.
''' </summary>
Public Class RegistoSumarioCargo

    <System.ComponentModel.Browsable(False)> Public Property Cargo As String
    <System.ComponentModel.Browsable(False)> Public Property Professor As String
    ''' <summary>
    ''' Zero means no role is chosen, and BtNovo then warns instead of opening the dialog.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property idCargo As Integer
    <System.ComponentModel.Browsable(False)> Public Property idTurma As Integer
    <System.ComponentModel.Browsable(False)> Public Property FK_Professor As Integer

    Public Sub PopulateForm()
        ' The grid is rebuilt from scratch for the current school year, and each row's Tag keeps
        ' its SumarioPorCargo so a double-click can recover the summary's key.
        Cursor = Cursors.WaitCursor
        lblCargo.Text = Cargo
        DGSumarios.Rows.Clear()
        For Each s As SumarioPorCargo In New SumariosPorCargoLoader().LoadFrom(idCargo, FK_Professor, idTurma, UserHelper.AnoLectivoInteiro)
            Dim i As Integer = DGSumarios.Rows.Add(s.Data, s.TipoSumario, s.TextoSumario)
            DGSumarios.Rows(i).Tag = s
        Next
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' BtNovo passes 0 for a new summary, while a double-click passes the key of the chosen row.
    ''' </summary>
    Private Sub AbreSumario(PK_SumarioCargo As Integer)
        Dim frm As New JSumarioPorCargo With {.Cargo = Cargo, .idCargo = idCargo, .idTurma = idTurma,
                                              .FK_Professor = FK_Professor, .PK_SumarioCargo = PK_SumarioCargo}
        ' The initializer has already set every property, so both populate calls see the role,
        ' class and teacher.
        frm.PopulateLabel()
        frm.PopulateForm()
        AddHandler frm.GravouDados, AddressOf PopulateForm
        ' ActualizouDados carries an argument, so a lambda drops it, and either event reloads this
        ' grid.
        AddHandler frm.ActualizouDados, Sub(s) PopulateForm()
        frm.ShowDialog()
    End Sub

    Private Sub BtNovo_Click(sender As Object, e As EventArgs) Handles BtNovo.Click
        If idCargo = 0 Then
            MyMsg.W("Não seleccionou o Cargo.")
            Exit Sub
        End If
        AbreSumario(0)
    End Sub

    Private Sub DGSumarios_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSumarios.CellDoubleClick
        ' A double-click on the column header gives RowIndex -1, which has no row to open.
        If e.RowIndex < 0 Then Exit Sub
        AbreSumario(CType(DGSumarios.Rows(e.RowIndex).Tag, SumarioPorCargo).PK_SumarioCargo)
    End Sub
End Class
