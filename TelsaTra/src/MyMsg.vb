' Builds and shows the program's modal dialogs from shared methods: W shows a message in
' MyOwnMessageBox, Op offers two named choices in JEscolheUmaDeDuasOpcoes, and YN asks yes or no
' in MyYesOrNoMessageBox. Shorter overloads fill in defaults (the subject "AVISO", a 320 by 205
' size, no close button) and forward to one full overload per family. Each full overload creates a
' new form, sets its text and size, attaches the caller's actions to the form's events and calls
' ShowDialog, so the actions run from those events. Overloads taking Action(Of T) wrap each action
' with its parameter and also store both in shared fields.
Imports Gizmox.WebGUI.Forms
Imports System.ComponentModel
Imports GalmelioMais.Core.Extensions

''' <summary>
''' T is used only by the overloads that pass a parameter to the action. The other overloads are
''' called through MyMsg (MyMsgObject.vb), which is MyMsg(Of Object).
''' </summary>
Class MyMsg(Of T)

    ''' <summary>
    ''' Default dialog size for every overload that takes no width and height; the full overloads
    ''' apply it through the form's Width and Height.
    ''' </summary>
    Private Const W_WIDTH As Integer = 320
    Private Const W_HEIGHT As Integer = 205


    ''' <summary>
    ''' DISPLAY MESSAGES ONLY
    ''' </summary>
    ''' <param name="body"></param>
    ''' <param name="subject"></param>
    ''' <remarks></remarks>
    Friend Shared Sub W(ByVal body As String, subject As String)

        ' Passing a Nothing subject here keeps the form's own title, because the full overload
        ' skips the title when subject is Nothing.
        W(body, subject, Nothing, W_WIDTH, W_HEIGHT)

    End Sub

    ''' <summary>
    ''' Mostrar mensagem e Action quando fechar
    ''' </summary>
    ''' <param name="body">Mensagem</param>
    ''' <param name="closed">Action quando o utilizador fecha a mensagem de aviso.</param>
    ''' <remarks></remarks>
    Friend Shared Sub W(ByVal body As String, ByVal closed As Action(Of Object, EventArgs))

        W(body, "AVISO", closed, W_WIDTH, W_HEIGHT)

    End Sub

    Friend Shared Sub W(ByVal body As String)

        W(body, "AVISO", Nothing, W_WIDTH, W_HEIGHT)

    End Sub

    Friend Shared Sub W(ByVal body As String, width As Integer, height As Integer)

        W(body, "AVISO", Nothing, width, height)

    End Sub

    Friend Shared Sub W(body As MyWarnings)

        W(body.GetDescription, "AVISO", Nothing, W_WIDTH, W_HEIGHT)

    End Sub

    Friend Shared Sub W(body As MyWarnings, ParamArray args() As String)

        ' String.Format fills the description's placeholders from args:
        ' ForamImportadosXRegistosComSucesso with args "12" shows "Foram importados 12 registo(s)
        ' com sucesso." A description with no placeholder ignores args.
        W(String.Format(body.GetDescription, args), "AVISO", Nothing, W_WIDTH, W_HEIGHT)

    End Sub

    Friend Shared Sub W(ByVal body As IEnumerable(Of String), Optional separator As String = vbCrLf)

        ' Each string becomes one line with the default separator: {"a", "b"} gives "a" and "b" on
        ' two lines, and an empty sequence gives an empty message.
        W(String.Join(separator, body), "AVISO", Nothing, W_WIDTH, W_HEIGHT)

    End Sub

    Friend Shared Sub W(ByVal body As String, ByVal subject As String, ByVal closed As Action(Of Object, EventArgs))

        W(body, subject, closed, W_WIDTH, W_HEIGHT)

    End Sub

    Friend Shared Sub W(ByVal body As String, subject As String, closed As Action(Of Object, EventArgs), width As Integer, height As Integer)

        Dim mdialog = New MyOwnMessageBox()
        mdialog._ConteudoMensagem = body
        ' The title setter upper-cases its value, which would fail on Nothing, so a Nothing
        ' subject keeps the title the form already has.
        If subject IsNot Nothing Then
            mdialog._TituloMensagem = subject
        End If
        mdialog.Height = height
        mdialog.Width = width
        If closed IsNot Nothing Then
            ' closed.Invoke fits FormClosedEventHandler because FormClosedEventArgs is an
            ' EventArgs, so the action runs when the dialog closes, for example through its close
            ' button.
            AddHandler mdialog.FormClosed, New Gizmox.WebGUI.Forms.Form.FormClosedEventHandler(AddressOf closed.Invoke)
        End If

        mdialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' DISPLAY OPTIONS without PARAM
    ''' </summary>
    ''' <param name="body"></param>
    ''' <param name="opOne"></param>
    ''' <param name="opTwo"></param>
    ''' <param name="one"></param>
    ''' <param name="two"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Op(ByVal body As String, opOne As String, opTwo As String, ByVal one As System.Action, ByVal two As System.Action)
        ' Uses the default subject "AVISO" and sets no size, so the two-choice form keeps its own
        ' size.
        Op(body, "AVISO", opOne, opTwo, one, two)
    End Sub

    Friend Shared Sub Op(ByVal body As String, subject As String, opOne As String, opTwo As String, ByVal one As System.Action, ByVal two As System.Action)

        Dim mdialog = New JEscolheUmaDeDuasOpcoes()

        ' A Nothing action attaches no handler, so choosing that option only closes and disposes
        ' the dialog.
        If one IsNot Nothing Then
            ' AddressOf one.Invoke binds the action to the parameterless OpcaoUm delegate; the
            ' form raises it once, after closing, and then removes it.
            AddHandler mdialog.OpcaoUm, New JEscolheUmaDeDuasOpcoes.OpcaoUmEventHandler(AddressOf one.Invoke)
        End If
        If two IsNot Nothing Then
            AddHandler mdialog.OpcaoDois, New JEscolheUmaDeDuasOpcoes.OpcaoDoisEventHandler(AddressOf two.Invoke)
        End If

        ' PopulateForm upper-cases subject, so subject must not be Nothing here, unlike in W.
        mdialog.PopulateForm(subject, body, opOne, opTwo)

        mdialog.ShowDialog()

    End Sub


    ''' <summary>
    ''' DISPLAY OPTIONS with PARAM
    ''' </summary>
    ''' <param name="body"></param>
    ''' <param name="opOne"></param>
    ''' <param name="opTwo"></param>
    ''' <param name="one"></param>
    ''' <param name="two"></param>
    ''' <remarks></remarks>
    Friend Shared Sub Op(ByVal body As String, opOne As String, opTwo As String, ByVal one As System.Action(Of T), one_param As T, ByVal two As System.Action(Of T), two_param As T)
        ' Forwards with subject "AVISO"; one_param and two_param travel with their actions to the
        ' full overload.
        Op(body, "AVISO", opOne, opTwo, one, one_param, two, two_param)
    End Sub

    ''' <summary>
    ''' These shared fields exist once per closed type MyMsg(Of T). The dialog handlers capture each
    ''' call's own actions and parameters; the invoke methods read these fields, so they see the
    ''' values stored by the latest Op call for that T.
    ''' </summary>
    Private Shared _opOne As Action(Of T)
    Private Shared _opTwo As Action(Of T)
    Private Shared _opOne_param As T
    Private Shared _opTwo_param As T
    Friend Shared Sub Op(ByVal body As String, subject As String, opOne As String, opTwo As String, ByVal one As System.Action(Of T), one_param As T, ByVal two As System.Action(Of T), two_param As T)

        ' Overwritten on every call for this T, so an earlier dialog's values are replaced here
        ' even while it is still open.
        _opOne = one
        _opTwo = two
        _opOne_param = one_param
        _opTwo_param = two_param

        Dim mdialog = New JEscolheUmaDeDuasOpcoes()

        If one IsNot Nothing Then
            ' The lambda adapts Action(Of T) to the parameterless event by supplying one_param
            ' from this call; two_param is used the same way below.
            AddHandler mdialog.OpcaoUm, New JEscolheUmaDeDuasOpcoes.OpcaoUmEventHandler(Sub() one.Invoke(one_param))
        End If
        If two IsNot Nothing Then
            AddHandler mdialog.OpcaoDois, New JEscolheUmaDeDuasOpcoes.OpcaoDoisEventHandler(Sub() two.Invoke(two_param))
        End If

        mdialog.PopulateForm(subject, body, opOne, opTwo)

        mdialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs the one action stored by the latest Op call. The OpcaoUm handler calls its own captured action.
    ''' </summary>
    Private Shared Sub InvokeOpOneMethod()
        ' Throws NullReferenceException if the latest Op call passed Nothing for one.
        _opOne.Invoke(_opOne_param)
    End Sub

    ''' <summary>
    ''' Runs the two action stored by the latest Op call. The OpcaoDois handler calls its own captured action.
    ''' </summary>
    Private Shared Sub InvokeOpTwoMethod()
        _opTwo.Invoke(_opTwo_param)
    End Sub

    ''' <summary>
    ''' YES OR NO without PARAM
    ''' </summary>
    ''' <param name="body"></param>
    ''' <remarks></remarks>
    Friend Shared Sub YN(ByVal body As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action, ByVal no As System.Action)
        ' These overloads fill missing arguments: no subject means "AVISO", no showCloseButton
        ' means False, no size means 320 by 205, and a missing no action means Nothing, which
        ' attaches no handler to BotaoNaoClicked.
        YN(body, "AVISO", showCloseButton, yes, no, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action)
        YN(body, subject, showCloseButton, yes, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action)
        YN(body, "AVISO", showCloseButton, yes, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal yes As System.Action)
        YN(body, subject, False, yes, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal yes As System.Action, ByVal no As System.Action)
        YN(body, subject, False, yes, no, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal yes As System.Action, ByVal no As System.Action, width As Integer, height As Integer)
        YN(body, subject, False, yes, no, width, height)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal yes As System.Action, ByVal no As System.Action)
        YN(body, "AVISO", False, yes, no, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal yes As System.Action)
        YN(body, "AVISO", False, yes, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal yes As System.Action, width As Integer, height As Integer)
        YN(body, "AVISO", False, yes, Nothing, width, height)
    End Sub
    Friend Shared Sub YN(body As MyWarnings, ByVal yes As System.Action)
        YN(body.GetDescription, "AVISO", False, yes, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action, ByVal no As System.Action)
        YN(body, subject, showCloseButton, yes, no, W_WIDTH, W_HEIGHT)
    End Sub
    ''' <summary>
    ''' Full overload for parameterless actions; every other YN overload taking System.Action ends
    ''' here.
    ''' </summary>
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action, ByVal no As System.Action, width As Integer, height As Integer)

        Dim mdialog = New MyYesOrNoMessageBox()

        mdialog._ConteudoMensagem = body
        mdialog._TituloMensagem = subject
        mdialog._MostraBotaoFechar = showCloseButton

        mdialog.Width = width
        mdialog.Height = height

        ' Each non-Nothing action is bound through AddressOf Invoke to the matching parameterless
        ' event of the form.
        If yes IsNot Nothing Then
            AddHandler mdialog.BotaoSimClicked, New MyYesOrNoMessageBox.BotaoSimClickedEventHandler(AddressOf yes.Invoke)
        End If
        If no IsNot Nothing Then
            AddHandler mdialog.BotaoNaoClicked, New MyYesOrNoMessageBox.BotaoNaoClickedEventHandler(AddressOf no.Invoke)
        End If

        mdialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' These overloads mirror the parameterless ones, passing each parameter along with its action.
    ''' </summary>
    Friend Shared Sub YN(ByVal body As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action(Of T), yes_param As T, ByVal no As System.Action(Of T), no_param As T)
        YN(body, "AVISO", showCloseButton, yes, yes_param, no, no_param, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action(Of T), yes_param As T)
        YN(body, subject, showCloseButton, yes, yes_param, Nothing, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action(Of T), yes_param As T)
        YN(body, "AVISO", showCloseButton, yes, yes_param, Nothing, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal yes As System.Action(Of T), yes_param As T)
        YN(body, subject, False, yes, yes_param, Nothing, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal yes As System.Action(Of T), yes_param As T, no As System.Action(Of T), no_param As T)
        YN(body, "AVISO", False, yes, yes_param, no, no_param, W_WIDTH, W_HEIGHT)
    End Sub
    ''' <summary>
    ''' no_param is passed as Nothing, so the no action receives Nothing, or the default value such
    ''' as 0 when T is Integer.
    ''' </summary>
    Friend Shared Sub YN(ByVal body As String, ByVal yes As System.Action(Of T), yes_param As T, ByVal no As System.Action(Of T))
        YN(body, "AVISO", False, yes, yes_param, no, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal yes As System.Action(Of T), yes_param As T)
        YN(body, "AVISO", False, yes, yes_param, Nothing, Nothing, W_WIDTH, W_HEIGHT)
    End Sub
    Friend Shared Sub YN(ByVal body As String, ByVal yes As System.Action(Of T), yes_param As T, width As Integer, height As Integer)
        YN(body, "AVISO", False, yes, yes_param, Nothing, Nothing, width, height)
    End Sub

    ''' <summary>
    ''' Hold the latest YN(Of T) call's actions and parameters per closed type, as _opOne and the
    ''' fields beside it do for Op.
    ''' </summary>
    Private Shared _yes As Action(Of T)
    Private Shared _no As Action(Of T)
    Private Shared _yes_param As T
    Private Shared _no_param As T
    Friend Shared Sub YN(ByVal body As String, subject As String, ByVal showCloseButton As Boolean, ByVal yes As System.Action(Of T), yes_param As T, ByVal no As System.Action(Of T), no_param As T, width As Integer, height As Integer)

        ' Stored before the dialog is built; a later call for the same T replaces them while this
        ' dialog may still be open.
        _yes = yes
        _no = no
        _yes_param = yes_param
        _no_param = no_param

        Dim mdialog = New MyYesOrNoMessageBox()

        mdialog._ConteudoMensagem = body
        mdialog._TituloMensagem = subject
        mdialog._MostraBotaoFechar = showCloseButton

        mdialog.Width = width
        mdialog.Height = height

        If yes IsNot Nothing Then
            ' Sub() turns the one-argument action into the parameterless BotaoSimClicked handler
            ' by calling it with yes_param.
            AddHandler mdialog.BotaoSimClicked, New MyYesOrNoMessageBox.BotaoSimClickedEventHandler(Sub() yes.Invoke(yes_param))
        End If
        If no IsNot Nothing Then
            AddHandler mdialog.BotaoNaoClicked, New MyYesOrNoMessageBox.BotaoNaoClickedEventHandler(Sub() no.Invoke(no_param))
        End If

        ' Called last, so both handlers are attached before the user can click.
        mdialog.ShowDialog()

    End Sub


    ''' <summary>
    ''' Runs the yes action stored by the latest YN call. The BotaoSimClicked handler calls its own captured action.
    ''' </summary>
    Private Shared Sub InvokeYesMethod()
        ' Throws NullReferenceException when the latest YN call had no yes action.
        _yes.Invoke(_yes_param)
    End Sub
    ''' <summary>
    ''' Runs the no action stored by the latest YN call. The BotaoNaoClicked handler calls its own captured action.
    ''' </summary>
    Private Shared Sub InvokeNoMethod()
        ' Throws NullReferenceException when the latest YN call passed Nothing for no, as several
        ' overloads do.
        _no.Invoke(_no_param)
    End Sub


    ''' <summary>
    ''' Message texts for the W and YN overloads that take a MyWarnings value; each text is its
    ''' Description attribute, read through GetDescription.
    ''' </summary>
    Friend Enum MyWarnings
        <Description("Não selecionou a turma.")> NaoSelecionouATurma
        <Description("Não selecionou o(a) aluno(a).")> NaoSelecionouOAluno
        <Description("Não existem registos para imprimir.")> NaoExistemRegistosParaImprimir
        <Description("Dados gravados com sucesso.")> DadosGravadosComSucesso
        ''' <summary>
        ''' The only text with a placeholder; {0} is filled by W(body, args), for example with the
        ''' count of imported records.
        ''' </summary>
        <Description("Foram importados {0} registo(s) com sucesso.")> ForamImportadosXRegistosComSucesso
        <Description("Ainda não existe informação sobre o estágio deste(a) aluno(a).")> FaltaDeInformacaoSobreEstagioDoAluno
        ''' <summary>
        ''' Worded as a question, suited to YN(body, yes) rather than W.
        ''' </summary>
        <Description("Aplicar alterações em todas as turmas do mesmo nível?")> AplicarAlteracoesTurmasMesmoNivel
        <Description("Não selecionou o(a) docente.")> NaoSelecionouODocente
        <Description("Não selecionou a empresa.")> NaoSelecionouAEmpresa
        <Description("Não selecionou a disciplina.")> NaoSelecionouADisciplina
    End Enum

End Class
