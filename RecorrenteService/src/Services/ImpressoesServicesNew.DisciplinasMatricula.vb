' Builds a two-column table listing the subjects of a single enrolment alongside a class label,
' for a report map. One query joins the enrolment through its lines, shift offers, curricular
' offers, class, curricular matrix and subject. Only lines whose situation is 6 or 7 are kept.
' Each result row then becomes one table row, with the class year code turned into a prefix.
Imports System.Web
Imports System.Web.Security
Imports GalmelioDLL.li_DAL
Imports GalmelioDLL.Reporting
Imports GalmelioDLL.Reporting.InovarWAReportViewer
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.SqlClient
Imports GalmelioDal.DALIDENT

Imports GalmelioMais.Core
Imports InovarWebServiceBase

Imports RecorrenteService.DALDTOs
Imports TelsaTraDAL.DAL
Imports TelsaTraDAL.DAL.DB

Namespace Services
Partial Public Class ImpressoesServicesNew


#Region "Mapas"

    Public Function ImprimirMapa008(ByVal idMatricula As Integer) As DataTable


        ' Column order matters, because rows are added positionally as subject name, then class
        ' label.
        Dim dtResult As New DataTable
        dtResult.Columns.Add("Disciplinas", GetType(String)) '0
        dtResult.Columns.Add("Turma", GetType(String)) '1
        dtResult.AcceptChanges()


        Dim sqlR As SubSonic.SqlQuery

        ' The year code is selected so it can become a label prefix, while the class designation
        ' and subject name pass through as they are.
        sqlR = DB.Select(Turma.Fk_AnoColumn.QualifiedName, _
                      Turma.DesignacaoColumn.QualifiedName, _
                      Disciplina.NomeExtensoColumn.QualifiedName) _
            .From(Matricula.Schema) _
             .InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn) _
             .InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn) _
             .InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn) _
             .InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn) _
             .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
             .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
            .Where(Matricula.Columns.Pk_Matricula).IsEqualTo(idMatricula) _
            .And(LinhaMatricula.Columns.Fk_SituacaoMatricula).In(6, 7)


        Dim ds As DataSet = sqlR.ExecuteDataSet()


        ' Each joined row adds one table row, with no grouping or de-duplication, so an empty
        ' result gives an empty table.
        For Each dr As DataRow In ds.Tables(0).Rows


            Dim Fk_Ano As Integer = dr(Turma.Columns.Fk_Ano)
            Dim DesigTurma As String = dr(Turma.Columns.Designacao)
            Dim nomeDisciplina As String = dr(Disciplina.Columns.NomeExtenso)
            Dim AnoString As String = ""
            ' Only codes 14, 15 and 16 get a prefix, and any other code leaves it empty. For
            ' example, code 15 with designation "B" gives "11º B".
            Select Case Fk_Ano
                Case 14
                    AnoString = "10º "
                Case 15
                    AnoString = "11º "
                Case 16
                    AnoString = "12º "

            End Select


#Region "Linha Resumos"


            dtResult.Rows.Add(nomeDisciplina, AnoString & DesigTurma)


#End Region

        Next

        Return dtResult
    End Function

#End Region

End Class
End Namespace
