' Telerik report driven by one Formula object. The constructor builds the layout, and SetFormula
' must then be called to bind the report to the Formula, bind the tbAluno and tbEE tables to its
' DadosAluno and DadosEE data, and fill the txtRubricaProfessor box. The nested classes group
' string contact and origin fields for an Aluno and an EE.
Partial Public Class R37
    Inherits Telerik.Reporting.Report

    Private WithEvents TextBox188 As Telerik.Reporting.TextBox
    Private WithEvents TextBox191 As Telerik.Reporting.TextBox
    Private WithEvents TextBox192 As Telerik.Reporting.TextBox
    Private WithEvents TextBox167 As Telerik.Reporting.TextBox
    Private WithEvents TextBox170 As Telerik.Reporting.TextBox
    Private WithEvents TextBox171 As Telerik.Reporting.TextBox
    Private WithEvents TextBox197 As Telerik.Reporting.TextBox
    Private WithEvents TextBox198 As Telerik.Reporting.TextBox
    Private WithEvents TextBox199 As Telerik.Reporting.TextBox
    Private WithEvents TextBox202 As Telerik.Reporting.TextBox
    Private WithEvents TextBox203 As Telerik.Reporting.TextBox
    Private WithEvents TextBox204 As Telerik.Reporting.TextBox
    Private WithEvents TextBox206 As Telerik.Reporting.TextBox
    Private WithEvents TextBox208 As Telerik.Reporting.TextBox
    Private WithEvents txtRubricaProfessor As Telerik.Reporting.TextBox

    ''' <summary>
    ''' InitializeComponent must run first because it creates the controls that SetFormula later
    ''' writes to.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub SetFormula(form As Formula)
        Me.DataSource = form

        ' Each table gets its own data source here, separate from the report-level Formula set
        ' just above.
        tbAluno.DataSource = form.DadosAluno
        tbEE.DataSource = form.DadosEE

        ' Nothing, empty or whitespace-only Rubrica falls back to the fixed label, so "  " prints
        ' "Rubrica do Professor,", while "X" prints "X".
        txtRubricaProfessor.Value = If([String].IsNullOrWhiteSpace(form.Rubrica), "Rubrica do Professor,", form.Rubrica)

    End Sub

    Public Class TabelaDadosAluno
        Public Property AlunoEmail As String
        Public Property AlunoLocalidade As String
        Public Property AlunoResidencia As String
        Public Property AlunoTelefone As String
        Public Property AlunoTelemovel As String
        Public Property AlunoNaturalidade As String
        Public Property AlunoNacionalidade As String
    End Class

    ''' <summary>
    ''' Holds the same kind of fields as TabelaDadosAluno, plus EENome and EEParentesco.
    ''' </summary>
    Public Class TabelaDadosEE
        Public Property EEEmail As String
        Public Property EELocalidade As String
        Public Property EENome As String
        Public Property EEParentesco As String
        Public Property EEResidencia As String
        Public Property EETelefone As String
        Public Property EETelemovel As String
        Public Property EENaturalidade As String
        Public Property EENacionalidade As String
    End Class

End Class
