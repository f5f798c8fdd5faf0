' Holds a school's name, company and licensed-school text together with eight logos kept as raw
' bytes. Each logo has a paired Image property, and the byte property's setter stores the array
' and immediately rebuilds that Image through the ToWhiteImageIfEmpty extension. Only the byte
' arrays are backed by explicit fields; the Image properties are plain auto-properties that the
' setters overwrite.
Imports System.Drawing
Imports GalmelioMais.Core.Extensions

Namespace MyCache
    Public Class Escola
        ''' <summary>
        ''' Backing fields for the eight logo properties; each getter returns the exact array last
        ''' assigned, unconverted.
        ''' </summary>
        Private _LogotipoCentro As Byte()
        Private _LogotipoDireita As Byte()
        Private _LogotipoEsquerda As Byte()
        Private _LogotipoImagemRodape As Byte()
        Private _LogotipoMinisterioTrabalho As Byte()
        Private _LogotipoSoMinisterioTrabalho As Byte()
        Private _LogotipoMinisterioEducacao As Byte()
        Private _LogotipoSoMinisterioEducacao As Byte()

#Region "Propriedades"
        Public Property Nome As String
        Public Property Empresa As String
        Public Property EscolaLicenciada As String

        ''' <summary>
        ''' Derived from LogotipoCentro by its setter, but it is also publicly settable, so
        ''' assigning it directly leaves it out of step with the byte array until the next logo
        ''' assignment.
        ''' </summary>
        Public Property ImagemCentro As Image

        Public Property LogotipoCentro As Byte()
            Set(value As Byte())
                _LogotipoCentro = value
                ' Runs on every assignment, even of the same array, so the Image is rebuilt each
                ' time; the value reaches the extension as is, with no null check in this setter.
                Me.ImagemCentro = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoCentro
            End Get
        End Property

        Public Property ImagemDireita As Image
        Public Property LogotipoDireita As Byte()
            Set(value As Byte())
                _LogotipoDireita = value
                Me.ImagemDireita = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoDireita
            End Get
        End Property

        Public Property ImagemEsquerda As Image
        Public Property LogotipoEsquerda As Byte()
            Set(value As Byte())
                _LogotipoEsquerda = value
                Me.ImagemEsquerda = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoEsquerda
            End Get
        End Property

        Public Property ImagemRodape As Image
        Public Property LogotipoImagemRodape As Byte()
            Set(value As Byte())
                _LogotipoImagemRodape = value
                Me.ImagemRodape = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoImagemRodape
            End Get
        End Property

        ''' <summary>
        ''' Unlike the other pairs, this Image and the three that follow drop the "Imagem" prefix,
        ''' so the byte-to-image pairing is by the Logotipo name, not by matching suffixes.
        ''' </summary>
        Public Property MinisterioTrabalho As Image
        Public Property LogotipoMinisterioTrabalho As Byte()
            Set(value As Byte())
                _LogotipoMinisterioTrabalho = value
                Me.MinisterioTrabalho = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoMinisterioTrabalho
            End Get
        End Property

        Public Property SoMinisterioTrabalho As Image
        Public Property LogotipoSoMinisterioTrabalho As Byte()
            Set(value As Byte())
                _LogotipoSoMinisterioTrabalho = value
                Me.SoMinisterioTrabalho = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoSoMinisterioTrabalho
            End Get
        End Property

        Public Property MinisterioEducacao As Image
        Public Property LogotipoMinisterioEducacao As Byte()
            Set(value As Byte())
                _LogotipoMinisterioEducacao = value
                Me.MinisterioEducacao = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoMinisterioEducacao
            End Get
        End Property

        Public Property SoMinisterioEducacao As Image
        Public Property LogotipoSoMinisterioEducacao As Byte()
            Set(value As Byte())
                _LogotipoSoMinisterioEducacao = value
                Me.SoMinisterioEducacao = value.ToWhiteImageIfEmpty()
            End Set
            Get
                Return _LogotipoSoMinisterioEducacao
            End Get
        End Property
#End Region
    End Class
End Namespace
