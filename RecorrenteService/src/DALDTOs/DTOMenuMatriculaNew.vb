Namespace DALDTOs
''' <summary>
''' Combines one line's keys, name and flags with nine DTOMenuMatriculaModuloNew references,
''' Modulo10_1 through Modulo12_3. Unlike the module class, this class defines no Clone, so a copy
''' made by assigning its references shares all nine module objects.
''' </summary>
Public Class DTOMenuMatriculaNew

#Region "Atributos"
    Private _PK_LinhaMatricula As Integer
    Private _FK_Matricula As Integer
    Private _FK_Disciplina As Integer
    Private _FK_GrupoOpcaoDisciplinar As Integer
    Private _FK_Componente As Integer
    Private _NomeDisciplina As String
    Private _Turno As Integer
    ''' <summary>
    ''' A separate Boolean. Nothing here ties it to the keys or to whether any module is set, so it
    ''' can be True while all nine modules are Nothing.
    ''' </summary>
    Private _DisciplinaNaMatricula As Boolean
    ''' <summary>
    ''' An Integer stored as given. It is not computed from the modules' NotaModulo values and
    ''' changes only when it is assigned.
    ''' </summary>
    Private _ClassFinal As Integer
    ''' <summary>
    ''' The nine module fields start as Nothing, not as empty objects. Readers must check each one
    ''' for Nothing before touching its members.
    ''' </summary>
    Private _Modulo10_1 As DTOMenuMatriculaModuloNew
    Private _Modulo10_2 As DTOMenuMatriculaModuloNew
    Private _Modulo10_3 As DTOMenuMatriculaModuloNew
    Private _Modulo11_1 As DTOMenuMatriculaModuloNew
    Private _Modulo11_2 As DTOMenuMatriculaModuloNew
    Private _Modulo11_3 As DTOMenuMatriculaModuloNew
    Private _Modulo12_1 As DTOMenuMatriculaModuloNew
    Private _Modulo12_2 As DTOMenuMatriculaModuloNew
    Private _Modulo12_3 As DTOMenuMatriculaModuloNew
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves Integers at 0, NomeDisciplina as Nothing, DisciplinaNaMatricula as False and all nine
    ''' modules as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes eighteen positional parameters, nine of them of the same module type in the fixed
    ''' order 10_1, 10_2, 10_3, 11_1 and so on up to 12_3. Swapping two of them compiles fine and
    ''' puts a module in the wrong slot.
    ''' </summary>
    Public Sub New(ByVal PK_LinhaMatricula As Integer, ByVal FK_Matricula As Integer, ByVal FK_Disciplina As Integer, ByVal FK_GrupoOpcaoDisciplinar As Integer, ByVal FK_Componente As Integer, ByVal NomeDisciplina As String, ByVal Turno As Integer, ByVal DisciplinaNaMatricula As Boolean, ByVal ClassFinal As Integer, ByVal Modulo10_1 As DTOMenuMatriculaModuloNew, ByVal Modulo10_2 As DTOMenuMatriculaModuloNew, ByVal Modulo10_3 As DTOMenuMatriculaModuloNew, ByVal Modulo11_1 As DTOMenuMatriculaModuloNew, ByVal Modulo11_2 As DTOMenuMatriculaModuloNew, ByVal Modulo11_3 As DTOMenuMatriculaModuloNew, ByVal Modulo12_1 As DTOMenuMatriculaModuloNew, ByVal Modulo12_2 As DTOMenuMatriculaModuloNew, ByVal Modulo12_3 As DTOMenuMatriculaModuloNew)
        Me._PK_LinhaMatricula = PK_LinhaMatricula
        Me._FK_Matricula = FK_Matricula
        Me._FK_Disciplina = FK_Disciplina
        Me._FK_GrupoOpcaoDisciplinar = FK_GrupoOpcaoDisciplinar
        Me._FK_Componente = FK_Componente
        Me._NomeDisciplina = NomeDisciplina
        Me._Turno = Turno
        Me._DisciplinaNaMatricula = DisciplinaNaMatricula
        Me._ClassFinal = ClassFinal
        ' The module objects are stored by reference. Passing the same instance for two slots
        ' makes both slots the same object, so a change through one shows through the other;
        ' passing Clone results gives each slot its own object.
        Me._Modulo10_1 = Modulo10_1
        Me._Modulo10_2 = Modulo10_2
        Me._Modulo10_3 = Modulo10_3
        Me._Modulo11_1 = Modulo11_1
        Me._Modulo11_2 = Modulo11_2
        Me._Modulo11_3 = Modulo11_3
        Me._Modulo12_1 = Modulo12_1
        Me._Modulo12_2 = Modulo12_2
        Me._Modulo12_3 = Modulo12_3
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_LinhaMatricula() As Integer
        Get
            Return Me._PK_LinhaMatricula
        End Get
        Set(ByVal value As Integer)
            Me._PK_LinhaMatricula = value
        End Set
    End Property
    Public Property FK_Matricula() As Integer
        Get
            Return Me._FK_Matricula
        End Get
        Set(ByVal value As Integer)
            Me._FK_Matricula = value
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
    Public Property FK_GrupoOpcaoDisciplinar() As Integer
        Get
            Return Me._FK_GrupoOpcaoDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._FK_GrupoOpcaoDisciplinar = value
        End Set
    End Property
    Public Property FK_Componente() As Integer
        Get
            Return Me._FK_Componente
        End Get
        Set(ByVal value As Integer)
            Me._FK_Componente = value
        End Set
    End Property
    Public Property NomeDisciplina() As String
        Get
            Return Me._NomeDisciplina
        End Get
        Set(ByVal value As String)
            Me._NomeDisciplina = value
        End Set
    End Property
    ''' <summary>
    ''' Turno is an Integer with no range check, so any value, including 0 or a negative number, is
    ''' accepted.
    ''' </summary>
    Public Property Turno() As Integer
        Get
            Return Me._Turno
        End Get
        Set(ByVal value As Integer)
            Me._Turno = value
        End Set
    End Property
    Public Property DisciplinaNaMatricula() As Boolean
        Get
            Return Me._DisciplinaNaMatricula
        End Get
        Set(ByVal value As Boolean)
            Me._DisciplinaNaMatricula = value
        End Set
    End Property
    ''' <summary>
    ''' ClassFinal is read and written on its own, and setting a module never updates it.
    ''' </summary>
    Public Property ClassFinal() As Integer
        Get
            Return Me._ClassFinal
        End Get
        Set(ByVal value As Integer)
            Me._ClassFinal = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored module object itself, so setting NotaModulo on the result changes this
    ''' line's data directly. The same applies to the other eight module properties.
    ''' </summary>
    Public Property Modulo10_1() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo10_1
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo10_1 = value
        End Set
    End Property
    Public Property Modulo10_2() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo10_2
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo10_2 = value
        End Set
    End Property
    Public Property Modulo10_3() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo10_3
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo10_3 = value
        End Set
    End Property
    Public Property Modulo11_1() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo11_1
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo11_1 = value
        End Set
    End Property
    Public Property Modulo11_2() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo11_2
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo11_2 = value
        End Set
    End Property
    Public Property Modulo11_3() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo11_3
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo11_3 = value
        End Set
    End Property
    Public Property Modulo12_1() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo12_1
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo12_1 = value
        End Set
    End Property
    Public Property Modulo12_2() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo12_2
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo12_2 = value
        End Set
    End Property
    ''' <summary>
    ''' The last of the nine slots. There is no indexer or collection over them, so code that walks
    ''' all modules must name each property explicitly.
    ''' </summary>
    Public Property Modulo12_3() As DTOMenuMatriculaModuloNew
        Get
            Return Me._Modulo12_3
        End Get
        Set(ByVal value As DTOMenuMatriculaModuloNew)
            Me._Modulo12_3 = value
        End Set
    End Property
#End Region

End Class
End Namespace
