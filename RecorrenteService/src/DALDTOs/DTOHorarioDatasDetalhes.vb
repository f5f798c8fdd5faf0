Namespace DALDTOs
''' <summary>
''' Six pass-through properties with no validation. SiglaDisciplina and AbreviaturaSala are text
''' stored alongside the Integer keys, so they do not update when those keys change.
''' </summary>
Public Class DTOHorarioDatasDetalhes

#Region "Atributos"
    Private _PK_HorarioDatas As Integer
    Private _Fk_OfertaTurno As Integer
    Private _SiglaDisciplina As String
    Private _FK_Sala As Integer
    Private _AbreviaturaSala As String
    Private _FK_OfertaCurricular As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The four Integer fields stay at 0, and SiglaDisciplina and AbreviaturaSala stay Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The parameters follow the field order. All four Integers are interchangeable for the
    ''' compiler, so a positional call must follow this order exactly or the keys land in the wrong
    ''' fields silently.
    ''' </summary>
    Public Sub New(ByVal PK_HorarioDatas As Integer, ByVal Fk_OfertaTurno As Integer, ByVal SiglaDisciplina As String, ByVal FK_Sala As Integer, ByVal AbreviaturaSala As String, ByVal FK_OfertaCurricular As Integer)
        Me._PK_HorarioDatas = PK_HorarioDatas
        Me._Fk_OfertaTurno = Fk_OfertaTurno
        Me._SiglaDisciplina = SiglaDisciplina
        Me._FK_Sala = FK_Sala
        Me._AbreviaturaSala = AbreviaturaSala
        Me._FK_OfertaCurricular = FK_OfertaCurricular
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_HorarioDatas() As Integer
        Get
            Return Me._PK_HorarioDatas
        End Get
        Set(ByVal value As Integer)
            Me._PK_HorarioDatas = value
        End Set
    End Property
    Public Property Fk_OfertaTurno() As Integer
        Get
            Return Me._Fk_OfertaTurno
        End Get
        Set(ByVal value As Integer)
            Me._Fk_OfertaTurno = value
        End Set
    End Property
    Public Property SiglaDisciplina() As String
        Get
            Return Me._SiglaDisciplina
        End Get
        Set(ByVal value As String)
            Me._SiglaDisciplina = value
        End Set
    End Property
    ''' <summary>
    ''' FK_Sala and AbreviaturaSala are set separately, and changing one does not touch the other.
    ''' </summary>
    Public Property FK_Sala() As Integer
        Get
            Return Me._FK_Sala
        End Get
        Set(ByVal value As Integer)
            Me._FK_Sala = value
        End Set
    End Property
    Public Property AbreviaturaSala() As String
        Get
            Return Me._AbreviaturaSala
        End Get
        Set(ByVal value As String)
            Me._AbreviaturaSala = value
        End Set
    End Property
    Public Property FK_OfertaCurricular() As Integer
        Get
            Return Me._FK_OfertaCurricular
        End Get
        Set(ByVal value As Integer)
            Me._FK_OfertaCurricular = value
        End Set
    End Property
#End Region

End Class
End Namespace
