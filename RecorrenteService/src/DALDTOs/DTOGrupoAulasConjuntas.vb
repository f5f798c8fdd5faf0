Namespace DALDTOs
''' <summary>
''' Holds eight independent values through pass-through properties. The class never derives one
''' value from another, so keeping PK_Turma, FK_Disciplina, Designacao and NomeExtenso in step is up
''' to the code that fills it.
''' </summary>
Public Class DTOGrupoAulasConjuntas

#Region "Atributos"
    Private _PK_GrupoAulasConjuntas As Integer
    Private _FK_OfertaProfessor As Integer
    Private _Grupo As String
    Private _PK_Turma As Integer
    Private _Designacao As String
    Private _FK_Disciplina As Integer
    Private _NomeExtenso As String
    ''' <summary>
    ''' Spelled Fk_Ano with a lower-case k, unlike the FK_ fields. Visual Basic ignores case, but
    ''' reflection or string-based binding sees the exact spelling.
    ''' </summary>
    Private _Fk_Ano As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The Integer fields start at 0, and Grupo, Designacao and NomeExtenso start as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The parameter order matches the field order. Positional calls must pass the strings as
    ''' Grupo, then Designacao, then NomeExtenso, and the five Integers in their own slots, because
    ''' a swap between values of the same type still compiles.
    ''' </summary>
    Public Sub New(ByVal PK_GrupoAulasConjuntas As Integer, ByVal FK_OfertaProfessor As Integer, ByVal Grupo As String, ByVal PK_Turma As Integer, ByVal Designacao As String, ByVal FK_Disciplina As Integer, ByVal NomeExtenso As String, ByVal Fk_Ano As Integer)
        Me._PK_GrupoAulasConjuntas = PK_GrupoAulasConjuntas
        Me._FK_OfertaProfessor = FK_OfertaProfessor
        Me._Grupo = Grupo
        Me._PK_Turma = PK_Turma
        Me._Designacao = Designacao
        Me._FK_Disciplina = FK_Disciplina
        Me._NomeExtenso = NomeExtenso
        Me._Fk_Ano = Fk_Ano
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_GrupoAulasConjuntas() As Integer
        Get
            Return Me._PK_GrupoAulasConjuntas
        End Get
        Set(ByVal value As Integer)
            Me._PK_GrupoAulasConjuntas = value
        End Set
    End Property
    Public Property FK_OfertaProfessor() As Integer
        Get
            Return Me._FK_OfertaProfessor
        End Get
        Set(ByVal value As Integer)
            Me._FK_OfertaProfessor = value
        End Set
    End Property
    ''' <summary>
    ''' Grupo is a String, so no numeric check or conversion applies to it.
    ''' </summary>
    Public Property Grupo() As String
        Get
            Return Me._Grupo
        End Get
        Set(ByVal value As String)
            Me._Grupo = value
        End Set
    End Property
    Public Property PK_Turma() As Integer
        Get
            Return Me._PK_Turma
        End Get
        Set(ByVal value As Integer)
            Me._PK_Turma = value
        End Set
    End Property
    Public Property Designacao() As String
        Get
            Return Me._Designacao
        End Get
        Set(ByVal value As String)
            Me._Designacao = value
        End Set
    End Property
    Public Property FK_Disciplina() As Integer
        Get
            Return Me._FK_Disciplina
        End Get
        Set(ByVal value As Integer)
            Me._FK_Disciplina = value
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
    Public Property Fk_Ano() As Integer
        Get
            Return Me._Fk_Ano
        End Get
        Set(ByVal value As Integer)
            Me._Fk_Ano = value
        End Set
    End Property
#End Region

End Class
End Namespace
