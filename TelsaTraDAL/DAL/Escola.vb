' Table D_Escola of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Escola
        Inherits ActiveRecord(Of Escola)

        ''' <summary>
        ''' Maps Escola to the table D_Escola, whose name differs from the class name by its prefix.
        ''' Code that builds SQL by hand has to use this string, with Pk_Escola as the key.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Escola), "D_Escola", "SubSonicProviderTelsaTra", "Pk_Escola")


        ''' <summary>
        ''' Column-name constants matching the properties below one to one. The HasValue properties
        ''' further down repeat some of these names as literals, so a renamed column must be changed
        ''' in three places: here, in the property, and in its HasValue accessor.
        ''' </summary>
        Public Class Columns
            Public Const Pk_Escola As String = "Pk_Escola"
            Public Const CodCliente As String = "CodCliente"
            Public Const CodigoEscola As String = "CodigoEscola"
            Public Const DataPortaria As String = "DataPortaria"
            Public Const Email As String = "Email"
            Public Const EscolaPrivada As String = "EscolaPrivada"
            Public Const Fax As String = "Fax"
            Public Const Fk_Cae As String = "Fk_Cae"
            Public Const Fk_CodigoPostal As String = "Fk_CodigoPostal"
            Public Const Fk_Concelho As String = "Fk_Concelho"
            Public Const Fk_Distrito As String = "Fk_Distrito"
            Public Const Fk_Dre As String = "Fk_Dre"
            Public Const Fk_EscolaMISI As String = "Fk_EscolaMISI"
            Public Const Fk_Freguesia As String = "Fk_Freguesia"
            Public Const Fk_OrgaoGestao As String = "Fk_OrgaoGestao"
            Public Const Fk_ServicosAdm As String = "Fk_ServicosAdm"
            Public Const ImprimeFreguesiaNosMapas As String = "ImprimeFreguesiaNosMapas"
            Public Const InicioActividade As String = "InicioActividade"
            Public Const Morada As String = "Morada"
            Public Const Nib As String = "Nib"
            Public Const Nif As String = "Nif"
            Public Const Niss As String = "Niss"
            Public Const NomeImpressao As String = "NomeImpressao"
            Public Const NomeOrgaoGestao As String = "NomeOrgaoGestao"
            Public Const NomeServicosAdm As String = "NomeServicosAdm"
            Public Const NumAlvara As String = "NumAlvara"
            Public Const NumCGA As String = "NumCGA"
            Public Const ObsPortaria As String = "ObsPortaria"
            Public Const PortariaEscola As String = "PortariaEscola"
            Public Const SexoOrgaoGestao As String = "SexoOrgaoGestao"
            Public Const SexoServicosAdm As String = "SexoServicosAdm"
            Public Const Telefone As String = "Telefone"
            Public Const Telemovel As String = "Telemovel"
        End Class

        ''' <summary>
        ''' Key value. Being Integer, it reads 0 before a row is loaded or assigned.
        ''' </summary>
        Public Property Pk_Escola As Integer
        Public Property CodCliente As String
        Public Property CodigoEscola As String
        ''' <summary>
        ''' Date is a value type, so when unset it reads Date.MinValue rather than Nothing.
        ''' DataPortariaHasValue records whether it actually holds a value.
        ''' </summary>
        Public Property DataPortaria As Date
        Public Property Email As String
        ''' <summary>
        ''' Boolean defaults to False, which looks the same as an explicit False.
        ''' EscolaPrivadaHasValue tells the two apart.
        ''' </summary>
        Public Property EscolaPrivada As Boolean
        Public Property Fax As String
        ''' <summary>
        ''' Integer foreign-key values read 0 when unset. Only those with a matching HasValue
        ''' property below can distinguish an unset key from 0.
        ''' </summary>
        Public Property Fk_Cae As Integer
        Public Property Fk_CodigoPostal As Integer
        Public Property Fk_Concelho As Integer
        Public Property Fk_Distrito As Integer
        Public Property Fk_Dre As Integer
        Public Property Fk_EscolaMISI As Integer
        Public Property Fk_Freguesia As Integer
        Public Property Fk_OrgaoGestao As Integer
        Public Property Fk_ServicosAdm As Integer
        Public Property ImprimeFreguesiaNosMapas As Boolean
        Public Property InicioActividade As Date
        Public Property Morada As String
        Public Property Nib As String
        ''' <summary>
        ''' Stored as String, but it still has its own NifHasValue flag, so presence is tracked
        ''' separately from the string being Nothing or empty.
        ''' </summary>
        Public Property Nif As String
        Public Property Niss As String
        Public Property NomeImpressao As String
        Public Property NomeOrgaoGestao As String
        Public Property NomeServicosAdm As String
        ''' <summary>
        ''' Integer, so unset reads 0. No flag exists for it in this class.
        ''' </summary>
        Public Property NumAlvara As Integer
        Public Property NumCGA As Integer
        Public Property ObsPortaria As String
        Public Property PortariaEscola As String
        Public Property SexoOrgaoGestao As String
        Public Property SexoServicosAdm As String
        Public Property Telefone As String
        Public Property Telemovel As String

        ''' <summary>
        ''' Both accessors delegate to HasValue and SetHasValue, keyed by the column name as a
        ''' literal string. For example, setting DataPortariaHasValue to False calls
        ''' SetHasValue("DataPortaria", False) and leaves the DataPortaria property itself
        ''' unchanged.
        ''' </summary>
        Public Property DataPortariaHasValue As Boolean
            Get
                ' The literal must equal Columns.DataPortaria. A typo here would query a different
                ' key, not raise a compile error.
                Return HasValue("DataPortaria")
            End Get
            Set(value As Boolean)
                SetHasValue("DataPortaria", value)
            End Set
        End Property

        ''' <summary>
        ''' Same delegation as DataPortariaHasValue, keyed by "EscolaPrivada". This is needed
        ''' because a Boolean cannot hold a third state.
        ''' </summary>
        Public Property EscolaPrivadaHasValue As Boolean
            Get
                Return HasValue("EscolaPrivada")
            End Get
            Set(value As Boolean)
                SetHasValue("EscolaPrivada", value)
            End Set
        End Property

        ''' <summary>
        ''' Flag for Fk_CodigoPostal. An Integer 0 alone cannot show whether a postal-code key was
        ''' given.
        ''' </summary>
        Public Property Fk_CodigoPostalHasValue As Boolean
            Get
                Return HasValue("Fk_CodigoPostal")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_CodigoPostal", value)
            End Set
        End Property

        ''' <summary>
        ''' Flag for Fk_Concelho, keyed by the same literal as its Columns constant.
        ''' </summary>
        Public Property Fk_ConcelhoHasValue As Boolean
            Get
                Return HasValue("Fk_Concelho")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_Concelho", value)
            End Set
        End Property

        ''' <summary>
        ''' Flag for Fk_Distrito, delegating by column-name string.
        ''' </summary>
        Public Property Fk_DistritoHasValue As Boolean
            Get
                Return HasValue("Fk_Distrito")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_Distrito", value)
            End Set
        End Property

        ''' <summary>
        ''' Flag for Fk_EscolaMISI, delegating by column-name string.
        ''' </summary>
        Public Property Fk_EscolaMISIHasValue As Boolean
            Get
                Return HasValue("Fk_EscolaMISI")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_EscolaMISI", value)
            End Set
        End Property

        ''' <summary>
        ''' Flag for Fk_Freguesia, keyed by its column name.
        ''' </summary>
        Public Property Fk_FreguesiaHasValue As Boolean
            Get
                Return HasValue("Fk_Freguesia")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_Freguesia", value)
            End Set
        End Property

        ''' <summary>
        ''' Flag for Fk_OrgaoGestao, keyed by its column name.
        ''' </summary>
        Public Property Fk_OrgaoGestaoHasValue As Boolean
            Get
                Return HasValue("Fk_OrgaoGestao")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_OrgaoGestao", value)
            End Set
        End Property

        ''' <summary>
        ''' Flag for Fk_ServicosAdm, keyed by its column name.
        ''' </summary>
        Public Property Fk_ServicosAdmHasValue As Boolean
            Get
                Return HasValue("Fk_ServicosAdm")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_ServicosAdm", value)
            End Set
        End Property

        ''' <summary>
        ''' Boolean column with a presence flag, so an unset value is not confused with False.
        ''' </summary>
        Public Property ImprimeFreguesiaNosMapasHasValue As Boolean
            Get
                Return HasValue("ImprimeFreguesiaNosMapas")
            End Get
            Set(value As Boolean)
                SetHasValue("ImprimeFreguesiaNosMapas", value)
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the InicioActividade date, which otherwise reads Date.MinValue when
        ''' unset.
        ''' </summary>
        Public Property InicioActividadeHasValue As Boolean
            Get
                Return HasValue("InicioActividade")
            End Get
            Set(value As Boolean)
                SetHasValue("InicioActividade", value)
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the string column Nif, keyed by "Nif".
        ''' </summary>
        Public Property NifHasValue As Boolean
            Get
                Return HasValue("Nif")
            End Get
            Set(value As Boolean)
                SetHasValue("Nif", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Hands the key to the base constructor unchanged.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' Hands a column name and value to the base constructor. Take the name from Columns so it
        ''' matches D_Escola.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' ActiveList specialised with this collection as its own second type argument.
    ''' </summary>
    Public Class EscolaCollection
        Inherits ActiveList(Of Escola, EscolaCollection)
    End Class

End Namespace
