' Web-service client namespaces imported by MenuSumarios (service references of the web project).
' None of their proxy members is called by the program, so they hold no types.
Namespace WebSolutions
End Namespace

Namespace WScanDocumentos
End Namespace

Namespace RecorrenCom
End Namespace
