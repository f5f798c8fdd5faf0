' Table D_EncarregadoEducacao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Maps to the table D_EncarregadoEducacao. It holds personal and contact fields plus nine
    ''' integer Fk_ keys, and four value-typed columns have HasValue companions, so their absence
    ''' can be stored apart from their value.
    ''' </summary>
    Public Class EncarregadoEducacao
        Inherits ActiveRecord(Of EncarregadoEducacao)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EncarregadoEducacao), "D_EncarregadoEducacao", "SubSonicProviderTelsaTra", "Pk_EncarregadoEducacao")

        ''' <summary>
        ''' Shared TableColumns exist only for the key, Email and Nome. Each literal repeats its
        ''' Columns constant and must match it.
        ''' </summary>
        Public Shared ReadOnly Property Pk_EncarregadoEducacaoColumn As TableSchema.TableColumn = Col("Pk_EncarregadoEducacao")
        Public Shared ReadOnly Property EmailColumn As TableSchema.TableColumn = Col("Email")
        Public Shared ReadOnly Property NomeColumn As TableSchema.TableColumn = Col("Nome")

        Public Class Columns
            Public Const Pk_EncarregadoEducacao As String = "Pk_EncarregadoEducacao"
            Public Const DataNascimento As String = "DataNascimento"
            Public Const DocIdent As String = "DocIdent"
            Public Const Email As String = "Email"
            Public Const EmailInstitucional As String = "EmailInstitucional"
            Public Const Fax As String = "Fax"
            Public Const Fk_CodigoPostal As String = "Fk_CodigoPostal"
            Public Const Fk_Concelho As String = "Fk_Concelho"
            Public Const Fk_Distrito As String = "Fk_Distrito"
            Public Const Fk_FormacaoProfissional As String = "Fk_FormacaoProfissional"
            Public Const Fk_Freguesia As String = "Fk_Freguesia"
            Public Const Fk_Nacionalidade As String = "Fk_Nacionalidade"
            Public Const Fk_Naturalidade As String = "Fk_Naturalidade"
            Public Const Fk_Profissao As String = "Fk_Profissao"
            Public Const Fk_SituacaoEmprego As String = "Fk_SituacaoEmprego"
            Public Const IdTipoDoc As String = "IdTipoDoc"
            Public Const Nif As String = "Nif"
            Public Const Nome As String = "Nome"
            Public Const Residencia As String = "Residencia"
            Public Const Sexo As String = "Sexo"
            Public Const Telefone As String = "Telefone"
            Public Const Telemovel As String = "Telemovel"
            Public Const Tipo As String = "Tipo"
        End Class

        Public Property Pk_EncarregadoEducacao As Integer
        ''' <summary>
        ''' DataNascimento is a Date, so without DataNascimentoHasValue a missing birth date would
        ''' look the same as the Date default.
        ''' </summary>
        Public Property DataNascimento As Date
        Public Property DocIdent As String
        Public Property Email As String
        Public Property EmailInstitucional As String
        Public Property Fax As String
        ''' <summary>
        ''' Fk_CodigoPostal, Fk_Concelho, Fk_Distrito, Fk_FormacaoProfissional, Fk_Freguesia and
        ''' Fk_SituacaoEmprego have no companion. For them, 0 stands both for a key of zero and for
        ''' no value.
        ''' </summary>
        Public Property Fk_CodigoPostal As Integer
        Public Property Fk_Concelho As Integer
        Public Property Fk_Distrito As Integer
        Public Property Fk_FormacaoProfissional As Integer
        Public Property Fk_Freguesia As Integer
        Public Property Fk_Nacionalidade As Integer
        Public Property Fk_Naturalidade As Integer
        Public Property Fk_Profissao As Integer
        Public Property Fk_SituacaoEmprego As Integer
        ''' <summary>
        ''' IdTipoDoc and Tipo are Integer codes whose allowed values are not defined in this class.
        ''' </summary>
        Public Property IdTipoDoc As Integer
        ''' <summary>
        ''' Nif, Telefone, Telemovel and Fax are Strings, so leading zeros and formatting are kept;
        ''' nothing here checks their content.
        ''' </summary>
        Public Property Nif As String
        Public Property Nome As String
        Public Property Residencia As String
        Public Property Sexo As String
        Public Property Telefone As String
        Public Property Telemovel As String
        Public Property Tipo As Integer

        ''' <summary>
        ''' DataNascimento's presence is tracked through HasValue and SetHasValue, keyed by a
        ''' literal that must match Columns.DataNascimento. The value set is the presence flag, not
        ''' a date.
        ''' </summary>
        Public Property DataNascimentoHasValue As Boolean
            Get
                Return HasValue("DataNascimento")
            End Get
            Set(value As Boolean)
                SetHasValue("DataNascimento", value)
            End Set
        End Property

        ''' <summary>
        ''' With Fk_Naturalidade and Fk_Profissao below, these are the only foreign keys whose
        ''' absence can be recorded separately from 0.
        ''' </summary>
        Public Property Fk_NacionalidadeHasValue As Boolean
            Get
                Return HasValue("Fk_Nacionalidade")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_Nacionalidade", value)
            End Set
        End Property

        Public Property Fk_NaturalidadeHasValue As Boolean
            Get
                Return HasValue("Fk_Naturalidade")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_Naturalidade", value)
            End Set
        End Property

        Public Property Fk_ProfissaoHasValue As Boolean
            Get
                Return HasValue("Fk_Profissao")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_Profissao", value)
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

    ''' <summary>
    ''' Adds no members; all behaviour comes from ActiveList, typed to EncarregadoEducacao rows.
    ''' </summary>
    Public Class EncarregadoEducacaoCollection
        Inherits ActiveList(Of EncarregadoEducacao, EncarregadoEducacaoCollection)
    End Class

End Namespace
