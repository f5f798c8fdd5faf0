''' <summary>
''' Contract for an update step that reports a version number and runs against a path.
''' </summary>
Public Interface IUpdate
    Function Version() As Int32
    Sub Run(ByVal path As String)

End Interface
