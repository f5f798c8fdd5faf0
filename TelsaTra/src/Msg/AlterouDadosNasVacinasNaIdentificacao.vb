' Signal with no payload, identified only by its type and source.
Namespace Msg
Public Class AlterouDadosNasVacinasNaIdentificacao
    Inherits GalmelioMais.Core.Bus.MessageBase

    Public Sub New(source As String)
        MyBase.New(source)
    End Sub

End Class

End Namespace
