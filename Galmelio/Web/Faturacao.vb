Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common.Resources

' Stands in for the maker's billing module (Faturacao): billing is an outside paid service that can't be had here,
' so its access check always answers that the school has no billing, and its screens only say so.
Namespace Faturacao

    ''' <summary>
    ''' Carries a person's id, the student key it belongs to, the name, the NIF and any further
    ''' values; the constructor sets all five properties in one statement.
    ''' </summary>
    Public Class Responsavel
        Public Property Id As Integer
        Public Property FkAluno As Integer
        Public Property Nome As String
        Public Property Nif As String
        Public Property Valores As Object()
        ''' <summary>
        ''' Valores is a ParamArray, so a call with only the four named arguments stores an empty
        ''' array rather than Nothing.
        ''' </summary>
        Public Sub New(id As Integer, fkAluno As Integer, nome As String, nif As String, ParamArray valores As Object())
            Me.Id = id : Me.FkAluno = fkAluno : Me.Nome = nome : Me.Nif = nif : Me.Valores = valores
        End Sub
    End Class

    Namespace DTOs
        ''' <summary>
        ''' Declares no members, so an instance holds no data.
        ''' </summary>
        Public Class AtividadesExtraAluno
        End Class
    End Namespace

    Namespace ExternalServices.Domain
        ''' <summary>
        ''' Student record whose constructor fills eleven properties; SituacaoAbr, DataSituacao and
        ''' AnoEscolarDescricao stay Nothing until a caller assigns them.
        ''' </summary>
        Public Class DadosAluno
            Public Property Id As Integer
            Public Property Nome As String
            Public Property Morada As String
            Public Property Localidade As String
            Public Property CodigoPostal As String
            Public Property Telefone As String
            Public Property NIF As String
            Public Property NumProcesso As String
            Public Property Turma As String
            Public Property AnoEscolar As String
            Public Property NIFFaturacao As String
            Public Property SituacaoAbr As String
            ''' <summary>
            ''' Typed Object, so it may hold a date, another value or Nothing, and readers must
            ''' check and convert it themselves.
            ''' </summary>
            Public Property DataSituacao As Object
            Public Property AnoEscolarDescricao As String
            Public Sub New(id As Integer, nome As String, morada As String, localidade As String, codigoPostal As String, telefone As String,
                           nif As String, numProcesso As String, turma As String, anoEscolar As String, nifFaturacao As String)
                Me.Id = id : Me.Nome = nome : Me.Morada = morada : Me.Localidade = localidade : Me.CodigoPostal = codigoPostal : Me.Telefone = telefone
                Me.NIF = nif : Me.NumProcesso = numProcesso : Me.Turma = turma : Me.AnoEscolar = anoEscolar : Me.NIFFaturacao = nifFaturacao
            End Sub
        End Class

        ''' <summary>
        ''' Mail account settings with no constructor: Porta starts at 0, SSL at False and the three
        ''' strings at Nothing until they are set.
        ''' </summary>
        Public Class DadosEmailAlunos
            Public Property Login As String
            Public Property PassWord As String
            Public Property Porta As Integer
            Public Property SMTP As String
            Public Property SSL As Boolean
        End Class
    End Namespace

    Namespace ExternalServices.WebServiceFaturacao
        Public Class WsGerais
            ''' <summary>Whether the school (by NIF) has the paid billing menu: never, here.</summary>
            Public Function NifTemAcessoMenuFaturacao(nif As Object) As Boolean
                ' The nif argument is not read, so any value, Nothing included, gives the same
                ' answer. Callers that gate the menu on this result always take the no-billing
                ' path.
                Return False
            End Function
        End Class
    End Namespace

    Namespace Web
        Public Module Variaveis
            ''' <summary>
            ''' The body is empty: the flags, NIF and mail settings passed in are not stored, so
            ''' calling it changes no state.
            ''' </summary>
            Public Sub DefineVariaveis(galmelio As Boolean, administrador As Boolean, nif As Object, servicos As Boolean, dadosEmail As ExternalServices.Domain.DadosEmailAlunos)
            End Sub
        End Module

        ''' <summary>
        ''' Shared image handles for the grid cell buttons and the search icon; each stays Nothing
        ''' until some code assigns it.
        ''' </summary>
        Public Module StylerInit
            Public Property ImgEditCellDG As ResourceHandle
            Public Property ImgDeleteCellDG As ResourceHandle
            Public Property ImgCopyCellDG As ResourceHandle
            Public Property ImgPrintCellDG As ResourceHandle
            Public Property ImgErrorCellDG As ResourceHandle
            Public Property ImgOkVerdeCellDG As ResourceHandle
            Public Property ImgLupaProcurar As ResourceHandle
        End Module

        ''' <summary>The student billing screen: without billing it only says the school has none.</summary>
        Public Class MenuFaturacao
            Inherits UserControl
            Public Sub New()
                Controls.Add(New Label With {.Text = "A escola não tem o serviço de faturação.", .Dock = DockStyle.Top})
            End Sub
            ''' <summary>
            ''' Accepts any arguments and ignores them, so the control keeps showing only the label
            ''' added in the constructor.
            ''' </summary>
            Public Sub PopulateForm(ParamArray args As Object())
            End Sub
        End Class

        Public Class MenuFaturacaoDiversos
            Inherits MenuFaturacao
            ''' <summary>
            ''' Starts as Nothing; it must be assigned before any lookup, or the lookup fails with a
            ''' null reference.
            ''' </summary>
            Public Property DcAlunos As Dictionary(Of Integer, ExternalServices.Domain.DadosAluno)
        End Class
    End Namespace
End Namespace
