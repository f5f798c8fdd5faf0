' Table Configuracao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Holds one row of settings: SMTP connection values, flags for which external programs are in
    ''' use, and rules for summaries, absences and grade sheets, tied to a school by Fk_Escola.
    ''' Unlike Curso, the class name and the table name are the same here.
    ''' </summary>
    Public Class Configuracao
        Inherits ActiveRecord(Of Configuracao)

        ''' <summary>
        ''' The fourth argument names the key column, which matches the Pk_Configuracao property and
        ''' constant. Shared initializers run in declaration order, so this field is set before any
        ''' later shared member of the class is initialised.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Configuracao), "Configuracao", "SubSonicProviderTelsaTra", "Pk_Configuracao")


        ''' <summary>
        ''' Each constant's value is the same text as its own name and as the property below it. Use
        ''' them wherever a column is picked by string, such as the (columnName, columnValue)
        ''' constructor, so a misspelt name is caught by the compiler rather than passed on as a
        ''' literal.
        ''' </summary>
        Public Class Columns
            Public Const Pk_Configuracao As String = "Pk_Configuracao"
            Public Const DocenteLancaNotasExames As String = "DocenteLancaNotasExames"
            Public Const EnderecoHTTP As String = "EnderecoHTTP"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const LancamentoAvaliacoesNegativas As String = "LancamentoAvaliacoesNegativas"
            Public Const LoginSMTP As String = "LoginSMTP"
            Public Const MostraLicencaNosRelatorios As String = "MostraLicencaNosRelatorios"
            Public Const NumeroMaximoDiasParaFazerSumario As String = "NumeroMaximoDiasParaFazerSumario"
            Public Const NumeroNaPautaProcesso As String = "NumeroNaPautaProcesso"
            Public Const OrdemNaturalModulos As String = "OrdemNaturalModulos"
            Public Const OrdemPautasAlfabetica As String = "OrdemPautasAlfabetica"
            Public Const OrdemTurmaPeloNumeroMatricula As String = "OrdemTurmaPeloNumeroMatricula"
            Public Const PasswSMTP As String = "PasswSMTP"
            Public Const PortaSMTP As String = "PortaSMTP"
            Public Const ProfessorPodeApagarFaltas As String = "ProfessorPodeApagarFaltas"
            Public Const ProfessorPodeApagarSumario As String = "ProfessorPodeApagarSumario"
            Public Const SMTPEnableSSL As String = "SMTPEnableSSL"
            Public Const SMTPUseDefaultCredentials As String = "SMTPUseDefaultCredentials"
            Public Const Smtp As String = "Smtp"
            Public Const SumariosObrigatoriosFaltas As String = "SumariosObrigatoriosFaltas"
            Public Const SumariosPeloHorario As String = "SumariosPeloHorario"
            Public Const SumariosPorHoraInicioFim As String = "SumariosPorHoraInicioFim"
            Public Const TotalFaltasPorAnoLectivo As String = "TotalFaltasPorAnoLectivo"
            Public Const UsaProgramaGestRec As String = "UsaProgramaGestRec"
            Public Const UsaProgramaGestRecP As String = "UsaProgramaGestRecP"
            Public Const UsaProgramaSIGE2 As String = "UsaProgramaSIGE2"
            Public Const UsaProgramaSIGE3 As String = "UsaProgramaSIGE3"
            Public Const UsaProgramaWinga As String = "UsaProgramaWinga"
            Public Const UsarGamaIPs As String = "UsarGamaIPs"
            Public Const WebServiceSIGE3 As String = "WebServiceSIGE3"
        End Class

        Public Property Pk_Configuracao As Integer
        ''' <summary>
        ''' DocenteLancaNotasExames has no HasValue companion. Neither do OrdemNaturalModulos,
        ''' OrdemTurmaPeloNumeroMatricula, SumariosObrigatoriosFaltas, UsaProgramaGestRec,
        ''' UsaProgramaGestRecP and UsaProgramaWinga. From this class alone, an unassigned flag and
        ''' False read the same.
        ''' </summary>
        Public Property DocenteLancaNotasExames As Boolean
        Public Property EnderecoHTTP As String
        Public Property Fk_Escola As Integer
        Public Property LancamentoAvaliacoesNegativas As Boolean
        Public Property LoginSMTP As String
        Public Property MostraLicencaNosRelatorios As Boolean
        ''' <summary>
        ''' No range is enforced; zero or a negative number of days is accepted as is.
        ''' </summary>
        Public Property NumeroMaximoDiasParaFazerSumario As Integer
        Public Property NumeroNaPautaProcesso As Integer
        Public Property OrdemNaturalModulos As Boolean
        Public Property OrdemPautasAlfabetica As Boolean
        Public Property OrdemTurmaPeloNumeroMatricula As Boolean
        Public Property PasswSMTP As String
        ''' <summary>
        ''' PortaSMTP is a String, not an Integer. A caller that needs a port number must convert it
        ''' and handle empty or non-numeric text itself.
        ''' </summary>
        Public Property PortaSMTP As String
        Public Property ProfessorPodeApagarFaltas As Boolean
        Public Property ProfessorPodeApagarSumario As Boolean
        Public Property SMTPEnableSSL As Boolean
        Public Property SMTPUseDefaultCredentials As Boolean
        Public Property Smtp As String
        Public Property SumariosObrigatoriosFaltas As Boolean
        Public Property SumariosPeloHorario As Boolean
        Public Property SumariosPorHoraInicioFim As Boolean
        ''' <summary>
        ''' TotalFaltasPorAnoLectivo and NumeroNaPautaProcesso have no companion, so a zero cannot
        ''' be told apart from no value.
        ''' </summary>
        Public Property TotalFaltasPorAnoLectivo As Integer
        Public Property UsaProgramaGestRec As Boolean
        Public Property UsaProgramaGestRecP As Boolean
        Public Property UsaProgramaSIGE2 As Boolean
        Public Property UsaProgramaSIGE3 As Boolean
        Public Property UsaProgramaWinga As Boolean
        Public Property UsarGamaIPs As Boolean
        Public Property WebServiceSIGE3 As String

        ''' <summary>
        ''' A Boolean or Integer property cannot itself say "no value", because Nothing assigned to
        ''' it becomes False or 0. For thirteen columns, a companion named after the column plus
        ''' HasValue reads and writes that column's presence through HasValue and SetHasValue, keyed
        ''' by the column-name string.
        ''' </summary>
        Public Property LancamentoAvaliacoesNegativasHasValue As Boolean
            Get
                ' The key is a literal rather than Columns.LancamentoAvaliacoesNegativas, and it
                ' must match that constant's text exactly. Renaming a column means changing the
                ' constant, the property and these literals together.
                Return HasValue("LancamentoAvaliacoesNegativas")
            End Get
            Set(value As Boolean)
                ' Here value is the presence flag, not the setting: True says the column has a
                ' value, False that it has none.
                SetHasValue("LancamentoAvaliacoesNegativas", value)
            End Set
        End Property

        Public Property MostraLicencaNosRelatoriosHasValue As Boolean
            Get
                Return HasValue("MostraLicencaNosRelatorios")
            End Get
            Set(value As Boolean)
                SetHasValue("MostraLicencaNosRelatorios", value)
            End Set
        End Property

        ''' <summary>
        ''' NumeroMaximoDiasParaFazerSumario is the only Integer among these companions. With it, a
        ''' stored 0 can be told apart from no value.
        ''' </summary>
        Public Property NumeroMaximoDiasParaFazerSumarioHasValue As Boolean
            Get
                Return HasValue("NumeroMaximoDiasParaFazerSumario")
            End Get
            Set(value As Boolean)
                SetHasValue("NumeroMaximoDiasParaFazerSumario", value)
            End Set
        End Property

        Public Property OrdemPautasAlfabeticaHasValue As Boolean
            Get
                Return HasValue("OrdemPautasAlfabetica")
            End Get
            Set(value As Boolean)
                SetHasValue("OrdemPautasAlfabetica", value)
            End Set
        End Property

        Public Property ProfessorPodeApagarFaltasHasValue As Boolean
            Get
                Return HasValue("ProfessorPodeApagarFaltas")
            End Get
            Set(value As Boolean)
                SetHasValue("ProfessorPodeApagarFaltas", value)
            End Set
        End Property

        Public Property ProfessorPodeApagarSumarioHasValue As Boolean
            Get
                Return HasValue("ProfessorPodeApagarSumario")
            End Get
            Set(value As Boolean)
                SetHasValue("ProfessorPodeApagarSumario", value)
            End Set
        End Property

        ''' <summary>
        ''' SMTPEnableSSL and SMTPUseDefaultCredentials get companions. LoginSMTP, PasswSMTP,
        ''' PortaSMTP and Smtp are Strings and can already hold Nothing, so they need none.
        ''' </summary>
        Public Property SMTPEnableSSLHasValue As Boolean
            Get
                Return HasValue("SMTPEnableSSL")
            End Get
            Set(value As Boolean)
                SetHasValue("SMTPEnableSSL", value)
            End Set
        End Property

        Public Property SMTPUseDefaultCredentialsHasValue As Boolean
            Get
                Return HasValue("SMTPUseDefaultCredentials")
            End Get
            Set(value As Boolean)
                SetHasValue("SMTPUseDefaultCredentials", value)
            End Set
        End Property

        Public Property SumariosPeloHorarioHasValue As Boolean
            Get
                Return HasValue("SumariosPeloHorario")
            End Get
            Set(value As Boolean)
                SetHasValue("SumariosPeloHorario", value)
            End Set
        End Property

        Public Property SumariosPorHoraInicioFimHasValue As Boolean
            Get
                Return HasValue("SumariosPorHoraInicioFim")
            End Get
            Set(value As Boolean)
                SetHasValue("SumariosPorHoraInicioFim", value)
            End Set
        End Property

        ''' <summary>
        ''' Among the UsaPrograma flags, only SIGE2 and SIGE3 get companions.
        ''' </summary>
        Public Property UsaProgramaSIGE2HasValue As Boolean
            Get
                Return HasValue("UsaProgramaSIGE2")
            End Get
            Set(value As Boolean)
                SetHasValue("UsaProgramaSIGE2", value)
            End Set
        End Property

        Public Property UsaProgramaSIGE3HasValue As Boolean
            Get
                Return HasValue("UsaProgramaSIGE3")
            End Get
            Set(value As Boolean)
                SetHasValue("UsaProgramaSIGE3", value)
            End Set
        End Property

        Public Property UsarGamaIPsHasValue As Boolean
            Get
                Return HasValue("UsarGamaIPs")
            End Get
            Set(value As Boolean)
                SetHasValue("UsarGamaIPs", value)
            End Set
        End Property

        ''' <summary>
        ''' Creates a record whose properties hold their type defaults (False, 0, Nothing) until
        ''' assigned.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Hands the key value to the base constructor; it pairs with Pk_Configuracao, the key
        ''' column given to TableInfo.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' Hands a column name and value to the base constructor. Passing a Columns constant as the
        ''' name keeps it in step with the table.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Adds no members, and its second type argument is the collection itself, so everything it
    ''' does comes from ActiveList.
    ''' </summary>
    Public Class ConfiguracaoCollection
        Inherits ActiveList(Of Configuracao, ConfiguracaoCollection)
    End Class

End Namespace
