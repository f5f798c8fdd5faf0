' Shows a school's school year: its three term date ranges, its active term and its grid of lesson
' times. Administrators can edit and save these, and users can switch which year UserHelper treats
' as active. PopulateForm fills the year combo and calls PreencheDados, which loads the year by
' school id and year number and then calls FillDGAnoLectivo for its lesson times. The combo's
' change handler repeats that load unless the Inicio flag marks a fill made by code. Saving
' validates the six date boxes before writing the year and its times, then reloads. Activation
' runs through confirmation callbacks into ActivaAnoLectivo, which updates UserHelper and
' publishes AlteraAnoLectivoActivo on the bus.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Bus
Imports GalmelioMais.Core.Extensions
Imports TelsaTra.BusMessages
Imports TelsaTra.Utils

Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Web
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

''' <summary>
''' Registers on the bus as a handler of AlteraAnoLectivoActivo, keyed by SessionId through the
''' Identity property, while also being the publisher of that message in ActivaAnoLectivo.
''' </summary>
Public Class MenuAnoLectivo
    Inherits UserControlBase
    Implements IHandle(Of AlteraAnoLectivoActivo)

    ''' <summary>
    ''' Shared by loading, activation and saving. FillDGAnoLectivo creates its own service instance
    ''' instead of using this one.
    ''' </summary>
    Private ServicoAnoLectivo As New AnoLectivoService()


    ''' <summary>
    ''' Watches the three date panels registered in Load and drives btGravar. Each load resets its
    ''' baseline so that reloaded values do not count as edits.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty

    Private MudarAnoLectivoLocal As Boolean = True
    Private MudouAnoActivo As Boolean = False
    ''' <summary>
    ''' Shows the stored term dates for one year number of the current school, then loads that
    ''' year's lesson-time grid and adjusts the buttons for the user's role.
    ''' </summary>
    Private Sub PreencheDados(ByVal AnoLectivo As Integer)
        Dim Ano As TelsaTraDAL.DAL.AnoLectivo
        Me.Cursor = Cursors.WaitCursor
        ' Resets every radio and masked box to the empty mask first, so a year lacking some dates
        ' shows blanks instead of the previous year's values.
        rbtPrimeiroPeriodo.Checked = False
        rbtSegundoPeriodo.Checked = False
        rbtTerceiroPeriodo.Checked = False
        mktxtDataInicioPrimeiroPeriodo.Text = "  -  -"
        mktxtDataTermoPrimeiroPeriodo.Text = "  -  -"
        mktxtDataInicioSegundoPeriodo.Text = "  -  -"
        mktxtDataTermoSegundoPeriodo.Text = "  -  -"
        mktxtDataInicioTerceiroPeriodo.Text = "  -  -"
        mktxtDataTermoTerceiroPeriodo.Text = "  -  -"

        ' The year number is turned into its key for the current school, and the record is built
        ' from that key. A missing date keeps the blank mask set above.
        Ano = New TelsaTraDAL.DAL.AnoLectivo(ServicoAnoLectivo.DaPKAnoLectivoAno(UserHelper.IDDaEscola, AnoLectivo))

        If Ano.P1DataInicioHasValue Then
            mktxtDataInicioPrimeiroPeriodo.Text = Ano.P1DataInicio.To_ddmmyyyy_ZeroPadded
        End If
        If Ano.P1DataFimHasValue Then
            mktxtDataTermoPrimeiroPeriodo.Text = Ano.P1DataFim.To_ddmmyyyy_ZeroPadded
        End If
        If Ano.P2DataInicioHasValue Then
            mktxtDataInicioSegundoPeriodo.Text = Ano.P2DataInicio.To_ddmmyyyy_ZeroPadded
        End If
        If Ano.P2DataFimHasValue Then
            mktxtDataTermoSegundoPeriodo.Text = Ano.P2DataFim.To_ddmmyyyy_ZeroPadded
        End If
        If Ano.P3DataInicioHasValue Then
            mktxtDataInicioTerceiroPeriodo.Text = Ano.P3DataInicio.To_ddmmyyyy_ZeroPadded
        End If
        If Ano.P3DataFimHasValue Then
            mktxtDataTermoTerceiroPeriodo.Text = Ano.P3DataFim.To_ddmmyyyy_ZeroPadded
        End If
        ' The radio reflects the term held in UserHelper, not a term stored with the displayed
        ' year. A value outside 1 to 3 leaves all three radios cleared.
        Select Case UserHelper.AnoLectivoPeriodoActivo
            Case 1
                rbtPrimeiroPeriodo.Checked = True
            Case 2
                rbtSegundoPeriodo.Checked = True
            Case 3
                rbtTerceiroPeriodo.Checked = True
        End Select

        ' Activation is offered only when the combo shows a year other than the one UserHelper
        ' holds as active. For example, combo 2024 with active 2023 shows the button.
        If CInt(cmbAnoLectivo.SelectedValue) = UserHelper.AnoLectivoInteiro Then
            btActivar.Visible = False
        Else
            btActivar.Visible = True
        End If

        ' For non-administrators the dates are read-only. This method only ever disables these
        ' boxes and never enables them.
        If Not UserHelper.TipoUtilizadorProgramaAdministrador Then
            mktxtDataInicioPrimeiroPeriodo.Enabled = False
            mktxtDataTermoPrimeiroPeriodo.Enabled = False
            mktxtDataInicioSegundoPeriodo.Enabled = False
            mktxtDataTermoSegundoPeriodo.Enabled = False
            mktxtDataInicioTerceiroPeriodo.Enabled = False
            mktxtDataTermoTerceiroPeriodo.Enabled = False
        End If

        ' Uses the resolved key rather than the year number, because the lesson times are fetched
        ' by year key.
        FillDGAnoLectivo(Ano.Pk_AnoLectivo)

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Full reload of the control. It is also attached to JAnoLectivo.CriouAno, so a newly created
    ''' year appears in the combo.
    ''' </summary>
    Public Sub PopulateForm()


        Me.Cursor = Cursors.WaitCursor

        ' Warnings stay off while the controls are filled by code and are switched back on at the
        ' end, after PreencheDados has set the values.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' Inicio stops the SelectedValue assignment below from firing a second PreencheDados
        ' through the change handler.
        Inicio = True
        PreencheComboAnoLectivo(cmbAnoLectivo, False)
        cmbAnoLectivo.SelectedValue = UserHelper.AnoLectivoInteiro
        PreencheDados(UserHelper.AnoLectivoInteiro)
        ' Only administrators get the create and save buttons and the PAEpocaRecuperacao panel.
        If UserHelper.TipoUtilizadorProgramaAdministrador Then
            btNovo.Enabled = True
            btGravar.Visible = True
            PAEpocaRecuperacao.Visible = True
        Else
            btNovo.Enabled = False
            btGravar.Visible = False
            PAEpocaRecuperacao.Visible = False
        End If
        Inicio = False

        dirtyWarning.SetWarningsToEnableTo(True)
        Me.Cursor = Cursors.Default
    End Sub


    Dim Inicio As Boolean = False 'Para saber se está a preencher ou se foi mudado pelo utilizador, para não estar a sacar as turmas duas vezes

    Private Sub CmbAnoLectivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnoLectivo.SelectedIndexChanged
        ' Skips fills made by code (Inicio) and a cleared selection, which would have no year to
        ' load.
        If Not (Inicio Or cmbAnoLectivo.SelectedItem Is Nothing) Then
            PreencheDados(cmbAnoLectivo.SelectedValue)
            ' The newly loaded year becomes the clean baseline, so the save warning appears only
            ' after the user edits it.
            dirtyWarning.SetOriginalWarningControlTemplate()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the service's list for a year key. Each row's Tag keeps its
    ''' DTOTemposLectivos, which the double-click and save handlers read back instead of the cell
    ''' values.
    ''' </summary>
    Public Sub FillDGAnoLectivo(Byval IDAnoLectivo As Integer)
        Me.DGAnoLectivo.Clear()
        For Each TL As DTOTemposLectivos in New AnoLectivoService().DaListaTemposLectivos(IDAnoLectivo)
            DGAnoLectivo.Rows.Add(New Object() {TL.PK_AnoLectivoTempoLectivo, TL.Tempo, TL.HoraInicio, TL.HoraTermo})
            DGAnoLectivo.LastRow.Tag = TL
        Next
    End Sub

    Private Sub DGAnoLectivo_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGAnoLectivo.CellBeginEdit

    End Sub

    ''' <summary>
    ''' Administrators edit a lesson time in a modal JEditarTempo, which is seeded from the DTO kept
    ''' in the double-clicked row's Tag.
    ''' </summary>
    Private Sub DGAnoLectivo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGAnoLectivo.CellDoubleClick
        If UserHelper.TipoUtilizadorProgramaAdministrador Then
            Dim TL As DTOTemposLectivos = DGAnoLectivo.Rows(e.RowIndex).Tag
            Dim JEditar As New JEditarTempo


            JEditar.idAnoLectivo = TL.FK_AnoLectivo
            JEditar.idTempo = TL.PK_AnoLectivoTempoLectivo
            JEditar.Tempo = TL.Tempo
            JEditar.HoraInicioTempo = TL.HoraInicio
            JEditar.HoraTermoTempo = TL.HoraTermo
            ' FillTempo runs on the copied values before PopulateForm builds the dialog.
            JEditar.FillTempo()

            JEditar.PopulateForm()
            ' Attached before ShowDialog, so a save made in the dialog refills this grid through
            ' FillDGAnoLectivo.
            AddHandler JEditar.GravouDados, AddressOf FillDGAnoLectivo
            JEditar.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens JAnoLectivo. When it raises CriouAno, PopulateForm reloads the whole control,
    ''' including the year combo.
    ''' </summary>
    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        Dim jAnoLectivo As New JAnoLectivo
        jAnoLectivo.PopulateForm()
        AddHandler jAnoLectivo.CriouAno, AddressOf PopulateForm
        jAnoLectivo.ShowDialog()
    End Sub

    Private Sub btActivar_Click(sender As Object, e As EventArgs) Handles btActivar.Click
        If cmbAnoLectivo.SelectedItem IsNot Nothing Then
            ' Confirmation with the year's display text. VerificaActivaAnoLectivo runs only when
            ' the user answers yes.
            MyMsg.YN("Activar o Ano Lectivo de " & cmbAnoLectivo.GetItemText(cmbAnoLectivo.SelectedItem) & "?", AddressOf VerificaActivaAnoLectivo)
        Else
            Return
        End If
    End Sub

    ''' <summary>
    ''' Administrators choose a scope: yes activates only locally, no activates globally. Other
    ''' users always get the local path.
    ''' </summary>
    Private Sub VerificaActivaAnoLectivo()

        If UserHelper.TipoUtilizadorProgramaAdministrador Then
            MyMsg.YN("Activar apenas localmente?", AddressOf ActivaAnoLectivoLocal, AddressOf ActivaAnoLectivoGlobal)
        Else
            ActivaAnoLectivo(True)
        End If

    End Sub
    ''' <summary>
    ''' Local activation changes only the UserHelper values and the display. It also hides the save
    ''' button.
    ''' </summary>
    Private Sub ActivaAnoLectivoLocal()
        ActivaAnoLectivo(True)
        btGravar.Visible = False
    End Sub
    
    ''' <summary>
    ''' Global activation also calls ActivarAnoLectivo on the service for this school before the
    ''' UserHelper values are changed.
    ''' </summary>
    Private Sub ActivaAnoLectivoGlobal()
        ActivaAnoLectivo(False)
    End Sub
    ''' <summary>
    ''' Makes the combo's year the active one. It optionally saves grid times, optionally activates
    ''' through the service, copies the chosen term and the stored dates into UserHelper, and then
    ''' notifies the bus.
    ''' </summary>
    Private Sub ActivaAnoLectivo(Byval Local As Boolean)

        Dim TemposLectivos As New List(Of DTOTemposLectivos)
        Dim ExisteNaoGravado As Boolean = False
        For Each Linha As DataGridViewRow In DGAnoLectivo.Rows
            Dim TL As DTOTemposLectivos = CType(Linha.Tag, DTOTemposLectivos)
            If TL.PK_AnoLectivoTempoLectivo <> 0 Then
                ExisteNaoGravado = True
                Exit For
            Else
                TemposLectivos.Add(New DTOTemposLectivos(TL.PK_AnoLectivoTempoLectivo, TL.FK_AnoLectivo, TL.Tempo, TL.HoraInicio, TL.HoraTermo))
            End If
        Next

        If Not ExisteNaoGravado Then
            ' This resolves the year's key through the school id, as PreencheDados does.
            Dim A As New TelsaTraDAL.DAL.AnoLectivo(ServicoAnoLectivo.DaPKAnoLectivoAno(UserHelper.IDDaEscola, CInt(cmbAnoLectivo.SelectedValue)))
            ServicoAnoLectivo.GravaTemposLectivos(A.Pk_AnoLectivo, TemposLectivos)
        End If


        If Not Local Then
            ServicoAnoLectivo.ActivarAnoLectivo(UserHelper.IDDaEscola, cmbAnoLectivo.SelectedValue)
        End If


        ' The first checked radio wins. With none checked the term is 0, and the Select further
        ' down then leaves AnoLectivoPeriodoActivoTexto unchanged.
        Dim Periodo As Integer = 0
        Select Case True
            Case (rbtPrimeiroPeriodo.Checked)
                Periodo = 1
            Case (rbtSegundoPeriodo.Checked)
                Periodo = 2
            Case (rbtTerceiroPeriodo.Checked)
                Periodo = 3
        End Select

        UserHelper.AnoLectivoPeriodoActivo = Periodo
        UserHelper.AnoLectivoInteiro = cmbAnoLectivo.SelectedValue
        ' The text joins the year with the last two digits of the next year. For example, 2023
        ' gives Mid("2024", 3, 2) = "24", so the result is "2023/24".
        UserHelper.AnoLectivoTexto = CStr(cmbAnoLectivo.SelectedValue) & "/" & Mid(CStr(CInt(cmbAnoLectivo.SelectedValue) + 1), 3, 2)

        ' Reloads the record for the year just stored in UserHelper, so the dates copied below
        ' belong to it.
        Dim Ano As New TelsaTraDAL.DAL.AnoLectivo(ServicoAnoLectivo.DaPKAnoLectivoAno(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro))

        ' Dates are copied only for an existing record and only where set. Otherwise UserHelper
        ' keeps the dates it held before.
        If Not Ano.IsNew Then
            If Ano.P1DataInicioHasValue Then
                UserHelper.AnoLectivoInicio1Periodo = Ano.P1DataInicio
            End If
            If Ano.P1DataFimHasValue Then
                UserHelper.AnoLectivoFim1Periodo = Ano.P1DataFim
            End If
            If Ano.P2DataInicioHasValue Then
                UserHelper.AnoLectivoInicio2Periodo = Ano.P2DataInicio
            End If
            If Ano.P2DataFimHasValue Then
                UserHelper.AnoLectivoFim2Periodo = Ano.P2DataFim
            End If
            If Ano.P3DataInicioHasValue Then
                UserHelper.AnoLectivoInicio3Periodo = Ano.P3DataInicio
            End If
            If Ano.P3DataFimHasValue Then
                UserHelper.AnoLectivoFim3Periodo = Ano.P3DataFim
            End If
        End If

        Select Case UserHelper.AnoLectivoPeriodoActivo
            Case 1
                UserHelper.AnoLectivoPeriodoActivoTexto = "1º Período"
            Case 2
                UserHelper.AnoLectivoPeriodoActivoTexto = "2º Período"
            Case 3
                UserHelper.AnoLectivoPeriodoActivoTexto = "3º Período"
        End Select

        ' The message carries this control's SessionId, the same value returned by Identity. After
        ' activation the combo's year equals the active one, so the button is hidden.
        Bus.Publish(New AlteraAnoLectivoActivo(Me.SessionId))
        btActivar.Visible = False
    End Sub

    Public ReadOnly Property Identity As String Implements IHandle(Of AlteraAnoLectivoActivo).Identity
        Get
            Return Me.SessionId
        End Get
    End Property

    ''' <summary>
    ''' Subscribed through IHandle, but the body is empty, so receiving the message changes nothing
    ''' here.
    ''' </summary>
    Public Sub React(message As AlteraAnoLectivoActivo) Implements IHandle(Of AlteraAnoLectivoActivo).React
    End Sub

    ''' <summary>
    ''' Validates all six dates and the active term, then saves the year and its lesson times and
    ''' reloads. The first failed check shows a warning, focuses the offending box and stops without
    ''' writing anything.
    ''' </summary>
    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click

        Dim DataP1Inicio As String, DataP1Termo As String, DataP2Inicio As String, DataP2Termo As String, DataP3Inicio As String, DataP3Termo As String, IDPeriodo As Integer
        If UserHelper.TipoUtilizadorProgramaAdministrador AndAlso cmbAnoLectivo.SelectedItem IsNot Nothing Then
            ' The active term must be chosen before any date is checked.
            If Not rbtPrimeiroPeriodo.Checked And Not rbtSegundoPeriodo.Checked And Not rbtTerceiroPeriodo.Checked Then
                MyMsg.W("Não indicou o periodo activo.")
                Return
            End If
            DataP1Inicio = ""
            DataP1Termo = ""
            DataP2Inicio = ""
            DataP2Termo = ""
            DataP3Inicio = ""
            DataP3Termo = ""

            ' A box is empty when it shows only the bare mask or trims to an empty string.
            If mktxtDataInicioPrimeiroPeriodo.Text = "  -  -" Or Trim(mktxtDataInicioPrimeiroPeriodo.Text) = "" Then
                MyMsg.W("Data de Inicio do 1º Periodo inválida.")
                mktxtDataInicioPrimeiroPeriodo.Focus()
                Exit Sub
            End If
            If Not IsDate(mktxtDataInicioPrimeiroPeriodo.Text) Then
                MyMsg.W("Data de Inicio do 1º Periodo inválida.")
                mktxtDataInicioPrimeiroPeriodo.Focus()
                Exit Sub
            End If

            ' Only the first term's start has a lower bound: 1 September of the selected year. For
            ' year 2023, "31-08-2023" is rejected and "01-09-2023" passes.
            If CDateMinha(mktxtDataInicioPrimeiroPeriodo.Text) < CDateMinha("01-09-" & CStr(cmbAnoLectivo.SelectedValue)) Then
                MyMsg.W("Data de Inicio do 1º Periodo inválida.")
                mktxtDataInicioPrimeiroPeriodo.Focus()
                Exit Sub
            End If

            If mktxtDataTermoPrimeiroPeriodo.Text = "  -  -" Or Trim(mktxtDataTermoPrimeiroPeriodo.Text) = "" Then
                MyMsg.W("Data de Fim do 1º Periodo inválida.")
                mktxtDataTermoPrimeiroPeriodo.Focus()
                Exit Sub
            End If
            If Not IsDate(mktxtDataTermoPrimeiroPeriodo.Text) Then
                MyMsg.W("Data de Fim do 1º Periodo inválida.")
                mktxtDataTermoPrimeiroPeriodo.Focus()
                Exit Sub
            End If
            ' Each term's end may equal its start, because only a strictly earlier end is
            ' rejected.
            If CDateMinha(mktxtDataInicioPrimeiroPeriodo.Text) > CDateMinha(mktxtDataTermoPrimeiroPeriodo.Text) Then
                MyMsg.W("Data de Fim do 1º Periodo inválida.")
                mktxtDataTermoPrimeiroPeriodo.Focus()
                Exit Sub
            End If
            DataP1Inicio = mktxtDataInicioPrimeiroPeriodo.Text
            DataP1Termo = mktxtDataTermoPrimeiroPeriodo.Text

            If mktxtDataInicioSegundoPeriodo.Text = "  -  -" Or Trim(mktxtDataInicioSegundoPeriodo.Text) = "" Then
                MyMsg.W("Data de Inicio do 2º Periodo inválida.")
                mktxtDataInicioSegundoPeriodo.Focus()
                Exit Sub
            End If
            If Not IsDate(mktxtDataInicioSegundoPeriodo.Text) Then
                MyMsg.W("Data de Inicio do 2º Periodo inválida.")
                mktxtDataInicioSegundoPeriodo.Focus()
                Exit Sub
            End If
            If mktxtDataTermoSegundoPeriodo.Text = "  -  -" Or Trim(mktxtDataTermoSegundoPeriodo.Text) = "" Then
                MyMsg.W("Data de Fim do 2º Periodo inválida.")
                mktxtDataTermoSegundoPeriodo.Focus()
                Exit Sub
            End If
            If Not IsDate(mktxtDataTermoSegundoPeriodo.Text) Then
                MyMsg.W("Data de Fim do 2º Periodo inválida.")
                mktxtDataTermoSegundoPeriodo.Focus()
                Exit Sub
            End If
            ' The second and third terms get the same empty, IsDate and start-before-end checks,
            ' but no lower bound.
            If CDateMinha(mktxtDataInicioSegundoPeriodo.Text) > CDateMinha(mktxtDataTermoSegundoPeriodo.Text) Then
                MyMsg.W("Data de Fim do 2º Periodo inválida.")
                mktxtDataTermoSegundoPeriodo.Focus()
                Exit Sub
            End If

            DataP2Inicio = mktxtDataInicioSegundoPeriodo.Text
            DataP2Termo = mktxtDataTermoSegundoPeriodo.Text

            If mktxtDataInicioTerceiroPeriodo.Text = "  -  -" Or Trim(mktxtDataInicioTerceiroPeriodo.Text) = "" Then
                MyMsg.W("Data de Inicio do 3º Periodo inválida.")
                mktxtDataInicioTerceiroPeriodo.Focus()
                Exit Sub
            End If
            If Not IsDate(mktxtDataInicioTerceiroPeriodo.Text) Then
                MyMsg.W("Data de Inicio do 3º Periodo inválida.")
                mktxtDataInicioTerceiroPeriodo.Focus()
                Exit Sub
            End If
            If mktxtDataTermoTerceiroPeriodo.Text = "  -  -" Or Trim(mktxtDataTermoTerceiroPeriodo.Text) = "" Then
                MyMsg.W("Data de Fim do 3º Periodo inválida.")
                mktxtDataTermoTerceiroPeriodo.Focus()
                Exit Sub
            End If
            If Not IsDate(mktxtDataTermoTerceiroPeriodo.Text) Then
                MyMsg.W("Data de Fim do 3º Periodo inválida.")
                mktxtDataTermoTerceiroPeriodo.Focus()
                Exit Sub
            End If
            If CDateMinha(mktxtDataInicioTerceiroPeriodo.Text) > CDateMinha(mktxtDataTermoTerceiroPeriodo.Text) Then
                MyMsg.W("Data de Fim do 3º Periodo inválida.")
                mktxtDataTermoTerceiroPeriodo.Focus()
                Exit Sub
            End If
            DataP3Inicio = mktxtDataInicioTerceiroPeriodo.Text
            DataP3Termo = mktxtDataTermoTerceiroPeriodo.Text

            Me.Cursor = Cursors.WaitCursor

            IDPeriodo = 0
            Select Case True
                Case (rbtPrimeiroPeriodo.Checked)
                    IDPeriodo = 1
                Case (rbtSegundoPeriodo.Checked)
                    IDPeriodo = 2
                Case (rbtTerceiroPeriodo.Checked)
                    IDPeriodo = 3
            End Select

            ' Every row's DTO is copied with its key, so the service receives existing rows with
            ' their keys.
            Dim TemposLectivos As New List(Of DTOTemposLectivos)
            For Each Linha As DataGridViewRow In DGAnoLectivo.Rows
                Dim TL As DTOTemposLectivos = CType(Linha.Tag, DTOTemposLectivos)
                TemposLectivos.Add(New DTOTemposLectivos(TL.PK_AnoLectivoTempoLectivo, TL.FK_AnoLectivo, TL.Tempo, TL.HoraInicio, TL.HoraTermo))
            Next


            ' The returned integer is used as the year key for the lesson-time save below. The
            ' dates are passed as the validated box text.
            Dim AnoLectivo As Integer = ServicoAnoLectivo.GravaDadosAnoLectivo(UserHelper.IDDaEscola, cmbAnoLectivo.SelectedValue, IDPeriodo, DataP1Inicio, DataP1Termo, DataP2Inicio, DataP2Termo, DataP3Inicio, DataP3Termo, Nothing)

            ServicoAnoLectivo.GravaTemposLectivos(AnoLectivo, TemposLectivos)

            ' Global variables are reloaded after the write, and the form is then refilled from
            ' storage so it shows what was saved.
            Vars.Variaveis.CarregaVariaveisGlobais()

            PreencheDados(CInt(cmbAnoLectivo.SelectedValue))

            Me.Cursor = Cursors.Default
            MyMsg.W("Dados alterados com sucesso.")
        End If
    End Sub


    ''' <summary>
    ''' Registers btGravar as the warning target and the three date panels as the watched controls.
    ''' PopulateForm's baseline calls rely on this having run.
    ''' </summary>
    Private Sub MenuAnoLectivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me.FlowLayoutPanel2, Me.FlowLayoutPanel3, Me.FlowLayoutPanel4})
    End Sub
End Class
