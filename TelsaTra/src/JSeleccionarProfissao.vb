' Lets the user pick a profession through three linked lists: profession classes, the professions
' of the chosen class, and examples of the chosen profession. Each fill clears the lists below it,
' selects its first row and cascades into the next fill, so the three lists stay in step. Rows
' whose text contains the search text, ignoring case, get a "> " prefix and all other rows get a
' leading space. PopulateForm does the first fill. OK or a double-click closes the form and raises
' Encontrou with the selected profession's key.
Imports Gizmox.WebGUI.Forms

Public Class JSeleccionarProfissao
    Inherits GalmelioMais.Core.Web.FormBase

    ''' <summary>
    ''' Raised by DevolveValor after the form has been closed, carrying the primary key of the
    ''' selected profession row.
    ''' </summary>
    Public Event Encontrou(ByVal IDProfissao As Integer)
    Private ServicoUtil As New RecorrenteService.Services.UtilService
    Private dirtyWarning As New WarningOnDirty

    ''' <summary>
    ''' Professions and examples belong to a class, so all three lists are cleared. With an empty
    ''' filter, "&lt; Todas &gt;" with value 0 heads the list. For example, Prof "eng" marks
    ''' "Engenharia" as "&gt; Engenharia".
    ''' </summary>
    Private Sub PreencheClasse(ByVal Prof As String)
        Dim temitens As Boolean = False
        Dim data As New DataSet
        Me.Cursor = Cursors.WaitCursor
        lstClasse.Items.Clear()
        lstProfissao.Items.Clear()
        lstExemplos.Items.Clear()

        If Prof = "" Then lstClasse.Items.Add(New MeuItemData(0, "< Todas >"))
        data = ServicoUtil.DaListaClasseProfissoes(Prof)

        For Each Lin As DataRow In data.Tables(0).Rows
            temitens = True
            Dim Item As String
            Item = GalmelioMais.Core.Extensions.Data.DataRows.Try(Lin, "Classe_Profissao")
            If Prof = "" Then
                lstClasse.Items.Add(New MeuItemData(Lin.Item(TelsaTraDAL.DAL.ClasseProfissaoMISI.Columns.Pk_ClasseProfissaoMISI), Item))
            ElseIf InStr(Item, Prof, CompareMethod.Text) <> 0 Then
                lstClasse.Items.Add(New MeuItemData(Lin.Item(TelsaTraDAL.DAL.ClasseProfissaoMISI.Columns.Pk_ClasseProfissaoMISI), "> " & Item))
            Else
                lstClasse.Items.Add(New MeuItemData(Lin.Item(TelsaTraDAL.DAL.ClasseProfissaoMISI.Columns.Pk_ClasseProfissaoMISI), " " & Item))
            End If
        Next
        ' With an empty filter, index 0 is "< Todas >", so the cascade loads professions for class
        ' id 0.
        If temitens = True Then
            lstClasse.SelectedIndex = 0
            PreencheProfissao(CType(lstClasse.SelectedItem, MeuItemData).Valor)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PreencheProfissao(ByVal IDClasse As Integer)
        Dim temitens As Boolean = False
        Dim data As New DataSet
        Me.Cursor = Cursors.WaitCursor
        lstProfissao.Items.Clear()
        lstExemplos.Items.Clear()
        ' The search box text is read directly here rather than passed in, so a typed search
        ' narrows professions on the service side as well.
        If Trim(TxtProc.Text) = "" Then
            data = ServicoUtil.DaListaProfissoesSemProcura(IDClasse)
        Else
            data = ServicoUtil.DaListaProfissoesComProcura(IDClasse, TxtProc.Text)
        End If

        For Each Lin As DataRow In data.Tables(0).Rows
            temitens = True
            Dim Item As String
            Item = GalmelioMais.Core.Extensions.Data.DataRows.Try(Lin, "Profissao")
            ' Same marking rule as the classes, checked against the trimmed-empty search box.
            If Trim(TxtProc.Text) = "" Then
                lstProfissao.Items.Add(New MeuItemData(Lin.Item(GalmelioDal.DALMISI.Profissao_Misi.Columns.Pk_ProfissaoMISI), Item))
            ElseIf InStr(Item, TxtProc.Text, CompareMethod.Text) <> 0 Then
                lstProfissao.Items.Add(New MeuItemData(Lin.Item(GalmelioDal.DALMISI.Profissao_Misi.Columns.Pk_ProfissaoMISI), "> " & Item))
            Else
                lstProfissao.Items.Add(New MeuItemData(Lin.Item(GalmelioDal.DALMISI.Profissao_Misi.Columns.Pk_ProfissaoMISI), " " & Item))
            End If
        Next
        If temitens = True Then
            lstProfissao.SelectedIndex = 0
            PreencheProfissaoExemplos(CType(lstProfissao.SelectedItem, MeuItemData).Valor)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PreencheProfissaoExemplos(ByVal IDProf As Integer)
        Dim data As New DataSet
        Me.Cursor = Cursors.WaitCursor
        lstExemplos.Items.Clear()
        ' Examples are fetched by profession only, and the search text just marks matching rows.
        data = ServicoUtil.DaListaProfissoesExemplos(IDProf)
        For Each Lin As DataRow In data.Tables(0).Rows
            Dim Item As String
            Item = GalmelioMais.Core.Extensions.Data.DataRows.Try(Lin, "Profissao")
            If Trim(TxtProc.Text) = "" Then
                lstExemplos.Items.Add(New MeuItemData(Lin.Item(TelsaTraDAL.DAL.ProfissoesExemplosMISI.Columns.Pk_ProfissoesExemplosMISI), Item))
            ElseIf InStr(Item, TxtProc.Text, CompareMethod.Text) <> 0 Then
                lstExemplos.Items.Add(New MeuItemData(Lin.Item(TelsaTraDAL.DAL.ProfissoesExemplosMISI.Columns.Pk_ProfissoesExemplosMISI), "> " & Item))
            Else
                lstExemplos.Items.Add(New MeuItemData(Lin.Item(TelsaTraDAL.DAL.ProfissoesExemplosMISI.Columns.Pk_ProfissoesExemplosMISI), " " & Item))
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor
        ' The first fill runs between turning dirty warnings off and back on, so its automatic
        ' selections happen while warnings are off.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        PreencheClasse("")
        dirtyWarning.SetWarningsToEnableTo(True)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub lstClasse_Click(sender As Object, e As EventArgs) Handles lstClasse.Click
        ' SelectedItem is Nothing when the click selects no row, and the cast would fail.
        If lstClasse.SelectedItem IsNot Nothing Then
            PreencheProfissao(CType(lstClasse.SelectedItem, MeuItemData).Valor)
        End If
    End Sub

    Private Sub lstProfissao_Click(sender As Object, e As EventArgs) Handles lstProfissao.Click
        If lstProfissao.SelectedItem IsNot Nothing Then
            PreencheProfissaoExemplos(CType(lstProfissao.SelectedItem, MeuItemData).Valor)
        End If
    End Sub

    ''' <summary>
    ''' A double-click confirms the selection in the same way as OK.
    ''' </summary>
    Private Sub lstProfissao_DoubleClick(sender As Object, e As EventArgs) Handles lstProfissao.DoubleClick
        DevolveValor()
    End Sub

    Private Sub DevolveValor()
        ' With no profession selected, a warning is shown and the form stays open.
        If lstProfissao.SelectedItem Is Nothing Then
            MyMsg.W("Não indicou nenhuma Profissão.")
            Exit Sub
        End If
        ' The key is read before Dispose and Close, and the event is raised only afterwards, so
        ' handlers run once the form is already closed.
        Dim IDProfissao As Integer = CType(lstProfissao.SelectedItem, MeuItemData).Valor
        Me.Dispose()
        Me.Close()
        RaiseEvent Encontrou(IDProfissao)
    End Sub

    Private Sub TxtProc_TextChanged(sender As Object, e As EventArgs) Handles TxtProc.TextChanged
        ' Each keystroke reloads all three lists from the service, starting at the class level.
        PreencheClasse(TxtProc.Text)
    End Sub

    Private Sub btOK_Click(sender As Object, e As EventArgs) Handles btOK.Click
        DevolveValor()
    End Sub

    Private Sub JSeleccionarProfissao_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The OK button and the three lists are registered with the dirty-warning helper when the
        ' form loads.
        dirtyWarning.SetWarningControl(btOK)
        dirtyWarning.SetControlsToHandlerWhenDirty(lstClasse, lstExemplos, lstProfissao)
    End Sub


End Class
