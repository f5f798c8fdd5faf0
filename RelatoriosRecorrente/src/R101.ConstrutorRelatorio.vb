' Fills a Telerik report from a Construtor record. The constructor copies the record's student,
' course and grade fields into one Formula row and appends it to the Source list. It also shows or
' hides the group and page footers according to a flag. AddSource can append further rows to the
' same list. SetToReport then binds the list as the report's DataSource, so it belongs after the
' constructor and any AddSource calls.
Partial Public Class R101
    Inherits Telerik.Reporting.Report

    Private WithEvents pbLogoDireita As Telerik.Reporting.PictureBox
    Private WithEvents txtNomeEscola As Telerik.Reporting.TextBox
    Private WithEvents pbLogoEsquerda As Telerik.Reporting.PictureBox

    ''' <summary>
    ''' InitializeComponent must run first, because it creates txtCurso and both footer sections
    ''' that the following lines use; calling it later would leave them Nothing.
    ''' </summary>
    Public Sub New(dados As Construtor, mostraRegistosIndividuaisPercursoEscolar As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        txtCurso.Value = "CURSO " & dados.NomeCurso
        Utils.SetDadosComuns(Me)
        ' The constructor always adds exactly one row, so Source holds at least one Formula before
        ' any AddSource call; NumPag is set to 0 for this row.
        Me.Source.Add(New Formula With {.AnoInicioFim = dados.AnoInicioFim _
                                      , .ConcelhoNaturalidade = dados.ConcelhoNaturalidade _
                                      , .ConcelhoResidencia = dados.ConcelhoResidencia _
                                      , .DataNascimento = dados.DataNascimento _
                                      , .FotoAluno = dados.FotoAluno _
                                      , .FreguesiaNaturalidade = dados.FreguesiaNaturalidade _
                                      , .NF_Disc1 = dados.NF_Disc1 _
                                      , .NF_Disc2 = dados.NF_Disc2 _
                                      , .NF_Disc3 = dados.NF_Disc3 _
                                      , .NF_Disc4 = dados.NF_Disc4 _
                                      , .NF_Disc5 = dados.NF_Disc5 _
                                      , .NF_Disc6 = dados.NF_Disc6 _
                                      , .NomeAluno = dados.NomeAluno _
                                      , .NomeCurso = dados.NomeCurso _
                                      , .NomeMae = dados.NomeMae _
                                      , .NomePai = dados.NomePai _
                                      , .NumeroIdentificacao = dados.NumeroIdentificacao _
                                      , .NumProcesso = dados.NumProcesso _
                                      , .ResidenciaAluno = dados.ResidenciaAluno _
                                      , .TelefoneAluno = dados.TelefoneAluno _
                                      , .TipoIdentificacao = dados.TipoIdentificacao _
                                      , .Telemovel = dados.Telemovel _
                                      , .DistritoNaturalidade = dados.DistritoNaturalidade _
                                      , .Profissao = dados.Profissao _
                                      , .CPeLocalidade = dados.CPeLocalidade _
                                      , .LocalTrabalho = dados.LocalTrabalho _
                                      , .TelefTrabalho = dados.TelefTrabalho _
                                      , .ClassificacaoFinalCurso = dados.ClassificacaoFinalCurso _
                                      , .DataConclusao = dados.DataConclusao _
                                      , .DataDiploma = dados.DataDiploma _
                                      , .CargoENomeChefeServicos = dados.CargoENomeChefeServicos _
                                      , .DataMatricula = dados.DataMatricula _
                                      , .Observacoes = dados.Observacoes _
                                      , .DataTransferencia = dados.DataTransferencia _
                                      , .EscolaTransferencia = dados.EscolaTransferencia _
                                      , .DataProcesso = dados.DataProcesso _
                                      , .NumPag = 0 _
                                      })
        ' Both footers follow the same flag: True shows the group and page footers, False hides
        ' both.
        Me.groupFooterSection1.Visible = mostraRegistosIndividuaisPercursoEscolar
        Me.PageFooterSection1.Visible = mostraRegistosIndividuaisPercursoEscolar
    End Sub

    ''' <summary>
    ''' The auto-property starts as an empty list, so the constructor can add to it without creating
    ''' one.
    ''' </summary>
    Public Property Source() As New List(Of Formula)

    ''' <summary>
    ''' Rows are appended after existing ones, keeping the constructor's row first; a Nothing
    ''' argument makes AddRange throw ArgumentNullException.
    ''' </summary>
    Public Sub AddSource(Items As List(Of Formula))
        Me.Source.AddRange(Items)
    End Sub

    ''' <summary>
    ''' Until this runs, rows in Source are not assigned to the report's DataSource.
    ''' </summary>
    Public Sub SetToReport()
        Me.DataSource = Me.Source
    End Sub

End Class
