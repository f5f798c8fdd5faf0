Namespace DALDTOs
    ''' <summary>
    ''' Carries one student's identity document type and number, name, process number and class. No
    ''' property checks its value, so strings may be Nothing.
    ''' </summary>
    Public Class DTOAlunoParaENES
        ''' <summary>
        ''' Each Integer field stays 0 until it is assigned. The only constructor assigns all eight
        ''' fields, but a caller may still pass 0 or Nothing.
        ''' </summary>
        Private _IDTipoDoc As Integer
        Private _TipoDoc As String
        Private _NumeroDocIdent As String
        Private _Nome As String
        Private _IDAluno As Integer
        Private _Processo As Integer


        Public Property IDTipoDoc As Integer
            Get
                Return _IDTipoDoc
            End Get
            Set(value As Integer)
                _IDTipoDoc = value
            End Set
        End Property

        ''' <summary>
        ''' TipoDoc and NumeroDocIdent are stored exactly as given. A document number therefore
        ''' keeps any leading zeros or spaces the caller passes.
        ''' </summary>
        Public Property TipoDoc As String
            Get
                Return _TipoDoc
            End Get
            Set(value As String)
                _TipoDoc = value
            End Set
        End Property

        Public Property NumeroDocIdent As String
            Get
                Return _NumeroDocIdent
            End Get
            Set(value As String)
                _NumeroDocIdent = value
            End Set
        End Property

        Public Property Nome As String
            Get
                Return _Nome
            End Get
            Set(value As String)
                _Nome = value
            End Set
        End Property

        ''' <summary>
        ''' The constructor takes the key from pkAluno and the process number from numeroProcesso.
        ''' Both are Integers, so swapping these two arguments compiles without a warning.
        ''' </summary>
        Public Property IDAluno As Integer
            Get
                Return _IDAluno
            End Get
            Set(value As Integer)
                _IDAluno = value
            End Set
        End Property

        Public Property Processo As Integer
            Get
                Return _Processo
            End Get
            Set(value As Integer)
                _Processo = value
            End Set
        End Property

        ''' <summary>
        ''' The class fields sit beside their own properties rather than with the fields above. The
        ''' constructor fills Turma from designacaoTurma and IDTurma from pkTurma.
        ''' </summary>
        Private _Turma As String
        Public Property Turma As String
            Get
                Return _Turma
            End Get
            Set(value As String)
                _Turma = value
            End Set
        End Property

        Private _IDTurma As Integer
        Public Property IDTurma As Integer
            Get
                Return _IDTurma
            End Get
            Set(value As Integer)
                _IDTurma = value
            End Set
        End Property

        ''' <summary>
        ''' Arguments are matched by position. The class key is the last parameter even though it is
        ''' assigned first, so callers must follow this parameter order.
        ''' </summary>
        Public Sub New(pkTipoDoc As Integer, designacaoTipoDoc As String, docIdent As String, nomeAluno As String, pkAluno As Integer, numeroProcesso As Integer, designacaoTurma As String, pkTurma As Integer)
            ' The order of these assignments has no effect, because each setter only stores its
            ' value and none reads another property. A new property can be set anywhere in this
            ' list.
            Me.IDTurma = pkTurma
            Me.IDTipoDoc = pkTipoDoc
            Me.TipoDoc = designacaoTipoDoc
            Me.NumeroDocIdent = docIdent
            Me.Nome = nomeAluno
            Me.IDAluno = pkAluno
            Me.Processo = numeroProcesso
            Me.Turma = designacaoTurma
        End Sub
    End Class
End Namespace
