Namespace DALDTOs
''' <summary>
''' Holds one student's identifiers together with four absence counters as plain settable values.
''' There is no aggregation or validation inside the class.
''' </summary>
Public Class DTOFaltasAlunoParaSumario

#Region "Atributos"
    ''' <summary>
    ''' Integer keys that default to 0 when the object comes from the parameterless constructor.
    ''' </summary>
    Private _PK_LinhaMatriculaFalta As Integer
    Private _FK_LinhaMatricula As Integer
    Private _FK_Aluno As Integer
    Private _Nome_Aluno As String
    Private _Numero_Processo As Integer
    Private _Numero_Ordem As Integer
    ''' <summary>
    ''' The four Falta counters are independent Integers with no total property. A caller wanting
    ''' the sum adds them, for example 1 + 0 + 2 + 1 = 4.
    ''' </summary>
    Private _Falta_Injustificada As Integer
    Private _Falta_Justificada As Integer
    Private _Falta_Material As Integer
    Private _Falta_Disciplinar As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Initializes nothing, so the counters read 0 and Nome_Aluno reads Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Ten positional arguments, nine of them Integers in a row apart from Nome_Aluno. Swapping
    ''' Falta_Injustificada and Falta_Justificada, for instance, compiles and silently stores each
    ''' count under the other name.
    ''' </summary>
    Public Sub New(ByVal PK_LinhaMatriculaFalta As Integer, ByVal FK_LinhaMatricula As Integer, ByVal FK_Aluno As Integer, ByVal Nome_Aluno As String, ByVal Numero_Processo As Integer, ByVal Numero_Ordem As Integer, ByVal Falta_Injustificada As Integer, ByVal Falta_Justificada As Integer, ByVal Falta_Material As Integer, ByVal Falta_Disciplinar As Integer)
        Me._PK_LinhaMatriculaFalta = PK_LinhaMatriculaFalta
        Me._FK_LinhaMatricula = FK_LinhaMatricula
        Me._FK_Aluno = FK_Aluno
        Me._Nome_Aluno = Nome_Aluno
        Me._Numero_Processo = Numero_Processo
        Me._Numero_Ordem = Numero_Ordem
        Me._Falta_Injustificada = Falta_Injustificada
        Me._Falta_Justificada = Falta_Justificada
        Me._Falta_Material = Falta_Material
        Me._Falta_Disciplinar = Falta_Disciplinar
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_LinhaMatriculaFalta() As Integer
        Get
            Return Me._PK_LinhaMatriculaFalta
        End Get
        Set(ByVal value As Integer)
            Me._PK_LinhaMatriculaFalta = value
        End Set
    End Property
    Public Property FK_LinhaMatricula() As Integer
        Get
            Return Me._FK_LinhaMatricula
        End Get
        Set(ByVal value As Integer)
            Me._FK_LinhaMatricula = value
        End Set
    End Property
    Public Property FK_Aluno() As Integer
        Get
            Return Me._FK_Aluno
        End Get
        Set(ByVal value As Integer)
            Me._FK_Aluno = value
        End Set
    End Property
    Public Property Nome_Aluno() As String
        Get
            Return Me._Nome_Aluno
        End Get
        Set(ByVal value As String)
            Me._Nome_Aluno = value
        End Set
    End Property
    Public Property Numero_Processo() As Integer
        Get
            Return Me._Numero_Processo
        End Get
        Set(ByVal value As Integer)
            Me._Numero_Processo = value
        End Set
    End Property
    Public Property Numero_Ordem() As Integer
        Get
            Return Me._Numero_Ordem
        End Get
        Set(ByVal value As Integer)
            Me._Numero_Ordem = value
        End Set
    End Property
    ''' <summary>
    ''' Setters accept any Integer, negative values included. Nothing here ties a counter to the
    ''' others or to the keys.
    ''' </summary>
    Public Property Falta_Injustificada() As Integer
        Get
            Return Me._Falta_Injustificada
        End Get
        Set(ByVal value As Integer)
            Me._Falta_Injustificada = value
        End Set
    End Property
    Public Property Falta_Justificada() As Integer
        Get
            Return Me._Falta_Justificada
        End Get
        Set(ByVal value As Integer)
            Me._Falta_Justificada = value
        End Set
    End Property
    Public Property Falta_Material() As Integer
        Get
            Return Me._Falta_Material
        End Get
        Set(ByVal value As Integer)
            Me._Falta_Material = value
        End Set
    End Property
    Public Property Falta_Disciplinar() As Integer
        Get
            Return Me._Falta_Disciplinar
        End Get
        Set(ByVal value As Integer)
            Me._Falta_Disciplinar = value
        End Set
    End Property
#End Region

End Class
End Namespace
