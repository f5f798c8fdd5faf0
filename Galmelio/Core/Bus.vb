Namespace GalmelioMais.Core.Bus

    ''' <summary>Who a handler is: messages of a session reach the handlers whose Identity is that session id.</summary>
    Public Interface IInstance
        ReadOnly Property Identity As String
    End Interface

    Public Interface IHandle(Of T)
        Inherits IInstance
        Sub React(message As T)
    End Interface

    ''' <summary>A bus message; Source is the session id (identity) it is meant for.</summary>
    Public MustInherit Class MessageBase
        Public ReadOnly Property Source As String

        Protected Sub New(source As String)
            Me.Source = source
        End Sub
    End Class

    ''' <summary>
    ''' The bus, holding its handlers by weak reference so a closed form is not kept alive.
    ''' Publish reaches the live handlers registered for the message type; a MessageBase only
    ''' reaches those whose Identity equals its Source.
    ''' </summary>
    Public Class WeakReferenceBus
        Private Shared ReadOnly _instance As New WeakReferenceBus
        Private ReadOnly _handlers As New List(Of Tuple(Of Type, WeakReference))

        Public Shared Function Instance() As WeakReferenceBus
            Return _instance
        End Function

        Public Sub Register(Of T)(handler As IHandle(Of T))
            SyncLock _handlers
                Purge()
                If Not _handlers.Any(Function(h) h.Item1 Is GetType(T) AndAlso h.Item2.Target Is handler) Then
                    _handlers.Add(Tuple.Create(GetType(T), New WeakReference(handler)))
                End If
            End SyncLock
        End Sub

        Public Sub Publish(Of T)(message As T)
            Dim source = TryCast(message, MessageBase)?.Source
            Dim targets As List(Of IHandle(Of T))
            SyncLock _handlers
                Purge()
                targets = _handlers.Where(Function(h) h.Item1 Is GetType(T)).Select(Function(h) TryCast(h.Item2.Target, IHandle(Of T))).
                    Where(Function(h) h IsNot Nothing AndAlso (source Is Nothing OrElse h.Identity = source)).ToList()
            End SyncLock
            For Each h In targets
                h.React(message)
            Next
        End Sub

        ''' <summary>Drops every handler registered under this identity (a session that starts over).</summary>
        Public Sub ClearFor(identity As String)
            SyncLock _handlers
                _handlers.RemoveAll(Function(h) Not h.Item2.IsAlive OrElse CType(h.Item2.Target, IInstance).Identity = identity)
            End SyncLock
        End Sub

        Private Sub Purge()
            _handlers.RemoveAll(Function(h) Not h.Item2.IsAlive)
        End Sub
    End Class

    ''' <summary>The bus as the programs call it: Bus.Register, Bus.Publish, Bus.ClearFor.</summary>
    Public Module Bus
        Public Sub Register(Of T)(handler As IHandle(Of T))
            WeakReferenceBus.Instance().Register(handler)
        End Sub

        Public Sub Publish(Of T)(message As T)
            WeakReferenceBus.Instance().Publish(message)
        End Sub

        Public Sub ClearFor(identity As String)
            WeakReferenceBus.Instance().ClearFor(identity)
        End Sub
    End Module

End Namespace
