Namespace DALDTOs
''' <summary>
''' Has the same members as DTOLogotiposRelatorios but keeps each image as a raw byte array instead
''' of an Image. Nothing here decodes or validates the bytes, and there is nothing to dispose.
''' </summary>
Public Class DTOLogotiposRelatoriosByte

#Region "Atributos"
    Private _Logotipo_Escola As Byte()
    Private _Logotipo_ME As Byte()
    Private _Logotipo_FSE As Byte()
    Private _Logotipo_MT As Byte()
    Private _LogotipoEscola_Direita As Boolean
#End Region

#Region "Construtores"
    ''' <summary>
    ''' All arrays start as Nothing and the flag as False. A reader must treat Nothing as no image,
    ''' which is not the same as an empty array.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The arrays are stored by reference, not copied. Writing into an array after passing it in
    ''' also changes what this object returns.
    ''' </summary>
    Public Sub New(ByVal Logotipo_Escola As Byte(), ByVal Logotipo_ME As Byte(), ByVal Logotipo_FSE As Byte(), ByVal Logotipo_MT As Byte(), ByVal LogotipoEscola_Direita As Boolean)
        Me._Logotipo_Escola = Logotipo_Escola
        Me._Logotipo_ME = Logotipo_ME
        Me._Logotipo_FSE = Logotipo_FSE
        Me._Logotipo_MT = Logotipo_MT
        Me._LogotipoEscola_Direita = LogotipoEscola_Direita
    End Sub
#End Region

#Region "Propriedades"
    ''' <summary>
    ''' Returns the stored array itself, so a caller that modifies the returned bytes modifies this
    ''' object's contents.
    ''' </summary>
    Public Property Logotipo_Escola() As Byte()
        Get
            Return Me._Logotipo_Escola
        End Get
        Set(ByVal value As Byte())
            Me._Logotipo_Escola = value
        End Set
    End Property
    Public Property Logotipo_ME() As Byte()
        Get
            Return Me._Logotipo_ME
        End Get
        Set(ByVal value As Byte())
            Me._Logotipo_ME = value
        End Set
    End Property
    Public Property Logotipo_FSE() As Byte()
        Get
            Return Me._Logotipo_FSE
        End Get
        Set(ByVal value As Byte())
            Me._Logotipo_FSE = value
        End Set
    End Property
    Public Property Logotipo_MT() As Byte()
        Get
            Return Me._Logotipo_MT
        End Get
        Set(ByVal value As Byte())
            Me._Logotipo_MT = value
        End Set
    End Property
    Public Property LogotipoEscola_Direita() As Boolean
        Get
            Return Me._LogotipoEscola_Direita
        End Get
        Set(ByVal value As Boolean)
            Me._LogotipoEscola_Direita = value
        End Set
    End Property
#End Region

End Class
End Namespace
