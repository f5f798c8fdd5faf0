' Table M_Matricula of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Matricula
        Inherits ActiveRecord(Of Matricula)

        ''' <summary>
        ''' The class Matricula maps to the table M_Matricula, whose key is Pk_Matricula.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Matricula), "M_Matricula", "SubSonicProviderTelsaTra", "Pk_Matricula")

        ''' <summary>
        ''' Shared column objects exist for just these eight columns. Every other column is named
        ''' through the Columns constants.
        ''' </summary>
        Public Shared ReadOnly Property Pk_MatriculaColumn As TableSchema.TableColumn = Col("Pk_Matricula")
        Public Shared ReadOnly Property CreatedOnColumn As TableSchema.TableColumn = Col("CreatedOn")
        Public Shared ReadOnly Property EncarregadoEducacaoColumn As TableSchema.TableColumn = Col("EncarregadoEducacao")
        Public Shared ReadOnly Property EscalaoAseColumn As TableSchema.TableColumn = Col("EscalaoAse")
        Public Shared ReadOnly Property Fk_AlunoColumn As TableSchema.TableColumn = Col("Fk_Aluno")
        Public Shared ReadOnly Property Fk_ContratoMEColumn As TableSchema.TableColumn = Col("Fk_ContratoME")
        Public Shared ReadOnly Property NumeroOrdemTurmaColumn As TableSchema.TableColumn = Col("NumeroOrdemTurma")
        Public Shared ReadOnly Property PresencialColumn As TableSchema.TableColumn = Col("Presencial")

        ''' <summary>
        ''' The constants keep the exact column spellings, including underscores and digits as in
        ''' Despacho50_2005. The HasValue literals further down repeat these strings, so a rename
        ''' must change both places.
        ''' </summary>
        Public Class Columns
            Public Const Pk_Matricula As String = "Pk_Matricula"
            Public Const AbandonouApoio As String = "AbandonouApoio"
            Public Const ActividadeOrientacao As String = "ActividadeOrientacao"
            Public Const AlunoComNEE As String = "AlunoComNEE"
            Public Const AutorizaSairAcompanhado As String = "AutorizaSairAcompanhado"
            Public Const AutorizaSairAlmoco As String = "AutorizaSairAlmoco"
            Public Const AutorizaSairFuros As String = "AutorizaSairFuros"
            Public Const AutorizaSairIntervalos As String = "AutorizaSairIntervalos"
            Public Const AutorizaSairLivre As String = "AutorizaSairLivre"
            Public Const AutorizaSairTempo As String = "AutorizaSairTempo"
            Public Const Capitacao_Desenvolvimento As String = "Capitacao_Desenvolvimento"
            Public Const CreatedOn As String = "CreatedOn"
            Public Const DataInicioContrato As String = "DataInicioContrato"
            Public Const DataMatricula As String = "DataMatricula"
            Public Const DataTrabalhadorEstudante As String = "DataTrabalhadorEstudante"
            Public Const Despacho50_2005 As String = "Despacho50_2005"
            Public Const Encaminhamento_Cooperacao As String = "Encaminhamento_Cooperacao"
            Public Const EncarregadoEducacao As String = "EncarregadoEducacao"
            Public Const EscalaoAbonoFamilia As String = "EscalaoAbonoFamilia"
            Public Const EscalaoAse As String = "EscalaoAse"
            Public Const EscalaoEIniciativas As String = "EscalaoEIniciativas"
            Public Const EscolaEnsinoRegular_Patrocinio As String = "EscolaEnsinoRegular_Patrocinio"
            Public Const ExportarAlunoMISI As String = "ExportarAlunoMISI"
            Public Const Fk_Aluno As String = "Fk_Aluno"
            Public Const Fk_ContratoME As String = "Fk_ContratoME"
            Public Const Grau_Patrocinio As String = "Grau_Patrocinio"
            Public Const HorasActividade As String = "HorasActividade"
            Public Const HorasApoio As String = "HorasApoio"
            Public Const IDRegime_Patrocinio As String = "IDRegime_Patrocinio"
            Public Const Inicio_Cooperacao As String = "Inicio_Cooperacao"
            Public Const MatriculaActiva As String = "MatriculaActiva"
            Public Const NumeroOrdemTurma As String = "NumeroOrdemTurma"
            Public Const Observacoes As String = "Observacoes"
            Public Const Presencial As String = "Presencial"
            Public Const ReduzTurma As String = "ReduzTurma"
            Public Const TemComputador As String = "TemComputador"
            Public Const TemInternet As String = "TemInternet"
            Public Const TrabalhadorEstudante As String = "TrabalhadorEstudante"
            Public Const UsaTransporte As String = "UsaTransporte"
            Public Const Validade_Cooperacao As String = "Validade_Cooperacao"
            Public Const Zona As String = "Zona"
        End Class

        ''' <summary>
        ''' Every column is a plain auto-property. Value types read 0, False or Date.MinValue when
        ''' unset, and String columns read Nothing.
        ''' </summary>
        Public Property Pk_Matricula As Integer
        ''' <summary>
        ''' AbandonouApoio and ActividadeOrientacao have no HasValue companion, so False is all this
        ''' class can report for them.
        ''' </summary>
        Public Property AbandonouApoio As Boolean
        Public Property ActividadeOrientacao As Boolean
        Public Property AlunoComNEE As Boolean
        Public Property AutorizaSairAcompanhado As Boolean
        Public Property AutorizaSairAlmoco As Boolean
        Public Property AutorizaSairFuros As Boolean
        Public Property AutorizaSairIntervalos As Boolean
        Public Property AutorizaSairLivre As Boolean
        Public Property AutorizaSairTempo As Boolean
        ''' <summary>
        ''' Capitacao_Desenvolvimento is a Decimal that reads 0 when unset. Its presence comes from
        ''' Capitacao_DesenvolvimentoHasValue.
        ''' </summary>
        Public Property Capitacao_Desenvolvimento As Decimal
        ''' <summary>
        ''' CreatedOn has a shared column object but no flag, so an unset value reads Date.MinValue.
        ''' The other date columns below do have flags.
        ''' </summary>
        Public Property CreatedOn As Date
        Public Property DataInicioContrato As Date
        Public Property DataMatricula As Date
        Public Property DataTrabalhadorEstudante As Date
        Public Property Despacho50_2005 As Boolean
        ''' <summary>
        ''' String columns such as Encaminhamento_Cooperacao can hold Nothing directly and have no
        ''' HasValue companion.
        ''' </summary>
        Public Property Encaminhamento_Cooperacao As String
        ''' <summary>
        ''' EncarregadoEducacao is an Integer with both a column object and a flag, so a stored 0
        ''' and an unset value can be told apart.
        ''' </summary>
        Public Property EncarregadoEducacao As Integer
        Public Property EscalaoAbonoFamilia As Integer
        ''' <summary>
        ''' EscalaoAse and EscalaoEIniciativas are Strings while EscalaoAbonoFamilia is an Integer,
        ''' so they must be compared differently.
        ''' </summary>
        Public Property EscalaoAse As String
        Public Property EscalaoEIniciativas As String
        Public Property EscolaEnsinoRegular_Patrocinio As String
        Public Property ExportarAlunoMISI As Boolean
        Public Property Fk_Aluno As Integer
        ''' <summary>
        ''' Fk_ContratoME reads 0 when unset. Fk_ContratoMEHasValue tells whether any contract key
        ''' was set.
        ''' </summary>
        Public Property Fk_ContratoME As Integer
        Public Property Grau_Patrocinio As String
        Public Property HorasActividade As Integer
        Public Property HorasApoio As Integer
        Public Property IDRegime_Patrocinio As Integer
        Public Property Inicio_Cooperacao As Date
        ''' <summary>
        ''' MatriculaActiva, Presencial, ReduzTurma and ExportarAlunoMISI have no flags, so their
        ''' False always counts as a value.
        ''' </summary>
        Public Property MatriculaActiva As Boolean
        Public Property NumeroOrdemTurma As Integer
        Public Property Observacoes As String
        Public Property Presencial As Boolean
        Public Property ReduzTurma As Boolean
        Public Property TemComputador As Boolean
        Public Property TemInternet As Boolean
        Public Property TrabalhadorEstudante As Boolean
        Public Property UsaTransporte As Boolean
        Public Property Validade_Cooperacao As Date
        Public Property Zona As Integer

        ''' <summary>
        ''' Each HasValue property reads and writes a presence flag kept by column name through
        ''' HasValue and SetHasValue, separate from the column value. For example, AlunoComNEE =
        ''' False with this flag False means not recorded, while False with the flag True is a
        ''' recorded no.
        ''' </summary>
        Public Property AlunoComNEEHasValue As Boolean
            Get
                Return HasValue("AlunoComNEE")
            End Get
            Set(value As Boolean)
                SetHasValue("AlunoComNEE", value)
            End Set
        End Property

        ''' <summary>
        ''' The AutorizaSair flags each follow their own column. Setting one permission or its flag
        ''' leaves the others unchanged in this class.
        ''' </summary>
        Public Property AutorizaSairAcompanhadoHasValue As Boolean
            Get
                Return HasValue("AutorizaSairAcompanhado")
            End Get
            Set(value As Boolean)
                SetHasValue("AutorizaSairAcompanhado", value)
            End Set
        End Property

        Public Property AutorizaSairAlmocoHasValue As Boolean
            Get
                Return HasValue("AutorizaSairAlmoco")
            End Get
            Set(value As Boolean)
                SetHasValue("AutorizaSairAlmoco", value)
            End Set
        End Property

        Public Property AutorizaSairFurosHasValue As Boolean
            Get
                Return HasValue("AutorizaSairFuros")
            End Get
            Set(value As Boolean)
                SetHasValue("AutorizaSairFuros", value)
            End Set
        End Property

        Public Property AutorizaSairIntervalosHasValue As Boolean
            Get
                Return HasValue("AutorizaSairIntervalos")
            End Get
            Set(value As Boolean)
                SetHasValue("AutorizaSairIntervalos", value)
            End Set
        End Property

        Public Property AutorizaSairLivreHasValue As Boolean
            Get
                Return HasValue("AutorizaSairLivre")
            End Get
            Set(value As Boolean)
                SetHasValue("AutorizaSairLivre", value)
            End Set
        End Property

        Public Property AutorizaSairTempoHasValue As Boolean
            Get
                Return HasValue("AutorizaSairTempo")
            End Get
            Set(value As Boolean)
                SetHasValue("AutorizaSairTempo", value)
            End Set
        End Property

        ''' <summary>
        ''' Capitacao_Desenvolvimento = 0 is a real amount only when this flag is True.
        ''' </summary>
        Public Property Capitacao_DesenvolvimentoHasValue As Boolean
            Get
                Return HasValue("Capitacao_Desenvolvimento")
            End Get
            Set(value As Boolean)
                SetHasValue("Capitacao_Desenvolvimento", value)
            End Set
        End Property

        ''' <summary>
        ''' DataInicioContrato reads Date.MinValue when unset, so check this flag before using the
        ''' date in any comparison.
        ''' </summary>
        Public Property DataInicioContratoHasValue As Boolean
            Get
                Return HasValue("DataInicioContrato")
            End Get
            Set(value As Boolean)
                SetHasValue("DataInicioContrato", value)
            End Set
        End Property

        ''' <summary>
        ''' DataMatricula follows the same rule: with this flag False, its Date.MinValue value is
        ''' not a real enrolment date.
        ''' </summary>
        Public Property DataMatriculaHasValue As Boolean
            Get
                Return HasValue("DataMatricula")
            End Get
            Set(value As Boolean)
                SetHasValue("DataMatricula", value)
            End Set
        End Property

        ''' <summary>
        ''' This flag is separate from TrabalhadorEstudanteHasValue. Setting one leaves the other as
        ''' it was.
        ''' </summary>
        Public Property DataTrabalhadorEstudanteHasValue As Boolean
            Get
                Return HasValue("DataTrabalhadorEstudante")
            End Get
            Set(value As Boolean)
                SetHasValue("DataTrabalhadorEstudante", value)
            End Set
        End Property

        ''' <summary>
        ''' Despacho50_2005 is a Boolean, so this flag is what separates an unrecorded value from a
        ''' recorded False.
        ''' </summary>
        Public Property Despacho50_2005HasValue As Boolean
            Get
                Return HasValue("Despacho50_2005")
            End Get
            Set(value As Boolean)
                SetHasValue("Despacho50_2005", value)
            End Set
        End Property

        ''' <summary>
        ''' With this flag False, EncarregadoEducacao reads 0 and holds no set value.
        ''' </summary>
        Public Property EncarregadoEducacaoHasValue As Boolean
            Get
                Return HasValue("EncarregadoEducacao")
            End Get
            Set(value As Boolean)
                SetHasValue("EncarregadoEducacao", value)
            End Set
        End Property

        ''' <summary>
        ''' EscalaoAbonoFamilia = 0 with this flag True is a stored 0; with it False, nothing was
        ''' set.
        ''' </summary>
        Public Property EscalaoAbonoFamiliaHasValue As Boolean
            Get
                Return HasValue("EscalaoAbonoFamilia")
            End Get
            Set(value As Boolean)
                SetHasValue("EscalaoAbonoFamilia", value)
            End Set
        End Property

        ''' <summary>
        ''' Read this flag before treating Fk_ContratoME as a contract key, since 0 may just be the
        ''' unset default.
        ''' </summary>
        Public Property Fk_ContratoMEHasValue As Boolean
            Get
                Return HasValue("Fk_ContratoME")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_ContratoME", value)
            End Set
        End Property

        ''' <summary>
        ''' IDRegime_Patrocinio follows the same rule: its 0 is a set value only when this flag is
        ''' True.
        ''' </summary>
        Public Property IDRegime_PatrocinioHasValue As Boolean
            Get
                Return HasValue("IDRegime_Patrocinio")
            End Get
            Set(value As Boolean)
                SetHasValue("IDRegime_Patrocinio", value)
            End Set
        End Property

        ''' <summary>
        ''' Inicio_Cooperacao and Validade_Cooperacao each have their own flag, so one may be set
        ''' while the other is not.
        ''' </summary>
        Public Property Inicio_CooperacaoHasValue As Boolean
            Get
                Return HasValue("Inicio_Cooperacao")
            End Get
            Set(value As Boolean)
                SetHasValue("Inicio_Cooperacao", value)
            End Set
        End Property

        ''' <summary>
        ''' TemComputador and TemInternet each need their own flag checked to tell a recorded False
        ''' from no answer.
        ''' </summary>
        Public Property TemComputadorHasValue As Boolean
            Get
                Return HasValue("TemComputador")
            End Get
            Set(value As Boolean)
                SetHasValue("TemComputador", value)
            End Set
        End Property

        Public Property TemInternetHasValue As Boolean
            Get
                Return HasValue("TemInternet")
            End Get
            Set(value As Boolean)
                SetHasValue("TemInternet", value)
            End Set
        End Property

        ''' <summary>
        ''' TrabalhadorEstudante = True with this flag False is still marked as unset. The two
        ''' values are not kept in step by this class.
        ''' </summary>
        Public Property TrabalhadorEstudanteHasValue As Boolean
            Get
                Return HasValue("TrabalhadorEstudante")
            End Get
            Set(value As Boolean)
                SetHasValue("TrabalhadorEstudante", value)
            End Set
        End Property

        ''' <summary>
        ''' UsaTransporte follows the same rule: its False counts as a value only when this flag is
        ''' True.
        ''' </summary>
        Public Property UsaTransporteHasValue As Boolean
            Get
                Return HasValue("UsaTransporte")
            End Get
            Set(value As Boolean)
                SetHasValue("UsaTransporte", value)
            End Set
        End Property

        ''' <summary>
        ''' Validade_Cooperacao reads Date.MinValue when unset, so an unset date should not be
        ''' compared with a real date.
        ''' </summary>
        Public Property Validade_CooperacaoHasValue As Boolean
            Get
                Return HasValue("Validade_Cooperacao")
            End Get
            Set(value As Boolean)
                SetHasValue("Validade_Cooperacao", value)
            End Set
        End Property

        ''' <summary>
        ''' Zona reads 0 when unset, so its 0 is a real zone only when this flag is True.
        ''' </summary>
        Public Property ZonaHasValue As Boolean
            Get
                Return HasValue("Zona")
            End Get
            Set(value As Boolean)
                SetHasValue("Zona", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes keyID to the base constructor with no check in this class.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' columnName is passed through unchecked; use a Columns constant such as Columns.Fk_Aluno.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Typed list of Matricula rows; all behaviour is inherited from ActiveList.
    ''' </summary>
    Public Class MatriculaCollection
        Inherits ActiveList(Of Matricula, MatriculaCollection)
    End Class

End Namespace
