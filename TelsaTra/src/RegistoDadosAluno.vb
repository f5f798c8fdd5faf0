' Drives a user control that edits a student's identification record: personal data, contacts, a
' vaccination grid, postal code lookup, district/municipality/parish combos for birthplace and
' residence, and an identity-document check digit. Populate runs after Load has created
' _rgpdService. For a new record it resets hiding, and for an existing one SetRGPD hides three
' panels and logs access to them. The Inicio flag is shared between the combo-filling methods and
' the change handlers, so rebinding one combo does not start a cascade. Dialog forms report back
' through events, and each vaccination row keeps its DTO in Tag, which the grid helpers read back.
Imports MembershipRolesProfiles
Imports GalmelioMais.Core.Web.Extensions
Imports System.Security.AccessControl
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections
Imports System.Security.Cryptography
Imports TelsaTra.Msg
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Forms

Public Class RegistoDadosAluno
    Inherits GalmelioMais.Core.Web.UserControlBase

    ''' <summary>
    ''' Set to True while a combo is being rebound, so that the SelectedValueChanged handlers ignore
    ''' the events raised by assigning DataSource; each fill method sets it back to False at the
    ''' end.
    ''' </summary>
    Public Inicio As Boolean
    Dim ServicoUtil As New RecorrenteService.Services.UtilService
    Dim ServicoAluno As New RecorrenteService.Services.AlunoService
    ''' <summary>
    ''' When True, FillDGVacinas loads vaccinations with key -1 instead of the student key it is
    ''' given.
    ''' </summary>
    Public NovoAluno As Boolean = False
    ''' <summary>
    ''' Set by the postal code dialog and by Enter in either postal code box; a lookup that finds
    ''' nothing leaves the previous value.
    ''' </summary>
    Public idCodPostal As Integer
    ''' <summary>
    ''' Created in Load and disposed with the control; SetRGPD uses it without a Nothing check, so
    ''' Populate for an existing record needs Load to have run first.
    ''' </summary>
    Private _rgpdService As RGPD_UI.ControlsHidder

#Region "Dados dos Aluno"
    ''' <summary>
    ''' New records only reset any hiding already applied, while existing records get the hiding and
    ''' the access logging.
    ''' </summary>
    Public Sub Populate(dados As GalmelioDal.DALIDENT.IdentAluno)
        If dados.IsNew Then
            If _rgpdService IsNot Nothing Then _rgpdService.Reset()
        Else

            SetRGPD(dados)
        End If
    End Sub

    ''' <summary>
    ''' Panels are hidden unless the user is of the type TipoUtilizadorProgramaInovar. One log stub
    ''' is built from the current user and caller IP, then cloned with a different section name for
    ''' each panel so each one logs under its own label.
    ''' </summary>
    Private Sub SetRGPD(dados As GalmelioDal.DALIDENT.IdentAluno)
        Dim visivel = Not UserHelper.TipoUtilizadorProgramaInovar

        Dim stub = RGPD_Helper.BuildLog_Aluno(UserHelper.NomeTipoUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma, UserHelper.UtilizadorProgramaPKProfessor, UserHelper.UtilizadorProgramaPKProfessor, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me), "Aluno-Identificação", dados)
        ' These date labels are passed with the personal-data panel's log configuration.
        Dim actions As New List(Of Label) From {msktxtDataNascimento, msktxtValidadeBI}

        _rgpdService.HideContent(visivel, PADadosPessoais, grpAlunos, 90, RGPD_UI.LogConfig.ComDetalhesAutomaticos(stub, actions), RGPD_UI.ButtonConfig.LargeRightAligned(40, 6))


        ' The contacts panel reuses the stub under its own section name and passes no extra
        ' labels.
        Dim detalhegravar = stub.Clone("Aluno-Contactos")

        _rgpdService.HideContent(visivel, PAContactos, grpContactos, 60, RGPD_UI.LogConfig.ComDetalhesAutomaticos(detalhegravar), RGPD_UI.ButtonConfig.SmallLeftAligned(0, 6))

        Dim detalhegravar_Vacinas = stub.Clone("Aluno-Vacinas")
        ' A new list is assigned, so the list already handed to the personal-data panel keeps its
        ' two labels.
        actions = New List(Of Label) From {txtProximaVacina}
        _rgpdService.HideContent(visivel, PAVacinas, grpVacinas, 60, RGPD_UI.LogConfig.ComDetalhesAutomaticos(detalhegravar_Vacinas, actions), RGPD_UI.ButtonConfig.SmallLeftAligned(0, 6))


    End Sub

#End Region
    ''' <summary>
    ''' The service returns municipality ids and names for the district, and ToDataTable turns them
    ''' into rows whose Key and Value columns become the value and display members.
    ''' </summary>
    Public Sub PreencheComboConcelho(cmb As ComboBox, IDDistrito As Long)
        Cursor = Cursors.WaitCursor

        Inicio = True

        Dim dictionary As Dictionary(Of Integer, String)
        Dim Servico As New GalmelioServices.GLOBAL_.UtilService

        ' CInt throws OverflowException if the Long id does not fit in an Integer.
        dictionary = Servico.Get_Concelhos(CInt(IDDistrito))

        Dim dt = dictionary.ToDataTable()


        ' When the service returns nothing, the combo keeps whatever list and selection it already
        ' had.
        If dt.Rows.Count > 0 Then
            cmb.DataSource = dt
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            cmb.Tag = 0
        End If
        Inicio = False

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Works like PreencheComboConcelho, but fills parishes for a municipality id.
    ''' </summary>
    Public Sub PreencheComboFreguesia(cmb As ComboBox, IDConcelho As Long)
        Cursor = Cursors.WaitCursor

        Inicio = True

        Dim dictionary As Dictionary(Of Integer, String)
        Dim Servico As New GalmelioServices.GLOBAL_.UtilService

        dictionary = Servico.Get_Freguesias(CInt(IDConcelho))

        Dim dt = dictionary.ToDataTable()

        If dt.Rows.Count > 0 Then
            cmb.DataSource = dt
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            cmb.Tag = 0

        End If

        Inicio = False
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Or evaluates both sides; the handler stops when nothing is selected or while a fill is
    ''' running, otherwise it refills the parish combo for the chosen municipality.
    ''' </summary>
    Private Sub cmbConcelho_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbConcelho.SelectedValueChanged
        If cmbConcelho.SelectedItem Is Nothing Or Inicio = True Then Exit Sub

        PreencheComboFreguesia(cmbFreguesia, CLng(cmbConcelho.SelectedValue))

    End Sub

    ''' <summary>
    ''' Only the municipality combo is refilled. Its own change event fires while Inicio is True and
    ''' is ignored, so the parish combo keeps the old list until the user picks a municipality.
    ''' </summary>
    Private Sub cmbDistrito_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbDistrito.SelectedValueChanged
        If cmbDistrito.SelectedItem Is Nothing Or Inicio = True Then Exit Sub

        PreencheComboConcelho(cmbConcelho, CLng(cmbDistrito.SelectedValue))

    End Sub

    ''' <summary>
    ''' Residence version of the municipality-to-parish cascade, using the residence combos.
    ''' </summary>
    Private Sub cmbConcelhoResidencia_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbConcelhoResidencia.SelectedValueChanged
        If cmbConcelhoResidencia.SelectedItem Is Nothing Or Inicio = True Then Exit Sub

        PreencheComboFreguesia(cmbFreguesiaResidencia, CLng(cmbConcelhoResidencia.SelectedValue))

    End Sub

    ''' <summary>
    ''' Residence version of the district-to-municipality cascade.
    ''' </summary>
    Private Sub cmbDistritoResidencia_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbDistritoResidencia.SelectedValueChanged
        If cmbDistritoResidencia.SelectedItem Is Nothing Or Inicio = True Then Exit Sub

        PreencheComboConcelho(cmbConcelhoResidencia, CLng(cmbDistritoResidencia.SelectedValue))

    End Sub

    ''' <summary>
    ''' Opens the vaccine dialog with no DTO; when it saves, RefreshDGV receives the row and a flag
    ''' that tells it whether the row is new.
    ''' </summary>
    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click

        Dim NewVacina As New JVacinasForm

        NewVacina.PopulateForm()

        AddHandler NewVacina.GravouVacinas, AddressOf RefreshDGV

        NewVacina.ShowDialog()

    End Sub

    Private Sub DGVacinas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGVacinas.CellBeginEdit

    End Sub

    ''' <summary>
    ''' RowIndex is -1 for header clicks, so delete is enabled only when a data row is clicked.
    ''' </summary>
    Private Sub DGVacinas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVacinas.CellClick
        If e.RowIndex >= 0 Then btApagar.Enabled = True

    End Sub

    ''' <summary>
    ''' Hands the current row's DTO to the dialog, so edits arrive through RefreshDGV and overwrite
    ''' that same row.
    ''' </summary>
    Private Sub DGVacinas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVacinas.CellDoubleClick
        Dim EditVacina As New JVacinasForm
        EditVacina.Vacina = CurrentRowData()

        EditVacina.PopulateForm()

        AddHandler EditVacina.GravouVacinas, AddressOf RefreshDGV

        EditVacina.ShowDialog()
        btApagar.Enabled = True

    End Sub

    ''' <summary>
    ''' The current postal code and locality text are used as the dialog's starting search values.
    ''' </summary>
    Private Sub btProcurarLocalidade_Click(sender As Object, e As EventArgs) Handles btProcurarLocalidade.Click
        Dim FormProcurarCodigosPostais As New JCodigosPostais

        FormProcurarCodigosPostais.ValorCP4 = txtCodPostal4.Text
        FormProcurarCodigosPostais.ValorCP3 = txtCodPostal3.Text
        FormProcurarCodigosPostais.ValorLocalidade = txtLocalidade.Text

        FormProcurarCodigosPostais.PopulateForm()
        AddHandler FormProcurarCodigosPostais.EscolheuCodigoPostal, AddressOf InsereCodigoPostal

        FormProcurarCodigosPostais.ShowDialog()

    End Sub

    ''' <summary>
    ''' Fills the postal code fields from the dialog's choice and records its id for saving.
    ''' </summary>
    Private Sub InsereCodigoPostal(ID As Integer, CP4 As Integer, CP3 As String, Localidade As String)
        txtCodPostal4.Text = CStr(CP4)
        txtCodPostal3.Text = CP3
        txtLocalidade.Text = Localidade
        idCodPostal = ID

    End Sub

    ''' <summary>
    ''' A row is appended only when the DTO's key is 0 and NovaVacina is True. Any other combination
    ''' overwrites the current row's cells and Tag. Example: an unsaved new vaccine (key 0, True) is
    ''' appended, and an edited one (key 12, False) replaces the current row. Cell order matches
    ''' FillDGVacinas.
    ''' </summary>
    Private Sub RefreshDGV(linha As RecorrenteService.DALDTOs.DTOAlunoVacinas, NovaVacina As Boolean)
        If (linha.PK_BoletimVacinas <> 0) Or (NovaVacina = False) Then
            With DGVacinas
                .CurrentRow.Cells(0).Value = linha.DataTexto
                .CurrentRow.Cells(1).Value = linha.Vacina
                .CurrentRow.Cells(2).Value = linha.Obrigatoria
                .CurrentRow.Cells(3).Value = linha.ProximaDoseTexto
                .CurrentRow.Cells(4).Value = linha.PK_BoletimVacinas
                .CurrentRow.Cells(5).Value = linha.FK_Vacina
                .CurrentRow.Tag = linha
            End With
        Else
            DGVacinas.Rows.Add(linha.DataTexto, linha.Vacina, linha.Obrigatoria, linha.ProximaDoseTexto, linha.PK_BoletimVacinas, linha.FK_Vacina)

            DGVacinas.LastRow.Tag = linha

        End If
        ' Tells other listeners in the same session that the vaccination data changed.
        Bus.Publish(Of AlterouDadosNasVacinasNaIdentificacao)(New AlterouDadosNasVacinasNaIdentificacao(SessionId))
    End Sub


    ''' <summary>
    ''' Delete is disabled because the reload leaves no row chosen.
    ''' </summary>
    Public Sub FillDGVacinas(PKAluno As Integer)
        btApagar.Enabled = False

        Dim PK As Integer

        If NovoAluno = True Then
            PK = -1
        Else
            PK = PKAluno
        End If

        ' Clearing first keeps repeated calls from duplicating rows.
        DGVacinas.Clear()

        For Each vacina As RecorrenteService.DALDTOs.DTOAlunoVacinas In ServicoAluno.LoadVacinasAluno(PK)
            DGVacinas.Rows.Add(vacina.DataTexto, vacina.Vacina, vacina.Obrigatoria,
                              vacina.ProximaDoseTexto, vacina.PK_BoletimVacinas, vacina.FK_Vacina)

            ' CurrentRowData, AllDataOnDGV and ApagaVacina all read the DTO back from Tag, so
            ' every added row needs it.
            DGVacinas.LastRow.Tag = vacina

        Next

        ' Wrapping plus AutoResizeRows lets long vaccine names grow the row height instead of
        ' being cut off.
        DGVacinas.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
        DGVacinas.AutoResizeRows()


    End Sub

    ''' <summary>
    ''' DirectCast throws if Tag holds another type; every row added in this control is tagged with
    ''' a DTO.
    ''' </summary>
    Private Function CurrentRowData() As RecorrenteService.DALDTOs.DTOAlunoVacinas
        Return DirectCast(DGVacinas.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOAlunoVacinas)
    End Function

    ''' <summary>
    ''' Returns the tagged DTOs in grid order, including rows added or edited but not yet saved; an
    ''' empty grid gives an empty list.
    ''' </summary>
    Public Function AllDataOnDGV() As List(Of RecorrenteService.DALDTOs.DTOAlunoVacinas)
        Dim Lista As New List(Of RecorrenteService.DALDTOs.DTOAlunoVacinas)
        If DGVacinas.Rows.Count = 0 Then Return Lista

        For Each linha As Gizmox.WebGUI.Forms.DataGridViewRow In DGVacinas.Rows
            Dim vacina As RecorrenteService.DALDTOs.DTOAlunoVacinas = DirectCast(linha.Tag, RecorrenteService.DALDTOs.DTOAlunoVacinas)
            Lista.Add(vacina)
        Next

        Return Lista
    End Function

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        ' Deletion only happens after the user confirms in the Yes/No message.
        If DGVacinas.Rows.Count = 0 Or DGVacinas.CurrentRow Is Nothing Then Exit Sub

        MyMsg.YN("Confirma a eliminação da Vacina seleccionada", AddressOf ApagaVacina)

    End Sub

    ''' <summary>
    ''' A key of 0 means the vaccine was never saved, so the row is only removed from the grid;
    ''' otherwise the service deletes it first.
    ''' </summary>
    Private Sub ApagaVacina()
        Dim PK As Integer = CurrentRowData.PK_BoletimVacinas

        If PK <> 0 Then ServicoAluno.ApagaVacina(PK)

        DGVacinas.Rows.Remove(DGVacinas.CurrentRow())
        btApagar.Enabled = False
    End Sub

    Private Sub msktxtDataNascimento_Click(sender As Object, e As EventArgs) Handles msktxtDataNascimento.Click
        Dim FormDeInsercaoDeData As New JData

        FormDeInsercaoDeData.PopulateForm("Data de Nascimento", msktxtDataNascimento.Text, True)
        AddHandler FormDeInsercaoDeData.NovaData, AddressOf NovaDataNascimento

        FormDeInsercaoDeData.ShowDialog()
    End Sub

    Private Sub NovaDataNascimento(Data As String)
        msktxtDataNascimento.Text = Data

    End Sub

    Private Sub NovaDataProximaVacina(Data As String)
        txtProximaVacina.Text = Data

    End Sub


    Public Sub CleanDataBindings()
        CleanData(Me)
    End Sub

    ''' <summary>
    ''' Walks the whole control tree. Only TextBox (masked too) and ComboBox bindings are cleared, so label
    ''' and radio button bindings stay in place.
    ''' </summary>
    Private Sub CleanData(container As Control)
        ' Recurses into children before checking the control itself, so bindings in nested panels
        ' and group boxes are cleared as well.
        For Each c As Control In container.Controls

            If c.HasChildren Then CleanData(c)

            If TypeOf c Is TextBox Then c.DataBindings.Clear()
            If TypeOf c Is ComboBox Then c.DataBindings.Clear()
            If TypeOf c Is MaskedTextBox Then c.DataBindings.Clear()
        Next
    End Sub

    ''' <summary>
    ''' Opens the date dialog seeded with the current next-vaccine date; NovaDataProximaVacina
    ''' writes back the chosen date.
    ''' </summary>
    Private Sub txtProximaVacina_Click(sender As Object, e As EventArgs) Handles txtProximaVacina.Click
        Dim FormDeInsercaoDeData As New JData

        FormDeInsercaoDeData.PopulateForm("Data da Próxima Vacina", txtProximaVacina.Text, True)
        AddHandler FormDeInsercaoDeData.NovaData, AddressOf NovaDataProximaVacina

        FormDeInsercaoDeData.ShowDialog()
    End Sub

    Private Sub RegistoDadosAluno_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The Nothing check covers a control disposed before Load ran.
        If _rgpdService IsNot Nothing Then _rgpdService.Dispose()

    End Sub

    Private Sub RegistoDadosAluno_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' These fields accept only positive integers.
        txtProcesso.Validator = Utils.PositiveInteger()
        txtNIF.Validator = Utils.PositiveInteger()
        txtCodPostal4.Validator = Utils.PositiveInteger()
        txtCodPostal3.Validator = Utils.PositiveInteger()
        txtNumeroElementosAgregadoFamiliar.Validator = Utils.PositiveInteger()
        txtPercursoEmMinutos.Validator = Utils.PositiveInteger()
        txtNumeroIdentificativoAbonoFamilia.Validator = Utils.PositiveInteger()

        ' The hiding service gets its connection from GetConnectionString for the InovarDesenv
        ' item.
        _rgpdService = New RGPD_UI.ControlsHidder(GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.[Shared].BdItem.InovarDesenv))

    End Sub


    ''' <summary>
    ''' Pressing Enter in the four-digit part clears the dependent fields and looks up by that part
    ''' alone. Index 0 holds the id, index 2 the three-digit part and index 3 the locality. On no
    ''' match the fields stay empty and idCodPostal keeps its old value.
    ''' </summary>
    Private Sub txtCodPostal4_EnterKeyDown(objSender As Object, objArgs As KeyEventArgs) Handles txtCodPostal4.EnterKeyDown
        Dim listacp As New List(Of String)
        txtCodPostal3.Text = ""
        txtLocalidade.Text = ""
        listacp = ServicoUtil.ValidaCodigoPostal(Me.txtCodPostal4.Text, "", "")
        If listacp.Count <> 0 Then
            txtCodPostal3.Text = listacp(2)
            txtLocalidade.Text = listacp(3)
            If IsNumeric(listacp(0)) Then idCodPostal = CInt(listacp(0))
        End If
    End Sub

    ''' <summary>
    ''' Looks up by both parts and only replaces the locality; the four-digit part is left as typed.
    ''' </summary>
    Private Sub txtCodPostal3_EnterKeyDown(objSender As Object, objArgs As KeyEventArgs) Handles txtCodPostal3.EnterKeyDown
        Dim listacp As New List(Of String)
        txtLocalidade.Text = ""
        listacp = ServicoUtil.ValidaCodigoPostal(Me.txtCodPostal4.Text, Me.txtCodPostal3.Text, "")
        If listacp.Count <> 0 Then
            txtLocalidade.Text = listacp(3)
            If IsNumeric(listacp(0)) Then idCodPostal = CInt(listacp(0))
        End If
    End Sub

    ''' <summary>
    ''' Same date-picker pattern as the birth date, but with False as the third argument.
    ''' </summary>
    Private Sub msktxtValidadeBI_Click(sender As Object, e As EventArgs) Handles msktxtValidadeBI.Click
        Dim FormDeInsercaoDeData As New JData
        FormDeInsercaoDeData.PopulateForm("Validade Identificação", msktxtValidadeBI.Text, False)
        AddHandler FormDeInsercaoDeData.NovaData, AddressOf NovaDataValidadeBI
        FormDeInsercaoDeData.ShowDialog()

    End Sub

    Private Sub NovaDataValidadeBI(Data As String)
        msktxtValidadeBI.Text = Data

    End Sub

    ''' <summary>
    ''' Both Visible assignments are overridden by VerificarSeBIValidoECalculaDigito, which decides
    ''' whether the check digit box shows.
    ''' </summary>
    Private Sub cmbTipoIdentificacao_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTipoIdentificacao.SelectedValueChanged
        If cmbTipoIdentificacao.SelectedValue Is Nothing Then Exit Sub
        If IsNumeric(cmbTipoIdentificacao.SelectedValue) Then
            txtBIDigitoControlo.Visible = (CInt(cmbTipoIdentificacao.SelectedValue) = 1)
            txtBIDigitoControlo.Visible = False
            VerificarSeBIValidoECalculaDigito()

        End If
    End Sub

    ''' <summary>
    ''' The check digit box is reset to "0" and hidden. Any type other than 1 returns True. For type
    ''' 1 the box is shown, and the number must pass Utils.BIValido before the service computes the
    ''' digit, which must be 0 to 9. Example: type 2 gives True with the box hidden, and an invalid
    ''' type 1 number gives False with "0" shown.
    ''' </summary>
    Public Function VerificarSeBIValidoECalculaDigito() As Boolean
        ' CInt of Nothing is 0, so with no type selected the method returns True.
        Dim TipoIdentificacao As Integer = CInt(cmbTipoIdentificacao.SelectedValue)
        txtBIDigitoControlo.Text = "0"
        txtBIDigitoControlo.Visible = False

        If TipoIdentificacao <> 1 Then Return True

        txtBIDigitoControlo.Visible = True

        If Not Utils.BIValido(txtIdentificacao.Text, 0, False) Then Return False

        Dim DigitoControlo As Integer = New GalmelioServices.GLOBAL_.UtilService().DaDigitoBI(txtIdentificacao.Text)

        txtBIDigitoControlo.Text = DigitoControlo.ToString

        If Not DigitoControlo.IsBetween(0, 9) Then Return False

        Return True
    End Function
End Class
