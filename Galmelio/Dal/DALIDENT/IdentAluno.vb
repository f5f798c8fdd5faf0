' Table I_IdentAluno of the Ident database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIDENT

    Public Class IdentAluno
        Inherits ActiveRecord(Of IdentAluno)

        ''' <summary>
        ''' Table.Of receives the class type and the key column Pk_IdentAluno; that key is also the
        ''' Pk_IdentAluno property, its Columns constant and the text given to Col below, so all
        ''' four change together.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(IdentAluno), "I_IdentAluno", "SubSonicProviderIdentificacao", "Pk_IdentAluno")

        ''' <summary>
        ''' These shared properties are set in the shared constructor in declaration order, after
        ''' TableInfo, so TableInfo is already assigned when Col runs for each of them.
        ''' </summary>
        Public Shared ReadOnly Property Pk_IdentAlunoColumn As TableSchema.TableColumn = Col("Pk_IdentAluno")
        ''' <summary>
        ''' Only the key, Nome and NumeroProcesso get such column objects; every other column is
        ''' named through the Columns constants.
        ''' </summary>
        Public Shared ReadOnly Property NomeColumn As TableSchema.TableColumn = Col("Nome")
        Public Shared ReadOnly Property NumeroProcessoColumn As TableSchema.TableColumn = Col("NumeroProcesso")

        ''' <summary>
        ''' Each constant's text equals both its own name and a property name below, for example
        ''' Columns.NFiscalMAE is "NFiscalMAE", with its capitals kept.
        ''' </summary>
        Public Class Columns
            Public Const Pk_IdentAluno As String = "Pk_IdentAluno"
            ''' <summary>
            ''' After the key, the constants run in ordinal, case-sensitive order (Data_Bi after
            ''' DataProximaVacina, TELEFONE1 before Telemovel), and the properties follow the same
            ''' order.
            ''' </summary>
            Public Const Bi As String = "Bi"
            Public Const BoletimVacinasActualizado As String = "BoletimVacinasActualizado"
            Public Const Cedula As String = "Cedula"
            Public Const Codigo_Nivel_Mae As String = "Codigo_Nivel_Mae"
            Public Const Codigo_Nivel_Pai As String = "Codigo_Nivel_Pai"
            Public Const Codigo_Socio_Mae As String = "Codigo_Socio_Mae"
            Public Const Codigo_Socio_Pai As String = "Codigo_Socio_Pai"
            Public Const Codigo_Transporte As String = "Codigo_Transporte"
            Public Const DataNascimento_Mae As String = "DataNascimento_Mae"
            Public Const DataNascimento_Pai As String = "DataNascimento_Pai"
            Public Const DataProximaVacina As String = "DataProximaVacina"
            Public Const Data_Bi As String = "Data_Bi"
            Public Const DocIdent_Mae As String = "DocIdent_Mae"
            Public Const DocIdent_Pai As String = "DocIdent_Pai"
            Public Const Email As String = "Email"
            Public Const EmailInstitucional As String = "EmailInstitucional"
            Public Const EmailInstitucionalMae As String = "EmailInstitucionalMae"
            Public Const EmailInstitucionalPai As String = "EmailInstitucionalPai"
            Public Const Email_Mae As String = "Email_Mae"
            Public Const Email_Pai As String = "Email_Pai"
            Public Const Falecido_Mae As String = "Falecido_Mae"
            Public Const Falecido_Pai As String = "Falecido_Pai"
            Public Const Fax As String = "Fax"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const IdTipoDocMae As String = "IdTipoDocMae"
            Public Const IdTipoDocPai As String = "IdTipoDocPai"
            Public Const Id_Arquivo As String = "Id_Arquivo"
            Public Const Id_Codigo_Postal As String = "Id_Codigo_Postal"
            Public Const Id_Freguesia_Residencia As String = "Id_Freguesia_Residencia"
            Public Const Id_Nacionalidade As String = "Id_Nacionalidade"
            Public Const Id_Nacionalidade_Mae As String = "Id_Nacionalidade_Mae"
            Public Const Id_Nacionalidade_Pai As String = "Id_Nacionalidade_Pai"
            Public Const Id_Naturalidade As String = "Id_Naturalidade"
            Public Const Id_NaturalidadePais As String = "Id_NaturalidadePais"
            Public Const Id_Naturalidade_Mae As String = "Id_Naturalidade_Mae"
            Public Const Id_Naturalidade_Pai As String = "Id_Naturalidade_Pai"
            Public Const Id_Servico_Social As String = "Id_Servico_Social"
            Public Const Id_SituacaoEmp_Mae As String = "Id_SituacaoEmp_Mae"
            Public Const Id_SituacaoEmp_Pai As String = "Id_SituacaoEmp_Pai"
            Public Const Id_TipoDocIdent As String = "Id_TipoDocIdent"
            Public Const Mae As String = "Mae"
            Public Const NArquivoMorto As String = "NArquivoMorto"
            Public Const NElementosAgregado As String = "NElementosAgregado"
            Public Const NFiscal As String = "NFiscal"
            Public Const NFiscalMAE As String = "NFiscalMAE"
            Public Const NFiscalPAI As String = "NFiscalPAI"
            Public Const N_Benef As String = "N_Benef"
            Public Const Nascimento As String = "Nascimento"
            Public Const Nib As String = "Nib"
            Public Const Nome As String = "Nome"
            Public Const NumSigo As String = "NumSigo"
            Public Const NumeroProcesso As String = "NumeroProcesso"
            Public Const Observ As String = "Observ"
            Public Const OutroDocIdent As String = "OutroDocIdent"
            Public Const Pai As String = "Pai"
            Public Const Passaporte As String = "Passaporte"
            Public Const Residencia As String = "Residencia"
            Public Const Sexo As String = "Sexo"
            Public Const SexoMae As String = "SexoMae"
            Public Const SexoPai As String = "SexoPai"
            Public Const SubsidioEntidade As String = "SubsidioEntidade"
            Public Const SubsidioNumero As String = "SubsidioNumero"
            Public Const TELEFONE1 As String = "TELEFONE1"
            Public Const TELEFONE2 As String = "TELEFONE2"
            Public Const TELEFONE3 As String = "TELEFONE3"
            Public Const Telemovel As String = "Telemovel"
            Public Const Telemovel_Mae As String = "Telemovel_Mae"
            Public Const Telemovel_Pai As String = "Telemovel_Pai"
            Public Const Tempo_Percurso As String = "Tempo_Percurso"
            Public Const ValidadeDocIdent As String = "ValidadeDocIdent"
        End Class

        ''' <summary>
        ''' Every property below maps to the column of the same name; the class declares no other
        ''' fields of its own.
        ''' </summary>
        Public Property Pk_IdentAluno As Integer
        Public Property Bi As String
        Public Property BoletimVacinasActualizado As String
        Public Property Cedula As String
        Public Property Codigo_Nivel_Mae As String
        Public Property Codigo_Nivel_Pai As String
        Public Property Codigo_Socio_Mae As String
        Public Property Codigo_Socio_Pai As String
        Public Property Codigo_Transporte As String
        ''' <summary>
        ''' The Date properties start at Date.MinValue, never Nothing, because Date is a value type;
        ''' DataNascimento_Mae and DataNascimento_Pai have no HasValue pair below, unlike the other
        ''' four Dates.
        ''' </summary>
        Public Property DataNascimento_Mae As Date
        Public Property DataNascimento_Pai As Date
        Public Property DataProximaVacina As Date
        Public Property Data_Bi As Date
        Public Property DocIdent_Mae As String
        Public Property DocIdent_Pai As String
        Public Property Email As String
        Public Property EmailInstitucional As String
        Public Property EmailInstitucionalMae As String
        Public Property EmailInstitucionalPai As String
        Public Property Email_Mae As String
        Public Property Email_Pai As String
        ''' <summary>
        ''' Boolean columns read False until set, so nothing in this class tells False apart from a
        ''' value that was never assigned.
        ''' </summary>
        Public Property Falecido_Mae As Boolean
        Public Property Falecido_Pai As Boolean
        Public Property Fax As String
        ''' <summary>
        ''' Integer ids start at 0; every Id_ column has a HasValue pair below, while Fk_Escola,
        ''' IdTipoDocMae, IdTipoDocPai, NumSigo and NumeroProcesso do not.
        ''' </summary>
        Public Property Fk_Escola As Integer
        Public Property IdTipoDocMae As Integer
        Public Property IdTipoDocPai As Integer
        Public Property Id_Arquivo As Integer
        Public Property Id_Codigo_Postal As Integer
        Public Property Id_Freguesia_Residencia As Integer
        Public Property Id_Nacionalidade As Integer
        Public Property Id_Nacionalidade_Mae As Integer
        Public Property Id_Nacionalidade_Pai As Integer
        Public Property Id_Naturalidade As Integer
        Public Property Id_NaturalidadePais As Integer
        Public Property Id_Naturalidade_Mae As Integer
        Public Property Id_Naturalidade_Pai As Integer
        Public Property Id_Servico_Social As Integer
        Public Property Id_SituacaoEmp_Mae As Integer
        Public Property Id_SituacaoEmp_Pai As Integer
        Public Property Id_TipoDocIdent As Integer
        Public Property Mae As String
        Public Property NArquivoMorto As String
        Public Property NElementosAgregado As String
        ''' <summary>
        ''' NFiscal, NFiscalMAE and NFiscalPAI are Strings, which is what lets Save turn blank text
        ''' into Nothing.
        ''' </summary>
        Public Property NFiscal As String
        Public Property NFiscalMAE As String
        Public Property NFiscalPAI As String
        Public Property N_Benef As String
        Public Property Nascimento As Date
        Public Property Nib As String
        ''' <summary>
        ''' Nome is also reachable as a column object through NomeColumn above, as NumeroProcesso is
        ''' through NumeroProcessoColumn.
        ''' </summary>
        Public Property Nome As String
        Public Property NumSigo As Integer
        Public Property NumeroProcesso As Integer
        Public Property Observ As String
        Public Property OutroDocIdent As String
        Public Property Pai As String
        Public Property Passaporte As String
        Public Property Residencia As String
        Public Property Sexo As String
        Public Property SexoMae As String
        Public Property SexoPai As String
        Public Property SubsidioEntidade As String
        Public Property SubsidioNumero As String
        Public Property TELEFONE1 As String
        Public Property TELEFONE2 As String
        Public Property TELEFONE3 As String
        Public Property Telemovel As String
        Public Property Telemovel_Mae As String
        Public Property Telemovel_Pai As String
        ''' <summary>
        ''' Tempo_Percurso is text as well, and Save gives it the same blank-to-Nothing rule as the
        ''' three NIF fields.
        ''' </summary>
        Public Property Tempo_Percurso As String
        Public Property ValidadeDocIdent As Date

        ''' <summary>
        ''' Each xxxHasValue pair only forwards to the base class's HasValue and SetHasValue with
        ''' the column name as a literal, which must stay equal to the Columns constant of the same
        ''' name, here "BoletimVacinasActualizado", a String column.
        ''' </summary>
        Public Property BoletimVacinasActualizadoHasValue As Boolean
            Get
                Return HasValue("BoletimVacinasActualizado")
            End Get
            Set(value As Boolean)
                SetHasValue("BoletimVacinasActualizado", value)
            End Set
        End Property

        ''' <summary>
        ''' The four Codigo_ columns are Strings yet still get a flag, kept under the names
        ''' Codigo_Nivel_Mae, Codigo_Nivel_Pai, Codigo_Socio_Mae and Codigo_Socio_Pai.
        ''' </summary>
        Public Property Codigo_Nivel_MaeHasValue As Boolean
            Get
                Return HasValue("Codigo_Nivel_Mae")
            End Get
            Set(value As Boolean)
                SetHasValue("Codigo_Nivel_Mae", value)
            End Set
        End Property

        Public Property Codigo_Nivel_PaiHasValue As Boolean
            Get
                Return HasValue("Codigo_Nivel_Pai")
            End Get
            Set(value As Boolean)
                SetHasValue("Codigo_Nivel_Pai", value)
            End Set
        End Property

        Public Property Codigo_Socio_MaeHasValue As Boolean
            Get
                Return HasValue("Codigo_Socio_Mae")
            End Get
            Set(value As Boolean)
                SetHasValue("Codigo_Socio_Mae", value)
            End Set
        End Property

        Public Property Codigo_Socio_PaiHasValue As Boolean
            Get
                Return HasValue("Codigo_Socio_Pai")
            End Get
            Set(value As Boolean)
                SetHasValue("Codigo_Socio_Pai", value)
            End Set
        End Property

        ''' <summary>
        ''' DataProximaVacina is a Date, so it reads Date.MinValue rather than Nothing; its flag
        ''' sits beside it under "DataProximaVacina".
        ''' </summary>
        Public Property DataProximaVacinaHasValue As Boolean
            Get
                Return HasValue("DataProximaVacina")
            End Get
            Set(value As Boolean)
                SetHasValue("DataProximaVacina", value)
            End Set
        End Property

        ''' <summary>
        ''' Data_Bi follows the same pattern, with its flag under "Data_Bi".
        ''' </summary>
        Public Property Data_BiHasValue As Boolean
            Get
                Return HasValue("Data_Bi")
            End Get
            Set(value As Boolean)
                SetHasValue("Data_Bi", value)
            End Set
        End Property

        ''' <summary>
        ''' From here to Id_TipoDocIdent, each pair belongs to an Integer Id_ column whose property
        ''' reads 0 when unassigned; the flag's name is the column name, for example "Id_Arquivo".
        ''' </summary>
        Public Property Id_ArquivoHasValue As Boolean
            Get
                Return HasValue("Id_Arquivo")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Arquivo", value)
            End Set
        End Property

        Public Property Id_Codigo_PostalHasValue As Boolean
            Get
                Return HasValue("Id_Codigo_Postal")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Codigo_Postal", value)
            End Set
        End Property

        Public Property Id_Freguesia_ResidenciaHasValue As Boolean
            Get
                Return HasValue("Id_Freguesia_Residencia")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Freguesia_Residencia", value)
            End Set
        End Property

        Public Property Id_NacionalidadeHasValue As Boolean
            Get
                Return HasValue("Id_Nacionalidade")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Nacionalidade", value)
            End Set
        End Property

        Public Property Id_Nacionalidade_MaeHasValue As Boolean
            Get
                Return HasValue("Id_Nacionalidade_Mae")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Nacionalidade_Mae", value)
            End Set
        End Property

        Public Property Id_Nacionalidade_PaiHasValue As Boolean
            Get
                Return HasValue("Id_Nacionalidade_Pai")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Nacionalidade_Pai", value)
            End Set
        End Property

        ''' <summary>
        ''' Id_Naturalidade and Id_NaturalidadePais are separate columns with separate flags; the
        ''' literal "Id_NaturalidadePais" has no underscore before Pais, matching its constant.
        ''' </summary>
        Public Property Id_NaturalidadeHasValue As Boolean
            Get
                Return HasValue("Id_Naturalidade")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Naturalidade", value)
            End Set
        End Property

        Public Property Id_NaturalidadePaisHasValue As Boolean
            Get
                Return HasValue("Id_NaturalidadePais")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_NaturalidadePais", value)
            End Set
        End Property

        Public Property Id_Naturalidade_MaeHasValue As Boolean
            Get
                Return HasValue("Id_Naturalidade_Mae")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Naturalidade_Mae", value)
            End Set
        End Property

        Public Property Id_Naturalidade_PaiHasValue As Boolean
            Get
                Return HasValue("Id_Naturalidade_Pai")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Naturalidade_Pai", value)
            End Set
        End Property

        Public Property Id_Servico_SocialHasValue As Boolean
            Get
                Return HasValue("Id_Servico_Social")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_Servico_Social", value)
            End Set
        End Property

        Public Property Id_SituacaoEmp_MaeHasValue As Boolean
            Get
                Return HasValue("Id_SituacaoEmp_Mae")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_SituacaoEmp_Mae", value)
            End Set
        End Property

        Public Property Id_SituacaoEmp_PaiHasValue As Boolean
            Get
                Return HasValue("Id_SituacaoEmp_Pai")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_SituacaoEmp_Pai", value)
            End Set
        End Property

        Public Property Id_TipoDocIdentHasValue As Boolean
            Get
                Return HasValue("Id_TipoDocIdent")
            End Get
            Set(value As Boolean)
                SetHasValue("Id_TipoDocIdent", value)
            End Set
        End Property

        ''' <summary>
        ''' NFiscal is the only NIF column with a flag; NFiscalMAE and NFiscalPAI have none,
        ''' although Save clears blank text in all three.
        ''' </summary>
        Public Property NFiscalHasValue As Boolean
            Get
                Return HasValue("NFiscal")
            End Get
            Set(value As Boolean)
                SetHasValue("NFiscal", value)
            End Set
        End Property

        ''' <summary>
        ''' Nascimento and, further down, ValidadeDocIdent are Dates whose flags are kept under
        ''' their own column names.
        ''' </summary>
        Public Property NascimentoHasValue As Boolean
            Get
                Return HasValue("Nascimento")
            End Get
            Set(value As Boolean)
                SetHasValue("Nascimento", value)
            End Set
        End Property

        Public Property ValidadeDocIdentHasValue As Boolean
            Get
                Return HasValue("ValidadeDocIdent")
            End Get
            Set(value As Boolean)
                SetHasValue("ValidadeDocIdent", value)
            End Set
        End Property

        ''' <summary>
        ''' A read-only alias without the underscore that returns Pk_IdentAluno unchanged; it has no
        ''' setter, so the key is written only through Pk_IdentAluno.
        ''' </summary>
        Public ReadOnly Property PkIdentAluno As Integer
            Get
                Return Pk_IdentAluno
            End Get
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID is handed unchanged to the base constructor as an Object; this class checks
        ''' nothing about it.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' The column name and value go to the base constructor as given; the Columns constants
        ''' supply names spelled exactly.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub

        ''' <summary>A NIF box left empty (the student's, father's or mother's) is no NIF, and an empty travel time no time: stored
        ''' as NULL, like one never typed.</summary>
        Public Overrides Sub Save(Optional userName As String = Nothing)
            ' VB's Trim returns "" for Nothing as well as for blank text, so "", "   " and Nothing
            ' all end as Nothing; "123 " is not blank and is kept as typed, without trimming.
            If Trim(NFiscal) = "" Then NFiscal = Nothing
            If Trim(NFiscalPAI) = "" Then NFiscalPAI = Nothing
            If Trim(NFiscalMAE) = "" Then NFiscalMAE = Nothing
            If Trim(Tempo_Percurso) = "" Then Tempo_Percurso = Nothing
            ' The base Save runs last, so it sees the cleared values; userName passes through
            ' unchanged and is Nothing when omitted.
            MyBase.Save(userName)
        End Sub
    End Class

    ''' <summary>
    ''' A typed list of IdentAluno records that adds no members of its own.
    ''' </summary>
    Public Class IdentAlunoCollection
        Inherits ActiveList(Of IdentAluno, IdentAlunoCollection)
    End Class

End Namespace
