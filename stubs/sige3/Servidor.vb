' Stand-in for the SIGE3 web service (SIGE3WebService.asmx, SOAP 1.1, namespace http://tempuri.org/).
' Answers the operations the program calls (years, cycles, regimes, support tiers, groups, schools,
' classes, users, photos, version) from its own data, and keeps what it is sent: in memory and in
' <pasta>/sige3.xml (photos in <pasta>/fotos). Start: mono Sige3StandIn.exe [porta=8036] [pasta=./sige3-dados]
Imports System.Net
Imports System.Xml.Linq

Public Class Servidor
    Private Shared ReadOnly T As XNamespace = "http://tempuri.org/"
    Private Shared ReadOnly S As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly _listener As New HttpListener
    Private ReadOnly _pasta As String
    Private ReadOnly _trinco As New Object
    ''' <summary>The stored data: one element per list (Ano, Ciclo, RegimeEnsino, Escalao, Grupo, Establecimento, Turma, Utilizador).</summary>
    Public ReadOnly Property Dados As XElement
    Public ReadOnly Property Porta As Integer

    Public Sub New(porta As Integer, pasta As String)
        _Porta = porta
        _pasta = IO.Path.GetFullPath(pasta)
        IO.Directory.CreateDirectory(IO.Path.Combine(_pasta, "fotos"))
        Dim ficheiro = IO.Path.Combine(_pasta, "sige3.xml")
        _Dados = If(IO.File.Exists(ficheiro), XElement.Load(ficheiro), DadosIniciais())
        _listener.Prefixes.Add("http://127.0.0.1:" & porta & "/")
    End Sub

    ''' <summary>A new SIGE3: the years, cycles, regimes, tiers, the students' group and one school.</summary>
    Private Shared Function DadosIniciais() As XElement
        Return New XElement("SIGE3",
            lista("Ano", item("WSAno", 1, "10", New XElement(T + "ExternalID", "")), item("WSAno", 2, "11", New XElement(T + "ExternalID", "")), item("WSAno", 3, "12", New XElement(T + "ExternalID", ""))),
            lista("Ciclo", item("WSCiclo", 1, "Ensino Básico"), item("WSCiclo", 2, "Ensino Secundário"), item("WSCiclo", 3, "Ensino Recorrente")),
            lista("RegimeEnsino", item("WSRegimeEnsino", 1, "Diurno"), item("WSRegimeEnsino", 2, "Recorrente")),
            lista("Escalao", item("WSEscalao", 1, "Escalão Normal"), item("WSEscalao", 2, "Escalão A"), item("WSEscalao", 3, "Escalão B")),
            lista("Grupo", item("WSUtilizadorGrupo", 1, "Professores", New XElement(T + "Tipo", "professor")), item("WSUtilizadorGrupo", 2, "Alunos", New XElement(T + "Tipo", "aluno"))),
            lista("Establecimento", item("WSEstablecimento", 1, "Escola", New XElement(T + "IDMISI", "000000"))),
            lista("Turma"), lista("Utilizador"))
    End Function

    Private Shared Function lista(nome As String, ParamArray itens() As XElement) As XElement
        Return New XElement(nome, itens)
    End Function

    Private Shared Function item(tipo As String, id As Integer, nome As String, ParamArray extra() As XElement) As XElement
        Return New XElement(T + tipo, New XElement(T + "ID", id), New XElement(T + "Nome", nome), extra)
    End Function

    Public Sub Iniciar()
        _listener.Start()
        Dim t As New Threading.Thread(AddressOf Ciclo) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub Parar()
        _listener.Close()
    End Sub

    Private Sub Ciclo()
        While _listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = _listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Try
                Dim pedido = XDocument.Load(ctx.Request.InputStream)
                Dim op = pedido.Root.Element(S + "Body").Elements.First
                Dim resultado As Object
                SyncLock _trinco
                    resultado = Executa(op.Name.LocalName, op, ctx.Request.Headers("token"))
                End SyncLock
                Dim r As New XElement(T + (op.Name.LocalName & "Response"))
                If resultado IsNot Nothing Then r.Add(New XElement(T + (op.Name.LocalName & "Result"), resultado))
                Responde(ctx, 200, New XDocument(New XElement(S + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", S), New XElement(S + "Body", r))))
            Catch ex As Exception
                Responde(ctx, 500, New XDocument(New XElement(S + "Envelope", New XElement(S + "Body", New XElement(S + "Fault",
                    New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))))))
            End Try
        End While
    End Sub

    Private Shared Sub Responde(ctx As HttpListenerContext, estado As Integer, doc As XDocument)
        Dim b = Text.Encoding.UTF8.GetBytes(doc.Declaration?.ToString & doc.ToString(SaveOptions.DisableFormatting))
        ctx.Response.StatusCode = estado
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.OutputStream.Write(b, 0, b.Length)
        ctx.Response.Close()
    End Sub

    Private Function ListaDe(nome As String) As XElement
        Return Dados.Element(nome)
    End Function

    Private Shared Function Copia(e As XElement) As IEnumerable(Of XElement)
        Return e.Elements.Select(Function(x) Normaliza(x))
    End Function

    ''' <summary>The element and its children in the tempuri namespace, without xsi attributes.</summary>
    Private Shared Function Normaliza(e As XElement) As XElement
        If e.HasElements Then Return New XElement(T + e.Name.LocalName, e.Elements.Select(Function(x) Normaliza(x)))
        Return New XElement(T + e.Name.LocalName, e.Value)
    End Function

    Private Function Procura(lista As String, campo As String, valor As String) As XElement
        Return ListaDe(lista).Elements.FirstOrDefault(Function(x) CStr(x.Element(T + campo)) = valor)
    End Function

    Private Function NovoID(lista As String) As Integer
        Return ListaDe(lista).Elements.Select(Function(x) CInt(x.Element(T + "ID"))).DefaultIfEmpty(0).Max + 1
    End Function

    ''' <summary>Adds (nova) or replaces (by ID) an item of a list; gives its ID.</summary>
    Private Function Grava(lista As String, tipo As String, dados As XElement, nova As Boolean) As Integer
        Dim item As New XElement(T + tipo, Copia(dados))
        Dim id As Integer = If(item.Element(T + "ID") Is Nothing, 0, CInt(item.Element(T + "ID")))
        Dim existente = If(nova OrElse id = 0, Nothing, Procura(lista, "ID", CStr(id)))
        If existente Is Nothing Then
            id = NovoID(lista)
            item.SetElementValue(T + "ID", id)
            ListaDe(lista).Add(item)
        Else
            For Each c In item.Elements.ToList
                existente.SetElementValue(c.Name, Nothing)
                existente.Add(c)
            Next
        End If
        Return id
    End Function

    Private Shared Function Resultado(ok As Boolean, valor As Integer) As XElement()
        Return {New XElement(T + "Ok", ok.ToString.ToLower), New XElement(T + "Value", valor), New XElement(T + "Mensagem", "")}
    End Function

    Private Sub Guarda()
        Dados.Save(IO.Path.Combine(_pasta, "sige3.xml"))
    End Sub

    ''' <summary>Runs one operation; gives the content of its Result element (Nothing: no result).</summary>
    Private Function Executa(op As String, p As XElement, token As String) As Object
        Dim arg = Function(n As String) CStr(p.Element(T + n))
        Dim utilizador = Function() Procura("Utilizador", "ID", arg("utilizadorID"))
        Dim simples = Function(nomeLista As String) ListaDe(nomeLista).Elements.Select(Function(x) Normaliza(x))
        Select Case op
            Case "GetDatabaseVersion" : Return "3.36.0.1"
            Case "GetAllAno" : Return simples("Ano")
            Case "GetAllCiclo" : Return simples("Ciclo")
            Case "GetAllRegimeEnsino" : Return simples("RegimeEnsino")
            Case "GetAllEscalao" : Return simples("Escalao")
            Case "GetAllGrupo" : Return simples("Grupo")
            Case "GetAllEstablecimento" : Return simples("Establecimento")
            Case "GetAllTurma" : Return simples("Turma")
            Case "GetCiclo" : Return Procura("Ciclo", "ID", arg("id"))?.Elements.Select(Function(x) Normaliza(x))
            Case "GetTurma" : Return Procura("Turma", "ID", arg("id"))?.Elements.Select(Function(x) Normaliza(x))
            Case "GetTurmaByExternalID" : Return Procura("Turma", "ExternalID", arg("externalID"))?.Elements.Select(Function(x) Normaliza(x))
        End Select
        Dim r As Object
        Select Case op
            Case "SalvarAno" : r = Resultado(True, Grava("Ano", "WSAno", p.Element(T + "ano"), arg("novo") = "true"))
            Case "SalvarTurma" : r = Resultado(True, Grava("Turma", "WSTurma", p.Element(T + "turma"), arg("nova") = "true"))
            Case "SalvarUtilzador2"
                Dim u = p.Element(T + "utilizador")
                Dim existente = Procura("Utilizador", "ExternalID", CStr(u.Element(T + "ExternalID")))
                If existente IsNot Nothing Then u.SetElementValue(T + "ID", CStr(existente.Element(T + "ID")))
                Dim id = Grava("Utilizador", "WSUtilizador", u, existente Is Nothing)
                Procura("Utilizador", "ID", CStr(id)).SetElementValue(T + "Token", token)
                r = Resultado(True, id)
            Case "AlterarFoto"
                Dim u = utilizador()
                If u IsNot Nothing Then
                    Dim ficheiro = IO.Path.Combine(_pasta, "fotos", arg("utilizadorID") & ".jpg")
                    IO.File.WriteAllBytes(ficheiro, Convert.FromBase64String(arg("foto")))
                    u.SetElementValue(T + "Foto", ficheiro)
                End If
                r = Resultado(u IsNot Nothing, If(u Is Nothing, 0, CInt(arg("utilizadorID"))))
            Case "AddGroupToUser" : r = Liga(utilizador(), "Grupo", arg("grupoID"))
            Case "SetEscalao" : r = Liga(utilizador(), "Escalao", arg("escalaoID"))
            Case "UtilizadorAdicionarTurma" : r = Liga(utilizador(), "TurmaID", arg("turmaID"))
            Case "ActualizarChaveUtilizador"
                Dim u = Procura("Utilizador", "Processo", arg("processo"))
                If u IsNot Nothing Then u.SetElementValue(T + "ExternalID", arg("externalID"))
                r = (u IsNot Nothing).ToString.ToLower
            Case "PassarTodasParaSemTurma"
                For Each u In ListaDe("Utilizador").Elements
                    u.Elements(T + "TurmaID").Remove()
                Next
                r = "true"
            Case Else
                Throw New InvalidOperationException("Operação desconhecida: " & op)
        End Select
        Guarda()
        Return r
    End Function

    ''' <summary>Adds a link element (group, tier, class) to a user, once.</summary>
    Private Shared Function Liga(u As XElement, campo As String, valor As String) As String
        If u Is Nothing Then Return "false"
        If campo = "Escalao" Then u.Elements(T + campo).Remove()
        If Not u.Elements(T + campo).Any(Function(x) x.Value = valor) Then u.Add(New XElement(T + campo, valor))
        Return "true"
    End Function
End Class

Public Module Programa
    Public Sub Main(args As String())
        Dim porta = If(args.Length > 0, CInt(args(0)), 8036)
        Dim s As New Servidor(porta, If(args.Length > 1, args(1), "sige3-dados"))
        s.Iniciar()
        Console.WriteLine("SIGE3 stand-in em http://127.0.0.1:" & porta & "/SIGE3WebService.asmx")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
