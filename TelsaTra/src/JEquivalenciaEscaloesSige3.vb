''' <summary>
''' Lets the user map each escalão listed in the grid to a SIGE 3.0 escalão, and choose the normal
''' SIGE escalão, then saves that configuration through Sige3Service_36. PopulateForm must run
''' first. It loads the saved configuration into ConfigEscaloes, builds LEscaloesSige from the web
''' service plus the saved entries, fills both combos and the grid table in DSEquivalencias, and
''' keeps dirty warnings off while it does so. cmdGo_Click rebuilds the DTO list from the grid rows,
''' looks up SIGE names in LEscaloesSige, writes the result back and closes the form.
''' </summary>
Public Class JEquivalenciaEscaloesSige3

    Private sSige As New RecorrenteService.Services.Sige3Service_36
    Private dirtyWarning As New WarningOnDirty()
    Private Inicio As Boolean = True
    Private _urlSIge3 As String = ""
    Private ConfigEscaloes As RecorrenteService.DALDTOs.DTOConfigEscalaoSIGE3 = Nothing
    Dim DSEquivalencias As DataSet = New DataSet
    ''' <summary>
    ''' Maps SIGE escalão ID to name. It feeds the combos and is reused at save time by
    ''' DaNomeEscalaoSige.
    ''' </summary>
    Dim LEscaloesSige As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)

    Private Sub CarregaComboEscaloesSige()

        Dim TabelaEscaloesSige As DataTable = New DataTable
        TabelaEscaloesSige.Columns.Add("ID", GetType(Integer))
        TabelaEscaloesSige.Columns.Add("Valor", GetType(String))

        'Escalões SIGE
        Try
            ' If the connection or the listing fails, the error is shown and loading continues, so
            ' the combos then offer only the saved escalões.
            Dim TWCLiente As RecorrenteService.Sige3ws36.SIGE3WebServiceSoapClient = New RecorrenteService.SIGE3WebServiceConn.Sige3Connection().OpenConnection(_urlSIge3)
            For Each Escalao As RecorrenteService.Sige3ws36.WSEscalao In sSige.DaListaEscaloesSige(TWCLiente)
                ' Add throws on an ID the dictionary already holds, which ends this loop through
                ' the Catch.
                LEscaloesSige.Add(CInt(Escalao.ID), Escalao.Nome)
            Next
        Catch ex As Exception
            MyMsg.W(ex.ToString)
        End Try

        ' Saved mappings whose SIGE ID the service did not return are added with their stored
        ' name, so existing grid rows still show a value. For an ID the service already supplied,
        ' the service name wins.
        For Each itme As RecorrenteService.DALDTOs.DTOEquivaEscalaoSIGE3 In ConfigEscaloes.Lista_Escaloes
            If LEscaloesSige.ContainsKey(itme.PK_EscalaoSIGE) = False Then
                LEscaloesSige.Add(itme.PK_EscalaoSIGE, itme.Nome_EscalaoSIGE)
            End If
        Next

        For Each Escalao As Integer In LEscaloesSige.Keys
            TabelaEscaloesSige.Rows.Add(Escalao, LEscaloesSige(Escalao))
        Next
        TabelaEscaloesSige.AcceptChanges()

        ' Both combos bind to the same ID/Valor table, so the grid column and the normal-escalão
        ' combo offer identical choices.
        Gui.FillCombo(dgtEscalaoSIGE, TabelaEscaloesSige, "Valor", "ID")
        Gui.FillCombo(cmbEscalaoNormal, TabelaEscaloesSige, "Valor", "ID")

    End Sub

    Private Function DaNomeEscalaoSige(ID As Integer) As String
        If LEscaloesSige.ContainsKey(ID) Then
            Return LEscaloesSige(ID)
        End If
        ' Unknown IDs yield an empty name instead of an exception.
        Return ""
    End Function

    Private Sub PreencheTabela()

        Dim TabelaEquivaEscoloes As DataTable = New DataTable
        ' This column carries PK_EquivEscaloes, and cmdGo_Click reads it back into the DTO's first
        ' argument.
        TabelaEquivaEscoloes.Columns.Add("PK_EscalaoSaseSige", GetType(Integer))
        TabelaEquivaEscoloes.Columns.Add("EscalaoInovar", GetType(String))
        TabelaEquivaEscoloes.Columns.Add("ID_EscalaoSige", GetType(Integer))

        For Each itme As RecorrenteService.DALDTOs.DTOEquivaEscalaoSIGE3 In ConfigEscaloes.Lista_Escaloes
            TabelaEquivaEscoloes.Rows.Add(itme.PK_EquivEscaloes, itme.Nome_EscalaoInovar, itme.PK_EscalaoSIGE)
        Next

        TabelaEquivaEscoloes.AcceptChanges()

        ' cmdGo_Click reads Tables(0), so this must be the first table in the dataset.
        DSEquivalencias.Tables.Add(TabelaEquivaEscoloes)

        DGEscaloes.AutoGenerateColumns = False
        DGEscaloes.DataSource = DSEquivalencias.Tables(0)
        DGEscaloes.Sort(DGEscaloes.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

    End Sub

    Public Sub PopulateForm()

        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _urlSIge3 = UserHelper.Sige3EnderecoWebService
        Dim servico As New RecorrenteService.Services.Sige3Service_36

        ConfigEscaloes = servico.DaEquivalenciaEscaloesSIGE3(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro)
        Inicio = True

        CarregaComboEscaloesSige()
        PreencheTabela()

        ' This can only select a value once CarregaComboEscaloesSige has filled the combo.
        cmbEscalaoNormal.SelectedValue = ConfigEscaloes.PK_EscalaoSIGENormal

        Inicio = False
        dirtyWarning.SetWarningsToEnableTo(True)
        Cursor = Gizmox.WebGUI.Forms.Cursors.Default

    End Sub

    Private Sub btFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdGo_Click(sender As Object, e As EventArgs) Handles cmdGo.Click

        If Me.cmbEscalaoNormal.SelectedItem Is Nothing Then
            MyMsg.W("Não indicou o Escalão Normal do SIGE 3.0")
            cmbEscalaoNormal.Focus()
            Exit Sub
        End If

        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        Dim Lista_Escaloes As New List(Of RecorrenteService.DALDTOs.DTOEquivaEscalaoSIGE3)
        DSEquivalencias.AcceptChanges()
        For Each Row As DataRow In DSEquivalencias.Tables(0).Rows

            Dim EscalaoSige As String = ""
            ' An ID of -1 means no SIGE escalão was chosen, so the name stays empty. For example,
            ' a row with ID 7 gets LEscaloesSige(7).
            If CInt(Row("ID_EscalaoSige")) <> -1 Then EscalaoSige = DaNomeEscalaoSige(CInt(Row("ID_EscalaoSige")))

            Lista_Escaloes.Add(New RecorrenteService.DALDTOs.DTOEquivaEscalaoSIGE3(GalmelioMais.Core.Extensions.Data.DataRows.Try(Row, "PK_EscalaoSaseSige", 0), GalmelioMais.Core.Extensions.Data.DataRows.Try(Row, "ID_EscalaoSige", 0), EscalaoSige, GalmelioMais.Core.Extensions.Data.DataRows.Try(Row, "EscalaoInovar")))
        Next

        ' The normal escalão, its display text and the rebuilt list all overwrite the loaded
        ' ConfigEscaloes before the whole object is saved.
        ConfigEscaloes.PK_EscalaoSIGENormal = CInt(Me.cmbEscalaoNormal.SelectedValue)
        ConfigEscaloes.Nome_EscalaoSIGENormal = Me.cmbEscalaoNormal.GetItemText(Me.cmbEscalaoNormal.SelectedItem)

        ConfigEscaloes.Lista_Escaloes = Lista_Escaloes

        Dim servico As New RecorrenteService.Services.Sige3Service_36
        servico.GravaEquivalenciaEscaloesSIGE3(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro, ConfigEscaloes)

        Cursor = Gizmox.WebGUI.Forms.Cursors.Default
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub JEquivalenciaEscaloesSige3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' cmdGo is the control tied to dirty warnings, and the whole form is watched for changes.
        dirtyWarning.SetWarningControl(cmdGo)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})

    End Sub
End Class
