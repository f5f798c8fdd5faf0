' Holds the data behind the R101 report: a flat record of student, course and identity fields, and
' a subclass that adds a page number and a list of per-record entries. Every field is a string
' except the photo and the page number, so values must arrive already formatted. Each record
' starts with its own empty row list, and Formula exposes the rows of all its records as one
' flattened list.
Imports System.Drawing

Partial Public Class R101
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' Plain holder: each property keeps whatever is assigned, with no parsing or checking, so
    ''' dates and grades must be formatted before assignment.
    ''' </summary>
    Public Class Construtor

        ''' <summary>
        ''' The only non-text field of this class, typed with System.Drawing.Image from the import
        ''' above.
        ''' </summary>
        Public Property FotoAluno As Image

        Public Property NomeCurso As String
        Public Property AnoInicioFim As String

        ''' <summary>
        ''' Fixed at six numbered slots rather than a collection, so a seventh value would need a
        ''' new property.
        ''' </summary>
        Public Property NF_Disc1 As String
        Public Property NF_Disc2 As String
        Public Property NF_Disc3 As String
        Public Property NF_Disc4 As String
        Public Property NF_Disc5 As String
        Public Property NF_Disc6 As String

        Public Property NomeAluno As String
        Public Property DataNascimento As String
        Public Property FreguesiaNaturalidade As String
        Public Property DistritoNaturalidade As String
        Public Property TipoIdentificacao As String
        Public Property NumeroIdentificacao As String
        Public Property ConcelhoNaturalidade As String
        Public Property NomePai As String
        Public Property NomeMae As String
        Public Property ResidenciaAluno As String
        Public Property ConcelhoResidencia As String
        Public Property NumProcesso As String
        Public Property TelefoneAluno As String
        Public Property Telemovel As String
        Public Property Profissao As String
        Public Property CPeLocalidade As String
        Public Property LocalTrabalho As String
        Public Property TelefTrabalho As String

        Public Property ClassificacaoFinalCurso As String
        Public Property DataConclusao As String
        Public Property DataDiploma As String
        Public Property CargoENomeChefeServicos As String
        Public Property DataMatricula As String
        Public Property Observacoes As String
        Public Property DataTransferencia As String
        Public Property EscolaTransferencia As String
        Public Property DataProcesso As String
    End Class

    Partial Public Class Formula
        Inherits Construtor

        Partial Public Class RegistoIndividualPercursoEscolar

            ''' <summary>
            ''' Creating the list here means every record built through this constructor starts with
            ''' an empty list rather than Nothing, which the flattening in Formula.Linhas relies on.
            ''' </summary>
            Public Sub New()
                Linhas = New List(Of LinhasRegistoIndividualPercursoEscolar)
            End Sub

            Public Property NumModulos1 As String
            Public Property NumModulos2 As String
            Public Property NumModulos3 As String
            Public Property NumModulos4 As String
            Public Property NumModulos5 As String
            Public Property NumModulos6 As String

            Public Property CIF1 As String
            Public Property CIF2 As String
            Public Property CIF3 As String
            Public Property CIF4 As String
            Public Property CIF5 As String
            Public Property CIF6 As String

            Public Property CE1 As String
            Public Property CE2 As String
            Public Property CE3 As String
            Public Property CE4 As String
            Public Property CE5 As String
            Public Property CE6 As String

            ''' <summary>
            ''' This group has five numbered slots, one fewer than the groups above.
            ''' </summary>
            Public Property CFD1 As String
            Public Property CFD2 As String
            Public Property CFD3 As String
            Public Property CFD4 As String
            Public Property CFD5 As String

        End Class


        Public Property NumPag As Integer

        ''' <summary>
        ''' Created together with the object, so it starts empty rather than Nothing.
        ''' </summary>
        Public Property RegistosIndividuaisPercursoEscolar As New List(Of RegistoIndividualPercursoEscolar)

        Public ReadOnly Property Linhas As List(Of RegistoIndividualPercursoEscolar.LinhasRegistoIndividualPercursoEscolar)
            Get
                ' Builds a new list on every read, joining each record's rows in record order. For
                ' example, records holding 3 and 2 rows give 5 rows, with the first three from the
                ' first record. Adding to the returned list leaves every record's own rows
                ' unchanged.
                Return RegistosIndividuaisPercursoEscolar.SelectMany(Function(x) x.Linhas).ToList()
            End Get
        End Property


    End Class


End Class
