Imports Gizmox.WebGUI.Forms
Imports TelsaTra.UiExtensions
Imports RecorrenteService

''' <summary>
''' Pop-up that lists, adds, edits and deletes the IP ranges of the current school
''' (UserHelper.IDDaEscola).
''' </summary>
Public Class JGamaIPs
    Inherits GalmelioMais.Core.Web.FormBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Data service used by every grid refresh, save and delete on this form; all calls pass the
    ''' current school's key.
    ''' </summary>
    Dim ServicoGamaIP As New Services.GamaIPService
    ''' <summary>
    ''' Set up in JGamaIPs_Load with btGravar as its warning control and the two address boxes as
    ''' the controls it watches.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty()
    ''' <summary>
    ''' 0 means the next save inserts a new range; any other value is the key of the range being
    ''' edited.
    ''' </summary>
    Dim PK_IP As Integer = 0

    ''' <summary>
    ''' Rebuilds the grid from the service for the current school and is called again after each
    ''' save and delete. Each row's two cells share the first three octets and differ only in the
    ''' last one.
    ''' </summary>
    Private Sub PreencheTabela()

        Me.Cursor = Cursors.WaitCursor

        Me.DGGamaIP.Clear()

        Dim ListaIP = ServicoGamaIP.DaListaGamasIP(UserHelper.IDDaEscola)

        For Each item As DALDTOs.DTOGamaIP In ListaIP
            ' Entries marked IP_Fixo are never listed, so they cannot be clicked, edited or
            ' deleted here.
            If Not item.IP_Fixo Then
                Me.DGGamaIP.Rows.Add(item.Endereco_ParteI_II_III & "." & item.Endereco_De,
                              item.Endereco_ParteI_II_III & "." & item.Endereco_Ate)
                ' CellClick and ApagaEnderecoIP read the DTO back from the Tag, so every added row
                ' must get one.
                Me.DGGamaIP.LastRow.Tag = item
            End If
        Next

        ' Wrapping is switched on before AutoResizeRows so that row heights are measured for
        ' wrapped text.
        DGGamaIP.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        Me.DGGamaIP.AutoResizeRows()

        Me.Cursor = Cursors.Default
    End Sub

    Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor

        ' Warnings are off while the grid is filled so that loading does not count as an edit.
        dirtyWarning.SetWarningsToEnableTo(False)
        ' Called while warnings are still off, so the fill that follows is not caught by it.
        dirtyWarning.SetOriginalWarningControlTemplate()

        PreencheTabela()

        dirtyWarning.SetWarningsToEnableTo(True)

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Checks the start address and the last-octet end value, then saves. PK_IP decides whether a
    ''' range is inserted or updated. Any failed check shows a warning, focuses the faulty box and
    ''' stops before the service is called.
    ''' </summary>
    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        If Trim(msktxtEndereco.Text) = "" Then
            MyMsg.W("Não indicou o Endereço.")
            msktxtEndereco.Focus()
            Exit Sub
        End If

        ' Only fewer than four parts are rejected. With five or more parts, the extra parts are
        ' ignored.
        Dim Validos() As String = Split(msktxtEndereco.Text, ".")
        Dim ip_inicio_3 As Integer = 0
        Dim ip_inicio_2 As Integer = 0
        Dim ip_inicio_1 As Integer = 0

        If Validos.Length < 4 Then
            MyMsg.W("Endereço IP inválido.")
            msktxtEndereco.Focus()
            Exit Sub
        End If

        If Not IsNumeric(Validos(0)) Then
            MyMsg.W("Endereço IP inválido.")
            msktxtEndereco.Focus()
            Exit Sub
        Else
            If CInt(Validos(0)) > 255 Then
                MyMsg.W("Endereço IP inválido.")
                Me.msktxtEndereco.Focus()
                Exit Sub
            Else
                ip_inicio_3 = CInt(Validos(0))
            End If
        End If

        If Not IsNumeric(Validos(1)) Then
            MyMsg.W("Endereço IP inválido.")
            msktxtEndereco.Focus()
            Exit Sub
        Else
            If CInt(Validos(1)) > 255 Then
                MyMsg.W("Endereço IP inválido.")
                Me.msktxtEndereco.Focus()
                Exit Sub
            Else
                ip_inicio_2 = CInt(Validos(1))
            End If
        End If

        If Not IsNumeric(Validos(2)) Then
            MyMsg.W("Endereço IP inválido.")
            msktxtEndereco.Focus()
            Exit Sub
        Else
            If CInt(Validos(2)) > 255 Then
                MyMsg.W("Endereço IP inválido.")
                Me.msktxtEndereco.Focus()
                Exit Sub
            Else
                ip_inicio_1 = CInt(Validos(2))
            End If
        End If

        ' Fourth octet of the start address, which is the first value of the range.
        Dim ip_inicio_final As Integer = 0

        If Not IsNumeric(Validos(3)) Then
            MyMsg.W("Endereço IP inválido.")
            msktxtEndereco.Focus()
            Exit Sub
        Else
            If CInt(Validos(3)) > 255 Then
                MyMsg.W("Endereço IP inválido.")
                Me.msktxtEndereco.Focus()
                Exit Sub
            Else
                ip_inicio_final = CInt(Validos(3))
            End If
        End If

        If Trim(msktxtAte.Text) = "" Then
            MyMsg.W("Não indicou o Intervalo final.")
            Me.msktxtAte.Focus()
            Exit Sub
        End If

        Dim ip_fim As Integer

        ' The end must be a whole number from the start value up to 255. Start 5 with end 5 passes
        ' as a one-address range, and start 5 with end 3 is rejected.
        If Not Integer.TryParse(Trim(Me.msktxtAte.Text), ip_fim) OrElse ip_inicio_final > ip_fim OrElse ip_fim > 255 Then
            MyMsg.W("O intervalo de IP não é válido.")
            Me.msktxtAte.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Only the first three octets go as one string. The varying last octet is sent as the two
        ' separate bounds.
        ServicoGamaIP.GravaEnderecoIP(PK_IP, UserHelper.IDDaEscola, ip_inicio_3 & "." & ip_inicio_2 & "." & ip_inicio_1, ip_inicio_final, ip_fim)

        Me.Cursor = Cursors.Default

        ' PK_IP is not reset here. The panel can only reopen through btNovo, which sets it to 0,
        ' or through a grid click, which sets it to that row's key.
        Me.PADados.Visible = False

        PreencheTabela()

    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        ' The form is disposed before Close is called.
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        ' Hides any open edit so that a half-filled edit is not left showing over a deletion.
        Me.PADados.Visible = False

        If Me.DGGamaIP.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou o endereço que pretende apagar.")
            Exit Sub
        End If

        ' ApagaEnderecoIP is passed as the callback for the confirmation, so the delete does not
        ' run inside this handler.
        MyMsg.YN("Apagar o Endereço IP seleccionado ?", AddressOf ApagaEnderecoIP)
    End Sub

    ''' <summary>
    ''' Deletes by the PK_GamaIP stored in the row's Tag, then reloads the grid.
    ''' </summary>
    Private Sub ApagaEnderecoIP()
        Me.Cursor = Cursors.WaitCursor

        ' CurrentRow is read after the confirmation, so the row deleted is the one selected when
        ' the user answers.
        Dim gamaIP As DALDTOs.DTOGamaIP = Me.DGGamaIP.CurrentRow.Tag

        ServicoGamaIP.ApagaEnderecoIP(gamaIP.PK_GamaIP)

        PreencheTabela()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        ' Resetting to 0 makes the next btGravar insert instead of overwriting a range picked
        ' earlier.
        Me.PK_IP = 0
        Me.msktxtEndereco.Text = ""
        Me.msktxtEndereco.Focus()
        Me.msktxtAte.Text = ""

        Me.PADados.Visible = True

    End Sub

    Private Sub DGGamaIP_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGGamaIP.CellBeginEdit
    End Sub

    ''' <summary>
    ''' Loads the clicked row into the edit panel. The address box gets the full start address so
    ''' that saving re-checks all four parts, while msktxtAte gets only the last octet.
    ''' </summary>
    Private Sub DGGamaIP_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGGamaIP.CellClick

        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            If Me.DGGamaIP.CurrentRow Is Nothing Then
                Exit Sub
            End If

            Dim gamaIP As DALDTOs.DTOGamaIP = Me.DGGamaIP.Rows(e.RowIndex).Tag

            ' Remembered so the next save updates this range instead of inserting a new one.
            Me.PK_IP = gamaIP.PK_GamaIP

            Me.msktxtEndereco.Text = gamaIP.Endereco_ParteI_II_III & "." & gamaIP.Endereco_De
            Me.msktxtEndereco.Focus()
            Me.msktxtAte.Text = gamaIP.Endereco_Ate
            Me.PADados.Visible = True
        End If

    End Sub

    Private Sub JGamaIPs_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Save button that the dirty warning is attached to.
        dirtyWarning.SetWarningControl(Me.btGravar)

        ' Only these two boxes count as edits. The grid does not.
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {msktxtEndereco, msktxtAte})

    End Sub


End Class
