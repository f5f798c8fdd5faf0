Namespace DALDTOs
''' <summary>
''' Pairs a subject with a teacher under one key; the properties pass values straight to their
''' fields.
''' </summary>
Public Class DTOActasOutrosElementos

#Region "Atributos"
    Private _PK_EquipaPedagogicaActasOutrosElementos As Integer
    ''' <summary>
    ''' The subject and the teacher are held as text, not keys, so nothing here links them to other
    ''' records.
    ''' </summary>
    Private _Disciplina As String
    Private _Professor As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' The key stays 0 and both names stay Nothing until they are set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The argument order is key, subject, teacher; swapping the two strings would still compile,
    ''' since both are String.
    ''' </summary>
    Public Sub New(ByVal PK_EquipaPedagogicaActasOutrosElementos As Integer, ByVal Disciplina As String, ByVal Professor As String)
        Me._PK_EquipaPedagogicaActasOutrosElementos = PK_EquipaPedagogicaActasOutrosElementos
        Me._Disciplina = Disciplina
        Me._Professor = Professor
    End Sub
#End Region

#Region "Propriedades"
    Public Property PK_EquipaPedagogicaActasOutrosElementos() As Integer
        Get
            Return Me._PK_EquipaPedagogicaActasOutrosElementos
        End Get
        Set(ByVal value As Integer)
            Me._PK_EquipaPedagogicaActasOutrosElementos = value
        End Set
    End Property
    Public Property Disciplina() As String
        Get
            Return Me._Disciplina
        End Get
        Set(ByVal value As String)
            Me._Disciplina = value
        End Set
    End Property
    Public Property Professor() As String
        Get
            Return Me._Professor
        End Get
        Set(ByVal value As String)
            Me._Professor = value
        End Set
    End Property
#End Region

End Class
End Namespace
