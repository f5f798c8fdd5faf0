Namespace DALDTOs
''' <summary>
''' Has the same field layout as DTOEstatoAlunoMedidasCorr, except that the key is
''' PK_EstatutoAlunoProvaRecuperacao and the last two strings are Faltas_Justificadas and
''' Faltas_Injustificadas. Code that copies between the two types must map those differently named
''' members by hand.
''' </summary>
Public Class DTOEstatutoAlunoProvaRecup

#Region "Atributos"
    ''' <summary>
    ''' Integer key that reads 0 until it is assigned, either through the full constructor or the
    ''' property setter.
    ''' </summary>
    Private _PK_EstatutoAlunoProvaRecuperacao As Integer
    Private _FK_Matricula As Integer
    ''' <summary>
    ''' The date is held as free text with no parsing, so the format is whatever the caller
    ''' supplied. Two instances holding "1/2" and "01/02" therefore compare unequal even if they
    ''' mean the same day.
    ''' </summary>
    Private _Data_Medida As String
    Private _FK_MatrizCurricular As Integer
    Private _FK_Disciplina As Integer
    Private _NomeDisciplina As String
    Private _Descricao_Modalidade As String
    Private _Descricao_Avaliacao As String
    ''' <summary>
    ''' These absence values are Strings, not Integers, so no range or numeric check happens. An
    ''' empty string, Nothing and "0" are three distinct values here, and converting them to numbers
    ''' is left to the consumer.
    ''' </summary>
    Private _Faltas_Justificadas As String
    Private _Faltas_Injustificadas As String
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Produces an object whose Integers are 0 and whose Strings are Nothing. Nothing else is
    ''' initialized.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Ten positional arguments with several adjacent Integers and Strings; the order here must
    ''' match the property a caller intends. Passing the two absence strings in reverse compiles and
    ''' stores each under the other name.
    ''' </summary>
    Public Sub New(ByVal PK_EstatutoAlunoProvaRecuperacao As Integer, ByVal FK_Matricula As Integer, ByVal Data_Medida As String, ByVal FK_MatrizCurricular As Integer, ByVal FK_Disciplina As Integer, ByVal NomeDisciplina As String, ByVal Descricao_Modalidade As String, ByVal Descricao_Avaliacao As String, ByVal Faltas_Justificadas As String, ByVal Faltas_Injustificadas As String)
        Me._PK_EstatutoAlunoProvaRecuperacao = PK_EstatutoAlunoProvaRecuperacao
        Me._FK_Matricula = FK_Matricula
        Me._Data_Medida = Data_Medida
        Me._FK_MatrizCurricular = FK_MatrizCurricular
        Me._FK_Disciplina = FK_Disciplina
        Me._NomeDisciplina = NomeDisciplina
        Me._Descricao_Modalidade = Descricao_Modalidade
        Me._Descricao_Avaliacao = Descricao_Avaliacao
        Me._Faltas_Justificadas = Faltas_Justificadas
        Me._Faltas_Injustificadas = Faltas_Injustificadas
    End Sub
#End Region

#Region "Propriedades"
    ''' <summary>
    ''' Plain pass-through accessor with no validation. The class has no logic that depends on this
    ''' key, so changing it affects only what readers of the object see.
    ''' </summary>
    Public Property PK_EstatutoAlunoProvaRecuperacao() As Integer
        Get
            Return Me._PK_EstatutoAlunoProvaRecuperacao
        End Get
        Set(ByVal value As Integer)
            Me._PK_EstatutoAlunoProvaRecuperacao = value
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
    Public Property Data_Medida() As String
        Get
            Return Me._Data_Medida
        End Get
        Set(ByVal value As String)
            Me._Data_Medida = value
        End Set
    End Property
    Public Property FK_MatrizCurricular() As Integer
        Get
            Return Me._FK_MatrizCurricular
        End Get
        Set(ByVal value As Integer)
            Me._FK_MatrizCurricular = value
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
    Public Property NomeDisciplina() As String
        Get
            Return Me._NomeDisciplina
        End Get
        Set(ByVal value As String)
            Me._NomeDisciplina = value
        End Set
    End Property
    Public Property Descricao_Modalidade() As String
        Get
            Return Me._Descricao_Modalidade
        End Get
        Set(ByVal value As String)
            Me._Descricao_Modalidade = value
        End Set
    End Property
    Public Property Descricao_Avaliacao() As String
        Get
            Return Me._Descricao_Avaliacao
        End Get
        Set(ByVal value As String)
            Me._Descricao_Avaliacao = value
        End Set
    End Property
    Public Property Faltas_Justificadas() As String
        Get
            Return Me._Faltas_Justificadas
        End Get
        Set(ByVal value As String)
            Me._Faltas_Justificadas = value
        End Set
    End Property
    Public Property Faltas_Injustificadas() As String
        Get
            Return Me._Faltas_Injustificadas
        End Get
        Set(ByVal value As String)
            Me._Faltas_Injustificadas = value
        End Set
    End Property
#End Region

End Class
End Namespace
