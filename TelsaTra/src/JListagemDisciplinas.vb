' Lets the user choose which disciplines of a class belong to a schedule (`Horario`) and give each
' one a room. `PopulateForm` fills the room combo, then builds the grid table from the service's
' discipline list. A row is marked active when its turno/curricular pair appears in the schedule's
' details. On save, active rows replace the schedule's details and are sent to the service with
' `pkTurma` and `tempo`. The `Pk_Horario` values of unchecked rows are sent for deletion, then the
' form closes and raises `SelectedChanged`. `Horario` and `pkTurma` must be set before
' `PopulateForm` runs.
Imports GalmelioMais.Core.Dominio
Imports GalmelioMais.Core

Imports Gizmox.WebGUI.Forms

Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class JListagemDisciplinas
    Inherits GalmelioMais.Core.Web.FormBase


    Private _Horario As DTOHorarioDatas

    Private ServicoHorario As New HorariosService

    Public Property Horario() As DTOHorarioDatas
        Get
            Return _Horario
        End Get
        Set(value As DTOHorarioDatas)
            _Horario = value
        End Set
    End Property

    ''' <summary>
    ''' Raised at the end of a save, after the form has been closed and disposed.
    ''' </summary>
    Public Event SelectedChanged()
    Private ListaDisciplinas As List(Of DTOHorarioDisciplina)

    ''' <summary>
    ''' Selects which disciplines are listed and is passed on to the service on save, as is `tempo`.
    ''' </summary>
    Public pkTurma As Integer
    Public tempo As Integer

    Public Sub PopulateForm()

        ' Dirty warnings are switched off while the controls are refilled and switched back on
        ' once both fills finish.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        PreencheComboSala()
        PreencheListaDisciplinas()

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub

    ''' <summary>
    ''' Rebuilt on every grid fill; the save handler reads its first table.
    ''' </summary>
    Dim DSDisciplinas As New DataSet()
    Private dirtyWarning As New WarningOnDirty()

    Private Sub PreencheListaDisciplinas()
        DGDisciplinas.DataSource = Nothing

        DGDisciplinas.Clear()


        ' Maps "turno#curricular" to "sala#horario" for each current schedule detail. For example,
        ' turno 5, curricular 12, room 3 and schedule key 40 give "5#12" → "3#40". A repeated key
        ' keeps the last detail.
        Dim DictionaryHorario As New Dictionary(Of String, String)()
        For Each d As DTOHorarioDatasDetalhes In Horario.DetalhesHorario
            Dim Extra = d.Fk_OfertaTurno & "#" & d.FK_OfertaCurricular
            DictionaryHorario(Extra) = d.FK_Sala & "#" & d.PK_HorarioDatas
        Next

        Dim DTDisciplinas As New DataTable

        DGDisciplinas.DataSource = Nothing

        DTDisciplinas.Columns.Add("Activa", GetType(Boolean))
        DTDisciplinas.Columns.Add("Disciplina", GetType(String))
        DTDisciplinas.Columns.Add("PK_Sala", GetType(Integer))
        DTDisciplinas.Columns.Add("Pk_OfertaTurno", GetType(Integer))
        DTDisciplinas.Columns.Add("Pk_Horario", GetType(Integer))
        DTDisciplinas.Columns.Add("Pk_OfertaCurricular", GetType(Integer))

        DTDisciplinas.AcceptChanges()

        For Each disc As DTOHorarioDisciplina In ServicoHorario.DaListaDisciplinasPorTurmaParaHorario(pkTurma)
            Dim DisciplinaNome As String = disc.NomeExtenso

            Dim Extra = disc.Pk_OfertaTurno & "#" & disc.FK_OfertaCurricular
            ' Disciplines not in the schedule stay inactive with room 0 and schedule key 0. Room 0
            ' is the "<Por definir>" entry.
            Dim Activa = DictionaryHorario.ContainsKey(Extra)

            Dim PK_Sala As Integer = 0
            Dim PK_Horario As Integer = 0

            If Activa Then
                ' Turns the stored value back into numbers, so "3#40" gives room 3 and schedule
                ' key 40.
                Dim stringSplit() As String = DictionaryHorario(Extra).Split("#"c)

                PK_Sala = CInt(stringSplit(0))
                PK_Horario = CInt(stringSplit(1))
            End If

            DTDisciplinas.Rows.Add(Activa,
                                   DisciplinaNome,
                                   PK_Sala,
                                   disc.Pk_OfertaTurno,
                                   PK_Horario,
                                   disc.FK_OfertaCurricular
                                   )
        Next

        ' Commits the built rows so they start out unchanged.
        DTDisciplinas.AcceptChanges()

        Me.DSDisciplinas = New DataSet()
        DSDisciplinas.Tables.Add(DTDisciplinas)

        DGDisciplinas.AutoGenerateColumns = False

        DGDisciplinas.DataSource = DSDisciplinas.Tables(0)


        DGDisciplinas.Update()

    End Sub

    ''' <summary>
    ''' Builds a table with a placeholder row of key 0, followed by one row per room shown as
    ''' "Abreviatura » Sala". The combo's value is `PK_Sala`.
    ''' </summary>
    Private Sub PreencheComboSala()

        Dim DT As New DataTable

        Me.Sala.DataSource = Nothing
        Sala.Items.Clear()

        DT.Columns.Add("PK_Sala", GetType(Integer))
        DT.Columns.Add("Sala", GetType(String))

        DT.AcceptChanges()
        DT.Rows.Add(0, "<Por definir>")
        Me.Sala.Items.Add("<Por definir>")
        DT.AcceptChanges()


        ' The loop variable shadows the combo control, so the control is reached through
        ' `Me.Sala`.
        For Each Sala As DTOHorarioSala In ServicoHorario.DaListaDeSalas()
            DT.Rows.Add(Sala.PK_Sala, Sala.Abreviatura & " » " & Sala.Sala)
            Me.Sala.Items.Add(Sala.Abreviatura & " » " & Sala.Sala)

            DT.AcceptChanges()
        Next


        Me.Sala.DisplayMember = "Sala"
        Me.Sala.ValueMember = "PK_Sala"

        Me.Sala.DataSource = DT.DefaultView


    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click

        Me.Cursor = Cursors.WaitCursor
        Dim ListaDetalhes As New List(Of DTOHorarioDatasDetalhes)
        Dim ListaDetalhesApagar As New List(Of Integer)

        DSDisciplinas.AcceptChanges()

        For Each dr As DataRow In DSDisciplinas.Tables(0).Rows
            ' Active rows keep their existing schedule key, which is 0 for a newly checked
            ' discipline, and pass empty strings for the text fields.
            If CBool(dr.Item("Activa")) Then

                ListaDetalhes.Add(New DTOHorarioDatasDetalhes(CInt(dr.Item("Pk_Horario")),
                                                              CInt(dr.Item("Pk_OfertaTurno")),
                                                              "",
                                                              CInt(dr.Item("PK_Sala")),
                                                              "",
                                                              CInt(dr.Item("PK_OfertaCurricular"))))
            Else
                ' Unchecked rows that were never scheduled add a 0 here.
                ListaDetalhesApagar.Add(CInt(dr.Item("Pk_Horario")))
            End If

        Next

        ' The schedule's details become exactly the active rows, dropping all earlier entries.
        Horario.DetalhesHorario = ListaDetalhes

        Me.ServicoHorario.CriarDisciplinaSenaoExistir(Me.Horario, pkTurma, tempo)

        ' The first test alone is true whenever any row is unchecked, so deletion runs in that
        ' case even when the list holds only zeros.
        If ListaDetalhesApagar.Count > 0 Or ListaDetalhesApagar.FindAll(Function(x) x > 0).Count > 0 Then
            Me.ServicoHorario.ApagaDisciplinaSeNaoChecked(ListaDetalhesApagar)
        End If


        Me.Cursor = Cursors.Default

        Me.Close()

        Me.Dispose()

        RaiseEvent SelectedChanged()

    End Sub

    ''' <summary>
    ''' Opens the room list. When it saves, `PopulateForm` runs again, reloading the rooms and
    ''' rebuilding the grid from `Horario`, so any unsaved ticks are replaced.
    ''' </summary>
    Private Sub btSala_Click(sender As Object, e As EventArgs) Handles btSala.Click
        Dim JListaSalas As New JListagemSalas

        JListaSalas.PopulateForm()
        AddHandler JListaSalas.GravouDados, AddressOf PopulateForm

        JListaSalas.ShowDialog()

    End Sub

    Private Sub DGDisciplinas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGDisciplinas.CellBeginEdit
    End Sub

    Private Sub JListagemDisciplinas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Set warning control to handle dirty warning
        dirtyWarning.SetWarningControl(Me.btnGravar)
        ' Set controls to handle when dirty
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})

    End Sub
End Class
