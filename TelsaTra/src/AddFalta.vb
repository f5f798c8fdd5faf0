' A form for recording one pupil absence against an enrolment. The caller runs PopulateForm with
' the enrolment id, which fills the period, absence-type and subject combos and sets the date to
' today, with the dirty warning switched off meanwhile. AddFalta_Load ties the warning to the save
' button and all the form's controls. Saving needs all three combos filled: it writes a
' LinhaMatriculaFaltum row, then a TempoTipoFaltum row that points to it, closes the form and
' raises FaltaCriada.
Imports TelsaTraDAL.DAL
Imports MembershipRolesProfiles
Imports GalmelioServices
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

Public Class AddFalta
  Inherits GalmelioMais.Core.Web.FormBase

  ''' <summary>Evento lançado quando uma nova falta de aluno é adicionada</summary>
  Public Event FaltaCriada()
  ''' <summary>
  ''' Supplies the active school year and its periods for the user's school to
  ''' PreencheComboTemposLectivos.
  ''' </summary>
  Private ServicoAnoLectivo As AnoLectivoService = New AnoLectivoService

  Dim dirtyWarning As WarningOnDirty = New WarningOnDirty

  ''' <summary>
  ''' Set by PopulateForm and read by PreencheComboDisciplinas, so it must be assigned before that
  ''' combo is filled.
  ''' </summary>
  Private _idMatricula As Integer

  Public Sub PopulateForm(idMatricula As Integer)
    ' Warnings stay off while the combos and date are filled in code, so loading does not flag
    ' unsaved changes; they are turned back on at the end.
    dirtyWarning.SetWarningsToEnableTo(False) 'DESAPARECE O SINAL DE ALTERAÇÕES POR GRAVAR
    dirtyWarning.SetOriginalWarningControlTemplate()

    _idMatricula = idMatricula

    PreencheComboTemposLectivos()

    PreencheComboTipoFalta()

    PreencheComboDisciplinas()

    DTPData.Value = Now.Date

    dirtyWarning.SetWarningsToEnableTo(True) 'APARECE
  End Sub

  Private Sub PreencheComboTemposLectivos()
    Dim table As New DataTable()
    table.Columns.Add("PK_Tempo", GetType(Int32))
    table.Columns.Add("Descricao", GetType(String))
    table.AcceptChanges()

    Dim dt As DataTable = ServicoAnoLectivo.DaListaTemposLectivosDataSet(ServicoAnoLectivo.DaPKAnoLectivoActivo(UserHelper.IDDaEscola)).Tables(0)
    GalmelioMais.Core.Extensions.Data.DataTables.UnNullify(dt)

    Dim FilteredDT() As DataRow

    ' Rows with key 0 are dropped before building the list.
    FilteredDT = dt.Select("PK_AnoLectivoTempoLectivo <> 0")

    For Each dr As DataRow In FilteredDT
      ' Only periods with a start time are listed, labelled "Tempo » HoraInicio - HoraTermo", e.g.
      ' period 3 from 10:00 to 10:50 gives "3 » 10:00 - 10:50"; the value is the year-period key.
      If GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "HoraInicio") <> "" Then
        table.Rows.Add(dr.Item("PK_AnoLectivoTempoLectivo"), _
                       GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "Tempo") & " » " & _
                       GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "HoraInicio") & " - " & _
                       GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "HoraTermo"))
      End If
    Next

    table.AcceptChanges()

    Gui.FillCombo(CmbTempo, table, "Descricao", "PK_Tempo")
    ' Leaves no period preselected, so the user must choose one before BtGravar will save.
    CmbTempo.SelectedItem = Nothing
  End Sub

  Private Sub PreencheComboTipoFalta()
    Dim table As New DataTable()
    table.Columns.Add("ID", GetType(Int32))
    table.Columns.Add("Value", GetType(String))
    table.AcceptChanges()

    ' The ID of the chosen type is saved as Fk_TipoFalta.
    table.Rows.Add(1, "Injustificada")
    table.Rows.Add(2, "Material")
    table.Rows.Add(3, "Disciplinar")
    table.Rows.Add(4, "Justificada")

    table.AcceptChanges()

    Gui.FillCombo(cmbTipo, table, "Value", "ID")
    cmbTipo.SelectedItem = Nothing
  End Sub

  Private Sub PreencheComboDisciplinas()
    Dim myService As New FaltasService()
    Dim dtDisciplinas As DataTable = myService.DaDtDisciplinasParaMarcacaoDeFaltas(_idMatricula)

    ' The value is Pk_LinhaMatricula, which becomes Fk_LinhaMatricula of the new absence.
    Gui.FillCombo(cmbDisciplinas, dtDisciplinas, "NomeExtenso", "Pk_LinhaMatricula")
    cmbDisciplinas.SelectedItem = Nothing
  End Sub

  Private Sub BtFechar_Click(sender As Object, e As EventArgs)
    Me.Close()
    Me.Dispose()
  End Sub

  Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
    ' If any combo is empty the click does nothing and the form stays open.
    If cmbDisciplinas.SelectedValue IsNot Nothing AndAlso _
       CmbTempo.SelectedValue IsNot Nothing AndAlso _
       cmbTipo.SelectedValue IsNot Nothing Then

      Dim NovaFalta As New LinhaMatriculaFaltum()

      NovaFalta.Fk_LinhaMatricula = CInt(cmbDisciplinas.SelectedValue)
      NovaFalta.DataFalta = DTPData.Value

      ' The absence is saved first so that its Pk_LinhaMatriculaFalta can be put on the linked
      ' period/type row.
      NovaFalta.Save()

      Dim TempoFalta As New TempoTipoFaltum(0)
      TempoFalta.Fk_LinhaMatriculaFalta = NovaFalta.Pk_LinhaMatriculaFalta
      TempoFalta.Fk_TipoFalta = CInt(cmbTipo.SelectedValue)
      ' The combo holds the year-period key; the period number stored here is read from the
      ' AnoLectivoTempoLectivo loaded by that key.
      TempoFalta.Tempo = New AnoLectivoTempoLectivo(CmbTempo.SelectedValue).Tempo

      TempoFalta.Save()

      Me.Close()
      Me.Dispose()
      ' Raised only after the form has been closed and disposed, so handlers should not use its
      ' controls.
      RaiseEvent FaltaCriada()
    End If

  End Sub

  Private Sub AddFalta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' The save button shows the unsaved-changes sign, and the whole form is the root whose
    ' controls are watched.
    dirtyWarning.SetWarningControl(BtGravar)

    dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})
  End Sub

End Class
