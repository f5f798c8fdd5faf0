''' <summary>
''' Form that lists the modules in listaModulos and, once the user confirms a double-click, asks the
''' professor service to move summary IdSumario to the chosen module. Callers set IdSumario and
''' listaModulos, then call PopulateForm, which binds the list with Modulo as the display text and
''' IDModulo as the value. After the change the form closes, raises EscolheuModulo so listeners can
''' refresh, and then detaches every handler of that event.
''' </summary>
Public Class JAlterarModuloSumarioAC
    Inherits GalmelioMais.Core.Web.FormBase

#Region "Vars"
    Private ServicoSumario As New RecorrenteService.Services.ProfessorService
#End Region

#Region "Custom Events"
    Shadows Event EscolheuModulo()
#End Region

#Region "Properties"

    <System.ComponentModel.Browsable(False)>
    Public Property IdSumario As Integer
    <System.ComponentModel.Browsable(False)>
    Property listaModulos As DataTable

#End Region

#Region "Subs e Functions"

    Private Sub PreencheModulos()

        Me.Cursor = Cursors.WaitCursor
        Me.lstModulos.DataSource = listaModulos
        lstModulos.DisplayMember = "Modulo"
        lstModulos.ValueMember = "IDModulo"

        Me.Cursor = Cursors.Default

    End Sub

    Public Sub PopulateForm()
        PreencheModulos()
    End Sub


    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()
        DisposeHandlers()

    End Sub

    Private Sub DisposeHandlers()
        If Not EscolheuModuloEvent Is Nothing Then
            For Each handler As EscolheuModuloEventHandler In EscolheuModuloEvent.GetInvocationList
                RemoveHandler EscolheuModulo, handler
            Next
        End If

    End Sub

    Private Sub lstModulos_DoubleClick(sender As Object, e As EventArgs) Handles lstModulos.DoubleClick

        If Me.lstModulos.Items.Count = 0 Then Exit Sub
        MyMsg.YN("Alterar o Módulo deste Sumário para o Módulo seleccionado?", Sub() AlteraModulo())


    End Sub

    Private Sub AlteraModulo()
        Me.Cursor = Cursors.WaitCursor
        ServicoSumario.AlteraDistribuicaoModuloDoSumario(IdSumario, CInt(lstModulos.SelectedValue))
        Me.Cursor = Cursors.Default
        Me.Dispose()
        Me.Close()
        ' Raised before DisposeHandlers runs, so the subscribers are still attached when the event
        ' fires.
        RaiseEvent EscolheuModulo()
        DisposeHandlers()
    End Sub
#End Region


End Class
