Namespace DALDTOs
''' <summary>
''' Eleven fields: six integers, four strings and one Double. CargaHoraria is the only fractional
''' value, unlike the Integer fields of the same name in DTODisciplinasDaTurma and
''' DTODistribuicaoDaMatrizNew.
''' </summary>
Public Class DTODisciplinasTurma

#Region "Atributos"
    Private _Pk_Disciplina As Integer
    Private _NomeExtenso As String
    ''' <summary>
    ''' Being a Double, it keeps a value such as 1.5 intact, which the Integer-typed fields of the
    ''' same name in the other classes cannot hold.
    ''' </summary>
    Private _CargaHoraria As Double
    Private _TemposLectivos As Integer
    Private _Ordem As Integer
    ''' <summary>
    ''' Text kept next to the integer Numero. The two come from separate arguments and setters, and
    ''' nothing converts one into the other.
    ''' </summary>
    Private _NumeroTexto As String
    Private _Sinal As String
    Private _Pk_OfertaCurricular As Integer
    Private _Numero As Integer
    Private _NomeAbreviado As String
    Private _Fk_Componente As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves every field at its default: 0 for the integers, 0.0 for CargaHoraria and Nothing for
    ''' the four strings.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies all eleven arguments in order. Numero comes right after Pk_OfertaCurricular, although
    ''' NumeroTexto comes much earlier, so positional calls must follow the parameter list exactly.
    ''' </summary>
    Public Sub New(ByVal Pk_Disciplina As Integer, ByVal NomeExtenso As String, ByVal CargaHoraria As Double, ByVal TemposLectivos As Integer, ByVal Ordem As Integer, ByVal NumeroTexto As String, ByVal Sinal As String, ByVal Pk_OfertaCurricular As Integer, ByVal Numero As Integer, ByVal NomeAbreviado As String, ByVal Fk_Componente As Integer)
        Me._Pk_Disciplina = Pk_Disciplina
        Me._NomeExtenso = NomeExtenso
        Me._CargaHoraria = CargaHoraria
        Me._TemposLectivos = TemposLectivos
        Me._Ordem = Ordem
        Me._NumeroTexto = NumeroTexto
        Me._Sinal = Sinal
        Me._Pk_OfertaCurricular = Pk_OfertaCurricular
        Me._Numero = Numero
        Me._NomeAbreviado = NomeAbreviado
        Me._Fk_Componente = Fk_Componente
    End Sub
#End Region

#Region "Propriedades"
    Public Property Pk_Disciplina() As Integer
        Get
            Return Me._Pk_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._Pk_Disciplina = value
        End Set
    End Property
    Public Property NomeExtenso() As String
        Get
            Return Me._NomeExtenso
        End Get
        Set(ByVal value As String)
            Me._NomeExtenso = value
        End Set
    End Property
    Public Property CargaHoraria() As Double
        Get
            Return Me._CargaHoraria
        End Get
        Set(ByVal value As Double)
            Me._CargaHoraria = value
        End Set
    End Property
    Public Property TemposLectivos() As Integer
        Get
            Return Me._TemposLectivos
        End Get
        Set(ByVal value As Integer)
            Me._TemposLectivos = value
        End Set
    End Property
    Public Property Ordem() As Integer
        Get
            Return Me._Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Ordem = value
        End Set
    End Property
    Public Property NumeroTexto() As String
        Get
            Return Me._NumeroTexto
        End Get
        Set(ByVal value As String)
            Me._NumeroTexto = value
        End Set
    End Property
    ''' <summary>
    ''' Any string is accepted; no set of allowed values is checked.
    ''' </summary>
    Public Property Sinal() As String
        Get
            Return Me._Sinal
        End Get
        Set(ByVal value As String)
            Me._Sinal = value
        End Set
    End Property
    Public Property Pk_OfertaCurricular() As Integer
        Get
            Return Me._Pk_OfertaCurricular
        End Get
        Set(ByVal value As Integer)
            Me._Pk_OfertaCurricular = value
        End Set
    End Property
    Public Property Numero() As Integer
        Get
            Return Me._Numero
        End Get
        Set(ByVal value As Integer)
            Me._Numero = value
        End Set
    End Property
    Public Property NomeAbreviado() As String
        Get
            Return Me._NomeAbreviado
        End Get
        Set(ByVal value As String)
            Me._NomeAbreviado = value
        End Set
    End Property
    Public Property Fk_Componente() As Integer
        Get
            Return Me._Fk_Componente
        End Get
        Set(ByVal value As Integer)
            Me._Fk_Componente = value
        End Set
    End Property
#End Region

End Class
End Namespace
