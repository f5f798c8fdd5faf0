' Table RegistoDisciplinar of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' DataOcorrencia and DataPena are both Dates, but only DataPena carries a HasValue flag, so
    ''' only it can be marked as holding no value.
    ''' </summary>
    Public Class RegistoDisciplinar
        Inherits ActiveRecord(Of RegistoDisciplinar)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(RegistoDisciplinar), "RegistoDisciplinar", "SubSonicProviderTelsaTra", "Pk_RegistoDisciplinar")


        Public Class Columns
            Public Const Pk_RegistoDisciplinar As String = "Pk_RegistoDisciplinar"
            Public Const DataOcorrencia As String = "DataOcorrencia"
            Public Const DataPena As String = "DataPena"
            Public Const Fk_Aluno As String = "Fk_Aluno"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const Fk_Matricula As String = "Fk_Matricula"
            Public Const Fk_MotivoDisciplinar As String = "Fk_MotivoDisciplinar"
            Public Const Fk_PenaDisciplinar As String = "Fk_PenaDisciplinar"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const NumProcessoDisciplinar As String = "NumProcessoDisciplinar"
            Public Const Observacoes As String = "Observacoes"
        End Class

        Public Property Pk_RegistoDisciplinar As Integer
        Public Property DataOcorrencia As Date
        Public Property DataPena As Date
        ''' <summary>
        ''' Fk_Aluno, Fk_Matricula, Fk_Turma and Fk_Escola are separate Integers, none derived from
        ''' another, and each is 0 until set.
        ''' </summary>
        Public Property Fk_Aluno As Integer
        Public Property Fk_Escola As Integer
        Public Property Fk_Matricula As Integer
        Public Property Fk_MotivoDisciplinar As Integer
        Public Property Fk_PenaDisciplinar As Integer
        Public Property Fk_Turma As Integer
        ''' <summary>
        ''' NumProcessoDisciplinar is text, so process numbers keep any leading zeros or letters and
        ''' compare as strings.
        ''' </summary>
        Public Property NumProcessoDisciplinar As String
        Public Property Observacoes As String

        ''' <summary>
        ''' Forwards to HasValue and SetHasValue under the literal "DataPena", equal to
        ''' Columns.DataPena. The getter and setter never touch the DataPena property, so clearing
        ''' the flag leaves the Date as it was.
        ''' </summary>
        Public Property DataPenaHasValue As Boolean
            Get
                Return HasValue("DataPena")
            End Get
            Set(value As Boolean)
                SetHasValue("DataPena", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class RegistoDisciplinarCollection
        Inherits ActiveList(Of RegistoDisciplinar, RegistoDisciplinarCollection)
    End Class

End Namespace
