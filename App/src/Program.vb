''' <summary>
''' The updater's start: applies every IUpdate step of this program, in version order, to the
''' Web.config whose path is given.
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim passos = GetType(IUpdate).Assembly.GetTypes().
            Where(Function(t) t.IsClass AndAlso GetType(IUpdate).IsAssignableFrom(t)).
            Select(Function(t) CType(Activator.CreateInstance(t), IUpdate))
        For Each passo In passos.OrderBy(Function(p) p.Version())
            passo.Run(args(0))
        Next
    End Sub
End Module
