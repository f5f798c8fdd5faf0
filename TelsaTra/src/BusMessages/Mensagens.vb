' Defines the messages passed over the bus, each deriving from MessageBase and handing its source
' string to the base constructor before anything else. Classes with no fields act as plain
' signals, told apart only by their type and source. The others copy their constructor arguments
' into private fields once, and read-only properties expose them. Nothing changes those fields
' after construction, so a receiver sees exactly the values the sender passed.
Namespace BusMessages
''' <summary>
''' Carries the id of the student whose photo name changed and the string naming the control that
''' sent the request, so a receiver can compare that string with its own.
''' </summary>
Public Class AlteraNomeFotoAluno
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _IDAluno As Integer
    Private _ControloQueEnviouPedido As String

    ''' <summary>
    ''' The _IDAlunoAlterado argument ends up in IDAluno; VB requires MyBase.New to be the first
    ''' statement, so the source is set before either field.
    ''' </summary>
    Public Sub New(ByVal source As String, ByVal _IDAlunoAlterado As Integer, ByVal ControloQueEnviouPedido As String)
        MyBase.New(source)
        _IDAluno = _IDAlunoAlterado
        _ControloQueEnviouPedido = ControloQueEnviouPedido
    End Sub

    Public ReadOnly Property IDAluno As Integer
        Get
            Return _IDAluno
        End Get
    End Property

    Public ReadOnly Property ControloQueEnviouPedido As String
        Get
            Return _ControloQueEnviouPedido
        End Get
    End Property

End Class

''' <summary>
''' Signal with no payload: a receiver learns only that a course was deleted, not which one.
''' </summary>
Public Class CursoApagado
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(Source As String)
        MyBase.New(Source)
    End Sub

End Class


''' <summary>
''' Carries only the integer id of the created course, read back through idNovoCurso.
''' </summary>
Public Class NovoCursoCriado
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _idNovoCurso As Integer

    Public Sub New(ByVal Source As String, ByVal IDNovoCurso As Integer)
        MyBase.New(Source)
        _idNovoCurso = IDNovoCurso
    End Sub

    Public ReadOnly Property idNovoCurso As Integer
        Get
            Return _idNovoCurso
        End Get
    End Property

End Class

''' <summary>
''' Signal with no payload for a change to the exam calendar.
''' </summary>
Public Class AlteraCalendarioProvas
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class



''' <summary>
''' Signal with no payload; receivers must reload whatever subject and module data they show.
''' </summary>
Public Class AlteraDisciplinasModulosEpocaRecup
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class

''' <summary>
''' Signal with no payload; the newly active recovery period is not carried and must be read
''' elsewhere.
''' </summary>
Public Class AlteraEpocaRecuperacaoActiva
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class

''' <summary>
''' Carries the attendance record id and a flag telling whether the record was newly created or
''' edited.
''' </summary>
Public Class DadosAssiduidadeAlterados
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _IDAssiduidadeFCT As Integer
    Private _Novo As Boolean

    ''' <summary>
    ''' Arguments are stored unchanged; no check is made that the id exists or that Novo matches its
    ''' state.
    ''' </summary>
    Public Sub New(source As String, _IDAssiduidadeAlunoFCT As Integer, Novo As Boolean)
        MyBase.New(source)
        _IDAssiduidadeFCT = _IDAssiduidadeAlunoFCT
        _Novo = Novo
    End Sub

    Public ReadOnly Property IDAssiduidadeFCT As Integer
        Get
            Return _IDAssiduidadeFCT
        End Get
    End Property
    Public ReadOnly Property Novo As Boolean
        Get
            Return _Novo
        End Get
    End Property

End Class

Public Class DadosAvaliacaoFCTAlterados
    Inherits GalmelioMais.Core.Bus.MessageBase

    ''' <summary>
    ''' Declared Double, but the constructor takes an Integer, which widens on assignment: an id of
    ''' 42 is stored and returned as 42.0.
    ''' </summary>
    Private _idMatriculaFCT As Double
    Private _NotaFCT As Double
    ''' <summary>
    ''' Kept as text exactly as the caller formatted it; no date parsing or validation happens here.
    ''' </summary>
    Private _DataNotaFCT As String
    Private _NotaFinalFCT As Double

    ''' <summary>
    ''' Assignment order does not matter, since each argument goes to its own field and none depends
    ''' on another.
    ''' </summary>
    Public Sub New(source As String, _idLinhaMatriculaAlunoFCT As Integer, _NotaAlunoFCT As Double, _DataNotaAlunoFCT As String, ByVal _NotaFinalAlunoFCT As Double)
        MyBase.New(source)
        _NotaFCT = _NotaAlunoFCT
        _DataNotaFCT = _DataNotaAlunoFCT
        _idMatriculaFCT = _idLinhaMatriculaAlunoFCT
        _NotaFinalFCT = _NotaFinalAlunoFCT
    End Sub

    Public ReadOnly Property idMatriculaFCT As Double
        Get
            Return _idMatriculaFCT
        End Get
    End Property
    Public ReadOnly Property NotaFCT As Double
        Get
            Return _NotaFCT
        End Get
    End Property
    Public ReadOnly Property DataNotaFCT As String
        Get
            Return _DataNotaFCT
        End Get
    End Property
    Public ReadOnly Property NotaFinalFCT As Double
        Get
            Return _NotaFinalFCT
        End Get
    End Property
End Class

''' <summary>
''' Carries the company data as passed in, exposed unchanged through DadosEmpresa.
''' </summary>
Public Class DadosEmpresaAlterados
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _DadosEmpresa As Empresa

    Public Sub New(ByVal Source As String, _Empresa As Empresa)
        MyBase.New(Source)
        _DadosEmpresa = _Empresa
    End Sub
    Public ReadOnly Property DadosEmpresa As Empresa
        Get
            Return _DadosEmpresa
        End Get
    End Property
End Class

''' <summary>
''' Carries only the enrollment id whose internship data changed.
''' </summary>
Public Class DadosEstagioAlunoFCTAlterados
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _IDMatriculaFCT As Integer

    Public Sub New(source As String, _IDMatriculaAlunoFCT As Integer)
        MyBase.New(source)
        _IDMatriculaFCT = _IDMatriculaAlunoFCT

    End Sub

    Public ReadOnly Property IDMatriculaFCT As Integer
        Get
            Return _IDMatriculaFCT
        End Get
    End Property
End Class


''' <summary>
''' Signal with no payload; the new company's id is not included.
''' </summary>
Public Class NovaEmpresaCriada
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(ByVal Source As String)
        MyBase.New(Source)
    End Sub

End Class

''' <summary>
''' Signal with no payload for a change of the active school year.
''' </summary>
Public Class AlteraAnoLectivoActivo
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class

''' <summary>
''' Signal with no payload; receivers must reread the settings they depend on.
''' </summary>
Public Class AlteraConfiguracoes
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class

''' <summary>
''' Signal with no payload; the new teacher is not identified.
''' </summary>
Public Class InseriuNovoDocente
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class


''' <summary>
''' Signal with no payload for showing the administrative menu.
''' </summary>
Public Class VisualizarMenuAdministrativo
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class

''' <summary>
''' Signal with no payload for showing the teacher menu.
''' </summary>
Public Class VisualizarMenuDocente
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class

''' <summary>
''' Carries the subject id, the module enrollment line id and a flag telling whether the change
''' touched the qualifications grade.
''' </summary>
Public Class AlterouNotaModulo
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _IDDisciplina As Integer
    Private _IDLinhaMatriculaModulo As Integer
    Private _AlterouNota_Habilitacoes As Boolean

    Public Sub New(source As String, _IDDisciplinaAlterada As Integer, _IDLinhaMatriculaModuloAlterada As Integer, _AlterouNotaHabilitacoes As Boolean)
        MyBase.New(source)
        _IDDisciplina = _IDDisciplinaAlterada
        _IDLinhaMatriculaModulo = _IDLinhaMatriculaModuloAlterada
        _AlterouNota_Habilitacoes = _AlterouNotaHabilitacoes
    End Sub

    Public ReadOnly Property IDDisciplina As Integer
        Get
            Return _IDDisciplina
        End Get
    End Property

    Public ReadOnly Property IDLinhaMatriculaModulo As Integer
        Get
            Return _IDLinhaMatriculaModulo
        End Get
    End Property

    Public ReadOnly Property AlterouNota_Habilitacoes As Boolean
        Get
            Return _AlterouNota_Habilitacoes
        End Get
    End Property

End Class

''' <summary>
''' Carries the id of the deleted enrollment.
''' </summary>
Public Class ApagaMatricula
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _IDMatricula As Integer

    Public Sub New(source As String, _IDMatriculaApagada As Integer)
        MyBase.New(source)
        _IDMatricula = _IDMatriculaApagada
    End Sub

    Public ReadOnly Property IDMatricula As Integer
        Get
            Return _IDMatricula
        End Get
    End Property

End Class

''' <summary>
''' Carries the final project enrollment id and its grade as a Double.
''' </summary>
Public Class DadosRegistoPAPAlterados
    Inherits GalmelioMais.Core.Bus.MessageBase

    Private _IDMatriculaPAP As Integer
    Private _NotaPAP As Double

    Public Sub New(source As String, _IDMatriculaAlunoPAP As Integer, _NotaAlunoPAP As Double)
        MyBase.New(source)
        _IDMatriculaPAP = _IDMatriculaAlunoPAP
        _NotaPAP = _NotaAlunoPAP
    End Sub

    Public ReadOnly Property IDMatriculaPAP As Integer
        Get
            Return _IDMatriculaPAP
        End Get
    End Property

    Public ReadOnly Property NotaPAP As Double
        Get
            Return _NotaPAP
        End Get
    End Property
End Class

End Namespace
