' Connection strings and database names of the SubSonic providers, read from the configuration's
' SubSonicService section and connectionStrings (see db/connections.config).
Imports SubSonic

Namespace SubSonicHelper.ConnString

    ''' <summary>
    ''' Each property here reads the connection string of one named provider through
    ''' DataService.GetInstance on every get; nothing is cached in this class.
    ''' </summary>
    Public NotInheritable Class SubsonicProviderHelpers
        Public Shared ReadOnly Property Recorrente As String
            Get
                ' The property is named Recorrente, but the provider it reads is
                ' SubSonicProviderTelsaTra, the one the DAL tables name.
                Return DataService.GetInstance("SubSonicProviderTelsaTra").ConnectionString
            End Get
        End Property

        Public Shared ReadOnly Property Ident As String
            Get
                Return DataService.GetInstance("SubSonicProviderIdentificacao").ConnectionString
            End Get
        End Property

        Public Shared ReadOnly Property Imagens As String
            Get
                Return DataService.GetInstance("SubSonicProviderImagens").ConnectionString
            End Get
        End Property

        Public Shared ReadOnly Property Misi As String
            Get
                Return DataService.GetInstance("SubSonicProviderMISI").ConnectionString
            End Get
        End Property

        Public Shared ReadOnly Property Sase As String
            Get
                Return DataService.GetInstance("SubSonicProviderSase").ConnectionString
            End Get
        End Property

        Public Shared ReadOnly Property Basico As String
            Get
                Return DataService.GetInstance("SubSonicProviderBasico").ConnectionString
            End Get
        End Property
    End Class

End Namespace

Namespace SubSonicHelper.DataBaseName

    ''' <summary>The database names behind the providers (for SQL that names tables of another database).</summary>
    Public NotInheritable Class SubsonicProviderHelpers
        ''' <summary>
        ''' This class has the same name as the one in SubSonicHelper.ConnString, so callers need
        ''' the namespace to choose between a connection string and a database name; Ident and
        ''' Recorrente read the same providers there.
        ''' </summary>
        Public Shared ReadOnly Property Ident As String
            Get
                Return DataService.GetInstance("SubSonicProviderIdentificacao").DatabaseName
            End Get
        End Property

        ''' <summary>
        ''' Reads DatabaseName instead of ConnectionString from the provider
        ''' SubSonicProviderTelsaTra.
        ''' </summary>
        Public Shared ReadOnly Property Recorrente As String
            Get
                Return DataService.GetInstance("SubSonicProviderTelsaTra").DatabaseName
            End Get
        End Property
    End Class

End Namespace
