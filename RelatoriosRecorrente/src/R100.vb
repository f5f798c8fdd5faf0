Imports Telerik.Reporting

''' <summary>
''' Assessment sheet (pauta) of one subject: the exam or module header, one row per student with the
''' marks of up to two tests, the final grade in figures and words and the result. Filled by TelsaTra's
''' R39 (make-up exams) and R40 (module assessment) through SetToReport.
''' </summary>
Partial Public Class R100
    Inherits Telerik.Reporting.Report

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The report binds to this single record; its TabelaNotas feeds the table of students.
    ''' </summary>
    Public Sub SetToReport(item As Formula)
        Me.DataSource = item
    End Sub

    Public Class Formula
        Public Property NomeEscola As String
        Public Property LogoEscola As System.Drawing.Image
        Public Property Disciplina As String
        Public Property Modulos As String
        Public Property TipoProva1 As String
        Public Property DataProva1 As String
        Public Property TipoProva2 As String
        Public Property DataProva2 As String
        Public Property Observacoes As String
        Public Property DataConferido As String
        Public Property DataImpressao As String
        Public Property TipoOrgaoGestao As String
        Public Property NomeOrgaoGestao As String
        Public Property TabelaNotas As List(Of DadosPauta) = New List(Of DadosPauta)

        ''' <summary>
        ''' One student row. The property names are the "= Fields.…" expressions of the table cells.
        ''' </summary>
        Public Class DadosPauta
            Public Property Nr As Integer
            Public Property Nome As String
            Public Property Turma As String
            Public Property TipoRegime As String
            Public Property TipoProva1 As String
            Public Property NotaProva1 As String
            Public Property TipoProva2 As String
            Public Property NotaProva2 As String
            Public Property CFNota As String
            Public Property CFDescricao As String
            Public Property SituacaoFinal As String
        End Class
    End Class
End Class
