' Shows the minutes ("actas") of one class group in a grid, loaded either as course-direction
' minutes, found through the group's course, or as pedagogical-team minutes. Setting idTurma calls
' PopulateForm, which creates the services and refills the grid, and each row keeps its DTO in
' Tag. A row click stores the selected id in ReportingHelper and raises ActaSeleccionadaChanged.
' New minutes are left to the container through CriarNovaActa, and deleting asks for confirmation,
' then refills the grid and raises ApagouActa. ActaDireccaoCurso must be set before idTurma,
' because the idTurma setter reads it at once.
Imports Gizmox.WebGUI.Forms
Imports TelsaTra.Utils
Imports TelsaTra.UiExtensions
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services


Public Class ListagemActas
    Private ServicoProfessor As ProfessorService
    Private ServicoCurso As CursoService

    Private _ActaDireccaoCurso As Boolean
    <System.ComponentModel.Browsable(False)>
    Property ActaDireccaoCurso() As Boolean
        Get
            Return _ActaDireccaoCurso
        End Get
        Set(ByVal value As Boolean)
            _ActaDireccaoCurso = value
        End Set
    End Property

    Private _AnoLectivo As Integer
    <System.ComponentModel.Browsable(False)>
    Property [AnoLectivo]() As Integer
        Get
            Return _AnoLectivo
        End Get
        Set(ByVal value As Integer)
            _AnoLectivo = value
        End Set
    End Property

    Private _idTurma As Integer
    <System.ComponentModel.Browsable(False)>
    Property [idTurma]() As Integer
        Get
            Return _idTurma
        End Get
        Set(value As Integer)
            _idTurma = value
            ' Assigning idTurma reloads the grid immediately, so the mode property must already
            ' hold its value.
            Me.PopulateForm()
        End Set
    End Property

    ''' <summary>
    ''' The services are created here and not in a constructor, so ApagaConvocatoria relies on
    ''' PopulateForm having run first.
    ''' </summary>
    Public Sub PopulateForm()
        ServicoProfessor = New ProfessorService
        ServicoCurso = New CursoService
        FillDGListagemActas(Me.idTurma, Me.ActaDireccaoCurso)
    End Sub

    ' -----------------------------------------------------------------------------
    ' Public Events
    ' -----------------------------------------------------------------------------
    Public Event ActaSeleccionadaChanged(idActa As Integer, data As Date, hora As String)
    Public Event CriarNovaActa()
    Public Event ApagouActa()

    ''' <summary>
    ''' Updates the current row after an edit made elsewhere. The DTO stores the date reformatted as
    ''' a short date string, while cell 1 gets the text exactly as passed.
    ''' </summary>
    Public Sub ActualizaDados(Data As String, Horas As String)
        Dim dg = DGListagemActas.CurrentRow
        Dim reunioes = DirectCast(dg.Tag, DTOActasEquipaPedagogica)
        reunioes.Data = CDateMinha(Data).ToShortDateString
        reunioes.Hora = Horas
        dg.Tag = reunioes

        dg.Cells(1).Value = Data
        dg.Cells(2).Value = Horas

    End Sub

    Private Sub FillDGListagemActas(idTurma As Integer, ActaDC As Boolean)
        DGListagemActas.Clear()

        Dim actas = New List(Of DTOActasEquipaPedagogica)
        ' In course-direction mode the group is first mapped to its course id and the minutes are
        ' fetched per course. Otherwise they are fetched directly by group.
        If ActaDC Then
            actas = ServicoProfessor.DaListaActasDireccaoCurso(ServicoCurso.DaIDCursoPelaTurma(idTurma))
        Else
            actas = ServicoProfessor.DaListaActasEquipaPedagogica(idTurma)
        End If

        For Each Acta In actas
            DGListagemActas.Rows.Add(Acta.PK_EquipaPedagogicaActas, Acta.Data, Acta.Hora)
            ' Keeping the DTO on the row lets ActualizaDados and ApagaConvocatoria reach it
            ' without another lookup.
            DGListagemActas.LastRow.Tag = Acta
        Next

        ' Id 0 after each reload tells listeners that no minute is selected.
        RaiseEvent ActaSeleccionadaChanged(0, Date.Now, "")
    End Sub

    Private Sub DGListagemActas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGListagemActas.CellBeginEdit
    End Sub

    Private Sub DGListagemActas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGListagemActas.CellClick
        ' Header clicks arrive with RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            Dim rowindex As Integer = e.RowIndex
            Dim idActa = CInt(DGListagemActas.Rows(rowindex).Cells(0).Value)
            Dim Data As Date = CDateMinha(CStr(DGListagemActas.Rows(rowindex).Cells(1).Value))
            Dim Horas As String = CStr(DGListagemActas.Rows(rowindex).Cells(2).Value)
            ' Course-direction selections set the DC id and clear the class-direction flag. Other
            ' selections set the DT id and turn the flag on.
            If ActaDireccaoCurso Then
                ReportingHelper.Reporting_Actas_IDActaSeleccionadaDC = idActa
                ReportingHelper.Reporting_Actas_ActaDireccaoTurma = False
            Else
                ReportingHelper.Reporting_Actas_IDActaSeleccionadaDT = idActa
                ReportingHelper.Reporting_Actas_ActaDireccaoTurma = True
            End If
            RaiseEvent ActaSeleccionadaChanged(idActa, Data, Horas)
        End If
    End Sub

    Private Sub BtNovo_Click(sender As Object, e As EventArgs) Handles BtNovo.Click
        RaiseEvent CriarNovaActa()
    End Sub

    Private Sub BtApagar_Click(sender As Object, e As EventArgs) Handles BtApagar.Click
        If DGListagemActas.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou a convocatória que pretende apagar.")
            Exit Sub
        End If
        ' The delete runs only through this callback, once the user confirms.
        MyMsg.YN("Apagar a Convocatória seleccionada?", AddressOf ApagaConvocatoria)
    End Sub

    Private Sub ApagaConvocatoria()
        Dim reunioes = DirectCast(DGListagemActas.CurrentRow.Tag, DTOActasEquipaPedagogica)
        ServicoProfessor.ApagaActasEquipaPedagogica(reunioes.PK_EquipaPedagogicaActas, Me.ActaDireccaoCurso)
        ' Refilling raises ActaSeleccionadaChanged with id 0 before ApagouActa is raised.
        Me.PopulateForm()
        RaiseEvent ApagouActa()
    End Sub
End Class
