' Builds the root paths of the three API entry points by putting Prefix into fixed templates with
' FormatWith, and builds the string again on each property read.
Imports System.Web
Imports GalmelioMais.Core.Extensions.StringExt
Imports GalmelioMais.Core.Utils

Public Class EndPointsManager

    ''' <summary>
    ''' Replaces {0} in every template below, so changing it moves all three roots together.
    ''' </summary>
    Public Const Prefix As String = ""

    Public Shared ReadOnly Property EntradaSchoolApp As String
        Get
            Return "/api/{0}schoolapp/".FormatWith(Prefix)
        End Get
    End Property

    Public Shared ReadOnly Property EntradaInovarApp As String
        Get
            Return "/api/{0}inovarapp/".FormatWith(Prefix)
        End Get
    End Property

    Public Shared ReadOnly Property EntradaInovarStudentId As String
        Get
            Return "/api/{0}studentIdentity/".FormatWith(Prefix)
        End Get
    End Property


End Class
