' A user control that shows one student's process number, name with the current school year's
' classes, and photo. The host sets Aluno_Entidade and then calls LoadForm_Mine. Outside design
' mode the control also registers on the bus. When an AlteraNomeFotoAluno message arrives, it
' reloads the student by ID and refills the text and photo.
Imports GalmelioMais.Core.Bus

Public Class AlunoSeleccionado
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IHandle(Of TelsaTra.BusMessages.AlteraNomeFotoAluno)

    Private ServicoAluno As New RecorrenteService.Services.AlunoService

    Private _Aluno_Entidade As RecorrenteService.Entidade
    Public Property Aluno_Entidade() As RecorrenteService.Entidade
        Get
            Return _Aluno_Entidade
        End Get
        Set(ByVal value As RecorrenteService.Entidade)
            _Aluno_Entidade = value
        End Set
    End Property
    Public Sub LoadForm_Mine()
        ' With no entity nothing is filled, since both fill methods read Aluno_Entidade.
        If Me.Aluno_Entidade IsNot Nothing Then
            FillTextBoxes()
            FillFoto()
        End If
    End Sub
    Public Sub FillTextBoxes()
        Me.LblProcesso.Text = Me.Aluno_Entidade.Processo
        Dim Servico As New RecorrenteService.Services.MatriculaService
        Dim Turmas As List(Of String) = Servico.DaTurmasAlunoDoAno(Me.Aluno_Entidade.PK_Alunos, UserHelper.AnoLectivoInteiro)
        ' The name goes on the first line and the year's classes on the next, joined by " | ",
        ' e.g. "Ana" then "7A | 7B".
        Me.txtNomeAluno.Text = Me.Aluno_Entidade.Nome & vbCrLf & String.Join(" | ", Turmas)
        Me.txtNomeAluno.ForeColor = ColorTranslator.FromHtml("#CCDCE2")
        Me.LblProcesso.ForeColor = ColorTranslator.FromHtml("#CCDCE2")
    End Sub
    Public Sub FillFoto()
        'Fotos
        Me.Foto1.BackgroundImageLayout = ImageLayout.Stretch
        ' Students without a stored photo get the default user image instead.
        If ServicoAluno.VerificaAlunoTemFoto(Me.Aluno_Entidade.PK_Alunos) Then
            Me.Foto1.BackgroundImage = New DBFileResourceHandle(Me.Aluno_Entidade.PK_Alunos)
        Else
            Me.Foto1.BackgroundImage = MyResources.GetImage(MyResourcesImages.FotoUser)
        End If
        Me.Foto1.Update()
    End Sub
    Public ReadOnly Property Identity As String Implements IHandle(Of TelsaTra.BusMessages.AlteraNomeFotoAluno).Identity
        Get
            ' The session id serves as the handler identity on the bus.
            Return Me.SessionId
        End Get
    End Property

    Public Sub React(message As BusMessages.AlteraNomeFotoAluno) Implements IHandle(Of BusMessages.AlteraNomeFotoAluno).React
        Dim entidade As New RecorrenteService.Entidade
        ' The student is reloaded from the message's ID, so the shown name and photo come from the
        ' stored record rather than the old entity.
        entidade.LoadAluno(message.IDAluno)
        Me.Aluno_Entidade = entidade
        FillTextBoxes()
        FillFoto()
    End Sub

    Public Sub New()

        ' This call is required by the Gizmox WebGUI Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not (Me.DesignMode) Then
            ' Registration is skipped in design mode, so only running instances receive bus
            ' messages.
            Bus.Register(Of BusMessages.AlteraNomeFotoAluno)(Me)
        End If

    End Sub
End Class
