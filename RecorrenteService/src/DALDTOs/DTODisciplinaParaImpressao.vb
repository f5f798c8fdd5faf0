Namespace DALDTOs
''' <summary>
''' Pairs seven scalar values taken by the constructor with nine Modulo objects that no constructor
''' receives. Field initializers build those nine, so both constructors start with them already in
''' place.
''' </summary>
Public Class DTODisciplinaParaImpressao

#Region "Atributos"
    Private _Chave As String
    Private _IDDisciplina As Integer
    Private _IDGrupoOpcao As Integer
    Private _IDMatriz As Integer
    Private _Modulo As String
    Private _Nome As String
    Private _Sigla As String
    ''' <summary>
    ''' Each of the nine slots gets its own Modulo, built with the matching number 1 through 9,
    ''' before either constructor body runs. A fresh instance therefore never has Nothing in these
    ''' slots.
    ''' </summary>
    Private _Modulo1Disc As Modulo = New Modulo(1)
    Private _Modulo2Disc As Modulo = New Modulo(2)
    Private _Modulo3Disc As Modulo = New Modulo(3)
    Private _Modulo4Disc As Modulo = New Modulo(4)
    Private _Modulo5Disc As Modulo = New Modulo(5)
    Private _Modulo6Disc As Modulo = New Modulo(6)
    Private _Modulo7Disc As Modulo = New Modulo(7)
    Private _Modulo8Disc As Modulo = New Modulo(8)
    Private _Modulo9Disc As Modulo = New Modulo(9)
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Only the field initializers act here: the seven scalar fields stay at 0 or Nothing, while
    ''' the nine Modulo slots are already populated.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Sets only the seven scalar fields and leaves the nine Modulo slots from the field
    ''' initializers as they are. Callers fill those slots afterwards through the ModuloNDisc
    ''' properties.
    ''' </summary>
    Public Sub New(ByVal Chave As String, ByVal IDDisciplina As Integer, ByVal IDGrupoOpcao As Integer, ByVal IDMatriz As Integer, ByVal Modulo As String, ByVal Nome As String, ByVal Sigla As String)
        Me._Chave = Chave
        Me._IDDisciplina = IDDisciplina
        Me._IDGrupoOpcao = IDGrupoOpcao
        Me._IDMatriz = IDMatriz
        Me._Modulo = Modulo
        Me._Nome = Nome
        Me._Sigla = Sigla
    End Sub
#End Region

#Region "Propriedades"
    Public Property Chave() As String
        Get
            Return Me._Chave
        End Get
        Set(ByVal value As String)
            Me._Chave = value
        End Set
    End Property
    Public Property IDDisciplina() As Integer
        Get
            Return Me._IDDisciplina
        End Get
        Set(ByVal value As Integer)
            Me._IDDisciplina = value
        End Set
    End Property
    Public Property IDGrupoOpcao() As Integer
        Get
            Return Me._IDGrupoOpcao
        End Get
        Set(ByVal value As Integer)
            Me._IDGrupoOpcao = value
        End Set
    End Property
    Public Property IDMatriz() As Integer
        Get
            Return Me._IDMatriz
        End Get
        Set(ByVal value As Integer)
            Me._IDMatriz = value
        End Set
    End Property
    ''' <summary>
    ''' A text value with no link to the nine Modulo slots; changing it does not touch them, and
    ''' they do not read it.
    ''' </summary>
    Public Property Modulo() As String
        Get
            Return Me._Modulo
        End Get
        Set(ByVal value As String)
            Me._Modulo = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return Me._Nome
        End Get
        Set(ByVal value As String)
            Me._Nome = value
        End Set
    End Property
    Public Property Sigla() As String
        Get
            Return Me._Sigla
        End Get
        Set(ByVal value As String)
            Me._Sigla = value
        End Set
    End Property
    ''' <summary>
    ''' The setter replaces the slot with whatever is passed, Nothing included, so the object built
    ''' with 1 is no longer held afterwards. The other eight slots behave the same way.
    ''' </summary>
    Public Property Modulo1Disc() As Modulo
        Get
            Return Me._Modulo1Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo1Disc = value
        End Set
    End Property
    Public Property Modulo2Disc() As Modulo
        Get
            Return Me._Modulo2Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo2Disc = value
        End Set
    End Property
    Public Property Modulo3Disc() As Modulo
        Get
            Return Me._Modulo3Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo3Disc = value
        End Set
    End Property
    Public Property Modulo4Disc() As Modulo
        Get
            Return Me._Modulo4Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo4Disc = value
        End Set
    End Property
    Public Property Modulo5Disc() As Modulo
        Get
            Return Me._Modulo5Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo5Disc = value
        End Set
    End Property
    Public Property Modulo6Disc() As Modulo
        Get
            Return Me._Modulo6Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo6Disc = value
        End Set
    End Property
    Public Property Modulo7Disc() As Modulo
        Get
            Return Me._Modulo7Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo7Disc = value
        End Set
    End Property
    Public Property Modulo8Disc() As Modulo
        Get
            Return Me._Modulo8Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo8Disc = value
        End Set
    End Property
    ''' <summary>
    ''' The last of the nine slots, built with 9. The same get and replace behaviour as Modulo1Disc
    ''' applies to every slot in between.
    ''' </summary>
    Public Property Modulo9Disc() As Modulo
        Get
            Return Me._Modulo9Disc
        End Get
        Set(ByVal value As Modulo)
            Me._Modulo9Disc = value
        End Set
    End Property
#End Region

End Class
End Namespace
