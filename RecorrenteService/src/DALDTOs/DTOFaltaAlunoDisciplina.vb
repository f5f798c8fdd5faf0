Namespace DALDTOs
''' <summary>
''' Holds two keys and four Integer counters for one discipline. There is no total property, so a
''' caller needing the sum adds the four counters itself, for example 2 + 1 + 3 + 4 = 10.
''' </summary>
Public Class DTOFaltaAlunoDisciplina

#Region "Atributos"
    Private _FK_Disciplina As Integer
    Private _FK_GrupoOpcaoDisciplinar As Integer
    Private _NFaltasMaterial As Integer
    Private _NFaltasDisciplinar As Integer
    Private _NFaltasInjustificadas As Integer
    ''' <summary>
    ''' Field and property keep the spelling Justifucadas. Code binding by name, such as data
    ''' readers or reflection, must use this exact spelling.
    ''' </summary>
    Private _NFaltasJustifucadas As Integer
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Every counter and key starts at 0, so an unfilled instance looks like a discipline with no
    ''' absences.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Six positional Integers. Any two can be swapped without a compile error, so the argument
    ''' order decides which counter each value lands in.
    ''' </summary>
    Public Sub New(ByVal FK_Disciplina As Integer, ByVal FK_GrupoOpcaoDisciplinar As Integer, ByVal NFaltasMaterial As Integer, ByVal NFaltasDisciplinar As Integer, ByVal NFaltasInjustificadas As Integer, ByVal NFaltasJustifucadas As Integer)
        Me._FK_Disciplina = FK_Disciplina
        Me._FK_GrupoOpcaoDisciplinar = FK_GrupoOpcaoDisciplinar
        Me._NFaltasMaterial = NFaltasMaterial
        Me._NFaltasDisciplinar = NFaltasDisciplinar
        Me._NFaltasInjustificadas = NFaltasInjustificadas
        Me._NFaltasJustifucadas = NFaltasJustifucadas
    End Sub
#End Region

#Region "Propriedades"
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
    ''' <summary>
    ''' Setters accept any Integer, including negatives; nothing clamps a counter or keeps it
    ''' consistent with the others.
    ''' </summary>
    Public Property NFaltasMaterial() As Integer
        Get
            Return Me._NFaltasMaterial
        End Get
        Set(ByVal value As Integer)
            Me._NFaltasMaterial = value
        End Set
    End Property
    Public Property NFaltasDisciplinar() As Integer
        Get
            Return Me._NFaltasDisciplinar
        End Get
        Set(ByVal value As Integer)
            Me._NFaltasDisciplinar = value
        End Set
    End Property
    Public Property NFaltasInjustificadas() As Integer
        Get
            Return Me._NFaltasInjustificadas
        End Get
        Set(ByVal value As Integer)
            Me._NFaltasInjustificadas = value
        End Set
    End Property
    Public Property NFaltasJustifucadas() As Integer
        Get
            Return Me._NFaltasJustifucadas
        End Get
        Set(ByVal value As Integer)
            Me._NFaltasJustifucadas = value
        End Set
    End Property
#End Region

End Class
End Namespace
