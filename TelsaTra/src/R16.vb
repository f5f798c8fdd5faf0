' Report button that builds a class timetable as a Crystal Reports PDF and sends it to the user as
' Horario_Turma.pdf. The class and a reference date come from ReportingHelper, and the school and
' school-year bounds come from UserHelper. The handler fills a main table with the schedule and a
' subreport table with disciplines and their active teachers. It also looks up the class and
' course directors, then sets data sources and formula fields on the report and its three
' subreports. Print reuses the same click path.
Imports Reports
Imports TelsaTraDAL
Imports GalmelioDal.DALIDENT
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports RecorrenteService.Services
Imports RecorrenteService
Imports RecorrenteService.DALDTOs

Public Class R16
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton


    Dim sImp As New ImpressoesServicesNew

#Region "Implementação da interface IAmReportButton"
    Private _pdf() As Byte
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long report name is the button's tooltip text, and the short name is the button
            ' caption.
            Return ToolTip1.GetToolTip(btRpt)
        End Get
    End Property
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btRpt.Text
        End Get
    End Property

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        ' The send argument is not used here; printing just runs the click handler.
        btRpt.PerformClick()
    End Sub

#End Region

    Private Sub btP077_Click(sender As Object, e As EventArgs) Handles btRpt.Click
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        Dim sUt As New UtilService
        Dim idTurma As Integer = ReportingHelper.Reporting_FK_Turma
        Dim data As Date = ReportingHelper.Reporting_Horarios_UmaDataSemana
        Dim lData As List(Of Date) = sUt.DaDatasSemana(data, True)

        Dim idC As Integer = New CursoService().DaIDCursoPelaTurma(ReportingHelper.Reporting_FK_Turma)

        Dim _t As New DAL.Turma(idTurma)
        Dim _c As New DAL.Curso(idC)

        Dim dtHorario = sImp.ImprimirHorario(UserHelper.IDDaEscola, idTurma, lData, UserHelper.AnoLectivoInicio1Periodo, UserHelper.AnoLectivoFim3Periodo)

        'Subreport das Disciplinas
        '---------------------------------
        Dim dtSub As New DataTable
        ' These two columns feed subreport 0 below, one row per discipline.
        dtSub.Columns.Add("Disciplina", GetType(String))
        dtSub.Columns.Add("Professor", GetType(String))
        dtSub.AcceptChanges()
        Dim dsD = sImp.DaListaDisciplinasEmUsoTurma(idTurma, False)
        ' Rows for discipline id 323 are skipped entirely.
        For Each x In dsD
            Dim sProfes As String = ""
            ' The list is per discipline, so a teacher is named at most once within one
            ' discipline's row. For example, active teachers A, B, A give "A; B". Inactive entries
            ' are ignored.
            Dim idJaAdicionados As New List(Of Integer)
            If x.FK_Disciplina = 323 Then Continue For
            For Each pd In New ProfessorService().DaListaProfessoresTurmaDisciplina(x.PK_OfertaCurricular)
                If pd.Activo Then
                    If Not idJaAdicionados.Contains(pd.FK_Professor) Then
                        Dim p As New Professor(pd.FK_Professor)
                        ' The first name starts the string; each later name is appended after ";
                        ' ".
                        If Trim(sProfes) = "" Then
                            sProfes = p.NomeReduzido
                        Else
                            sProfes = sProfes & "; " & p.NomeReduzido
                        End If
                    End If
                    idJaAdicionados.Add(pd.FK_Professor)
                End If
            Next
            ' A discipline with no active teachers is still added, with an empty Professor value.
            dtSub.Rows.Add(x.NomeDisciplina, sProfes)
        Next
        dtSub.AcceptChanges()

        'Dados da Turma
        '---------------------------
        Dim sDT As String = ""
        Dim sDC As String = ""

        Dim t As New DAL.Turma(idTurma)
        ' Each director name stays empty when the class has no foreign key for that role or the
        ' professor record comes back new.
        If t.Fk_ProfessorDirectorTurmaHasValue Then
            Dim pdt As New Professor(t.Fk_ProfessorDirectorTurma)
            If Not pdt.IsNew Then sDT = pdt.Nome
        End If

        If t.Fk_ProfessorDirectorCursoHasValue Then
            Dim pdc As New Professor(t.Fk_ProfessorDirectorCurso)
            If Not pdc.IsNew Then sDC = pdc.Nome
        End If

        ' Using disposes the report object once the export has been sent.
        Using rep As New Reports.R16_Horario_Turma()
            rep.Database.Tables(0).SetDataSource(dtHorario)
            rep.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rep.Subreports(2).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            rep.Subreports(0).Database.Tables(0).SetDataSource(dtSub)
            ' Formula text is wrapped in single quotes so Crystal treats each value as a string
            ' literal. Most values are passed through Utils.FazTexto first; AnoLectivo and the
            ' licensing fields are not.
            rep.Subreports(1).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            rep.Subreports(1).DataDefinition.FormulaFields("NomeCurso").Text = "'" & Utils.FazTexto(_c.Nome) & "'"
            rep.DataDefinition.FormulaFields("NomeTurma").Text = "'" & Utils.FazTexto(_t.Designacao) & "'"
            rep.DataDefinition.FormulaFields("AnoLectivo").Text = "'" & UserHelper.AnoLectivoTexto & "'"
            rep.Subreports(0).DataDefinition.FormulaFields("DirectorCurso").Text = "'" & Utils.FazTexto(sDC) & "'"
            rep.Subreports(0).DataDefinition.FormulaFields("DirectorTurma").Text = "'" & Utils.FazTexto(sDT) & "'"
            rep.Subreports(2).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            rep.Subreports(2).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            rep.Subreports(2).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            ' This value is not quoted, so Crystal evaluates it as an expression; appending ""
            ' turns the value into a string.
            rep.Subreports(2).DataDefinition.FormulaFields("MostraLicenciamento").Text = UserHelper.MostraLicencaNosRelatorios & ""

            SendFile(rep.ExportToStream(ExportFormatType.PortableDocFormat), "Horario_Turma.pdf", GalmelioMais.Core.Shared.DownloadContentType.Pdf)
        End Using
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub


End Class
