Imports Gizmox.WebGUI.Forms
Imports TelsaTraDAL
Imports GalmelioServices.GLOBAL_

Public Class JSeleccionarProfissaoForm
    Inherits GalmelioMais.Core.Web.FormBase

   
    Public ProfissaoDeQuem As Integer
    ''' <summary>
    ''' Filled by DevolveValor from the chosen profession's Valor before the form closes; callers
    ''' read it once EscolheuProfissao fires.
    ''' </summary>
    Public IDProfissao As Long
    ''' <summary>
    ''' Set to True only when a profession was actually chosen through DevolveValor, so callers can
    ''' tell it apart from a plain close.
    ''' </summary>
    Public FezOK As Boolean

    Private ServicoUtil As New UtilService

    Private dirtyWarning As New WarningOnDirty

#Region "Eventos"

    ''' <summary>
    ''' Raised after Dispose and Close, so handlers should take the result from IDProfissao and
    ''' FezOK rather than from the form's controls.
    ''' </summary>
    Public Event EscolheuProfissao()

#End Region

#Region "Metodos Públicos"


    ''' <summary>
    ''' Dirty warnings are turned off while the lists are filled and back on afterwards, so the
    ''' initial load of lists is wrapped between these two calls.
    ''' </summary>
    Public Sub PopulateForm()

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        Me.Cursor = Cursors.WaitCursor

        ' Vai buscar a LISTA de classes das profissões 
        Call PreencheClasse("")

        Me.Cursor = Cursors.Default

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub

#End Region

#Region "Metodos Privados"

    ' Vai buscar a LISTA de classes das profissões 
    Private Sub PreencheClasse(ByVal Prof As String)

        ' Stays False when the query returns no rows; then no class is selected and the profession
        ' and example lists stay empty.
        Dim SeTem As Boolean = False
        Dim ds As New DataSet

        Me.Cursor = Cursors.WaitCursor


        ' All three lists are cleared because each one depends on the selection in the list before
        ' it, and the cascade below refills them.
        lstClasse.Items.Clear()
        lstProfissao.Items.Clear()
        lstExemplos.Items.Clear()

        ' The "< Todas >" entry with value 0 is added only without a search text, so with an empty
        ' text index 0 is that entry and PreencheProfissao receives 0.
        If Prof = "" Then
            lstClasse.Items.Add(New MeuItemData(0, "< Todas >"))
        End If


        ' Preenche as Profissoes

        ds = ServicoUtil.DaListaClasseProfissoes(Prof, "SubSonicProviderInovarMISI")

        For Each linha As DataRow In ds.Tables(0).Rows

            SeTem = True

            Dim Cl As String = GalmelioMais.Core.Extensions.Data.DataRows.Try(linha, "Classe_Profissao")

            If Prof = "" Then

                lstClasse.Items.Add(New MeuItemData(linha(TelsaTraDAL.DAL.ClasseProfissaoMISI.Columns.Pk_ClasseProfissaoMISI), Cl))

            Else

                ' InStr returns the 1-based position, so any nonzero result counts as a match; for
                ' "eng" and "Engenharia" it returns 1 (case ignored) and the row gets the "> "
                ' marker, while the other rows get a single space.
                If InStr(Cl, Prof, CompareMethod.Text) Then
                    lstClasse.Items.Add(New MeuItemData(linha(TelsaTraDAL.DAL.ClasseProfissaoMISI.Columns.Pk_ClasseProfissaoMISI), "> " & Cl))
                Else
                    lstClasse.Items.Add(New MeuItemData(linha(TelsaTraDAL.DAL.ClasseProfissaoMISI.Columns.Pk_ClasseProfissaoMISI), " " & Cl))
                End If

            End If

        Next


        ' Selecciona o que aparece
        If SeTem = True Then
            ' Selects the first entry and cascades straight into the profession list; with a
            ' search text this is the first returned row, not "< Todas >".
            lstClasse.SelectedIndex = 0
            Call PreencheProfissao(CType(CType(lstClasse.SelectedItem, MeuItemData).Valor, Long))
        End If

        Me.Cursor = Cursors.Default

    End Sub


    ' Vai buscar a LISTA de profissões de uma determinada classe
    Private Sub PreencheProfissao(ByVal IDClasse As Long)

        Dim SeTem As Boolean = False
        Dim ds As New DataSet

        Me.Cursor = Cursors.WaitCursor


        lstProfissao.Items.Clear()
        lstExemplos.Items.Clear()

        ' Preenche as Profissoes
        If Trim(txtProc.Text) = "" Then
            ' The filter comes from txtProc.Text, not from a parameter: a blank or whitespace-only
            ' box uses the unfiltered query, and any other text is passed to the search query
            ' untrimmed.
            ds = ServicoUtil.DaListaProfissoesSemProcura(CInt(IDClasse))
        Else
            ds = ServicoUtil.DaListaProfissoesComProcura(CInt(IDClasse), txtProc.Text)
        End If

        For Each linha As DataRow In ds.Tables(0).Rows

            SeTem = True

            Dim Pr As String = GalmelioMais.Core.Extensions.Data.DataRows.Try(linha, "Profissao")
            
            If Trim(txtProc.Text) = "" Then
                lstProfissao.Items.Add(New MeuItemData(linha(GalmelioDal.DALMISI.Profissao_Misi.Columns.Pk_ProfissaoMISI), Pr))
            Else

                ' Professions are marked the same way as classes: "> " when the name contains the
                ' search text, otherwise a leading space.
                If InStr(Pr, txtProc.Text, CompareMethod.Text) Then
                    lstProfissao.Items.Add(New MeuItemData(linha(GalmelioDal.DALMISI.Profissao_Misi.Columns.Pk_ProfissaoMISI), "> " & Pr))
                Else
                    lstProfissao.Items.Add(New MeuItemData(linha(GalmelioDal.DALMISI.Profissao_Misi.Columns.Pk_ProfissaoMISI), " " & Pr))
                End If
            End If

        Next


        ' Selecciona o que aparece
        If SeTem = True Then
            ' Selecting the first profession also loads its examples, so all three lists always
            ' show a consistent chain.
            lstProfissao.SelectedIndex = 0
            Call PreencheProfissaoExemplos(CType(CType(lstProfissao.SelectedItem, MeuItemData).Valor, Long))
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ' Vai buscar a LISTA de exemplos de profissões 
    Private Sub PreencheProfissaoExemplos(ByVal IDProf As Long)

        Dim ds As New DataSet

        Me.Cursor = Cursors.WaitCursor


        lstExemplos.Items.Clear()

        ' Preenche as Profissoes
        ds = ServicoUtil.DaListaProfissoesExemplos(CInt(IDProf))

        For Each linha As DataRow In ds.Tables(0).Rows

            Dim Pr As String = GalmelioMais.Core.Extensions.Data.DataRows.Try(linha, "Profissao")

            ' Examples are checked against the same search text, so matching ones stand out even
            ' under a non-matching profession.
            If Trim(txtProc.Text) = "" Then
                lstExemplos.Items.Add(New MeuItemData(linha(TelsaTraDAL.DAL.ProfissoesExemplosMISI.Columns.Pk_ProfissoesExemplosMISI), Pr))
            Else
                If InStr(Pr, txtProc.Text, CompareMethod.Text) Then
                    lstExemplos.Items.Add(New MeuItemData(linha(TelsaTraDAL.DAL.ProfissoesExemplosMISI.Columns.Pk_ProfissoesExemplosMISI), "> " & Pr))
                Else
                    lstExemplos.Items.Add(New MeuItemData(linha(TelsaTraDAL.DAL.ProfissoesExemplosMISI.Columns.Pk_ProfissoesExemplosMISI), " " & Pr))
                End If
            End If

        Next

        Me.Cursor = Cursors.Default

    End Sub

    ' Devolve o Valor de Profissao
    Private Sub DevolveValor()

        ' Without a selected profession only a warning is shown, and the form stays open with
        ' FezOK left unchanged.
        If lstProfissao.SelectedItem Is Nothing Then
            MyMsg.W("Não indicou nenhuma Profissão.")
        Else

            Me.IDProfissao = CType(CType(lstProfissao.SelectedItem, MeuItemData).Valor, Long)
            Me.FezOK = True
            ' The fields are set before Dispose and Close, because the event is raised only after
            ' the form is already closed.
            Me.Dispose()
            Me.Close()
            RaiseEvent EscolheuProfissao()

        End If

    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        Call DevolveValor()
    End Sub

    ''' <summary>
    ''' A click on a class reloads professions and examples for the chosen class, or for value 0
    ''' when "&lt; Todas &gt;" is clicked.
    ''' </summary>
    Private Sub lstClasse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstClasse.Click
        If Not (lstClasse.SelectedItem Is Nothing) Then
            Call PreencheProfissao(CType(CType(lstClasse.SelectedItem, MeuItemData).Valor, Long))
        End If
    End Sub

    Private Sub lstProfissao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProfissao.Click
        If Not (lstProfissao.SelectedItem Is Nothing) Then
            Call PreencheProfissaoExemplos(CType(CType(lstProfissao.SelectedItem, MeuItemData).Valor, Long))
        End If
    End Sub

    ''' <summary>
    ''' A double click on a profession returns it exactly as the OK button does.
    ''' </summary>
    Private Sub lstProfissao_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProfissao.DoubleClick
        Call DevolveValor()
    End Sub

    ''' <summary>
    ''' Every edit of the search box rebuilds the whole chain of classes, professions and examples
    ''' with the new text.
    ''' </summary>
    Private Sub txtProc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProc.TextChanged
        Call PreencheClasse(txtProc.Text)
    End Sub

    Private Sub BtFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

   
    Private Sub JSeleccionarProfissaoForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call dirtyWarning.SetWarningControl(btOK)
        Call dirtyWarning.SetControlsToHandlerWhenDirty(lstClasse, lstExemplos, lstProfissao)

    End Sub

#End Region

End Class
