' Dialog for moving a summary to another module. The caller sets IdSumario and listaModulos, then
' calls PopulateForm to bind the list. Double-clicking a module opens a yes/no prompt whose
' callback saves the change through ProfessorService. That callback then closes the form and
' raises EscolheuModulo.
Imports System.ComponentModel
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services

Public Class JAlterarModuloSumario
    Private ServicoSumario As New ProfessorService
    Public Event EscolheuModulo()
    Private _IdSumario As Integer
    <Browsable(False)>
    Public Property IdSumario As Integer
        Get
            Return _IdSumario
        End Get
        Set(ByVal value As Integer)
            _IdSumario = value
        End Set
    End Property
    Private _listaModulos As DataTable
    <Browsable(False)>
    Public Property listaModulos As DataTable
        Get
            Return _listaModulos
        End Get
        Set(ByVal value As DataTable)
            _listaModulos = value
        End Set
    End Property
    Private Sub PreencheModulos()
        Me.Cursor = Cursors.WaitCursor
        ' Binds whichever table listaModulos holds when PopulateForm runs; the table needs a
        ' Modulo column for display and an IDModulo column for the value.
        lstModulos.DataSource = listaModulos
        lstModulos.DisplayMember = "Modulo"
        lstModulos.ValueMember = "IDModulo"
        Me.Cursor = Cursors.Default
    End Sub
    Public Sub PopulateForm()
        PreencheModulos()
    End Sub
    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Dispose()
        Close()
    End Sub
    Private Sub lstModulos_DoubleClick(sender As Object, e As EventArgs) Handles lstModulos.DoubleClick
        If lstModulos.Items.Count = 0 Then
            Return
        End If
        ' The save happens only in the AlteraModulo callback handed to the prompt, not here.
        MyMsg.YN("Alterar o Módulo deste Sumário para o Módulo seleccionado?", AddressOf AlteraModulo)
    End Sub
    Private Sub AlteraModulo()
        Me.Cursor = Cursors.WaitCursor
        ServicoSumario.AlteraDistribuicaoModuloDoSumario(IdSumario, CInt(lstModulos.SelectedValue))
        Me.Cursor = Cursors.Default
        Dispose()
        Close()
        ' Raised only after Dispose and Close, so handlers should not rely on this dialog's
        ' controls.
        RaiseEvent EscolheuModulo()
    End Sub
End Class
