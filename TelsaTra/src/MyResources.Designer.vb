Option Strict On
Option Explicit On


Friend Enum MyResourcesImages
    <System.ComponentModel.Description("2_computers.gif")>
    two_computers = 0
    <System.ComponentModel.Description("AberturaRecorrente2.png")>
    AberturaRecorrente2 = 1
    <System.ComponentModel.Description("BlueHeader.png")>
    BlueHeader = 2
    <System.ComponentModel.Description("computador11.gif")>
    computador11 = 3
    <System.ComponentModel.Description("FotoX.jpg")>
    FotoX = 4
    <System.ComponentModel.Description("MinisterioEducacao1.jpg")>
    MinisterioEducacao = 5
    <System.ComponentModel.Description("MsgCritical.JPG")>
    MsgCritical = 6
    <System.ComponentModel.Description("MsgExclamation.JPG")>
    MsgExclamation = 7
    <System.ComponentModel.Description("MsgInformation.JPG")>
    MsgInformation = 8
    <System.ComponentModel.Description("MsgQuestion.JPG")>
    MsgQuestion = 9
    <System.ComponentModel.Description("sem_foto.jpg")>
    sem_foto = 10
    <System.ComponentModel.Description("Untitled.gif")>
    Untitled = 11
    <System.ComponentModel.Description("geral1.jpg")>
    geral1 = 12
    <System.ComponentModel.Description("geral2.jpg")>
    geral2 = 13
    <System.ComponentModel.Description("tecnico1.jpg")>
    tecnico1 = 14
    <System.ComponentModel.Description("tecnico2.jpg")>
    tecnico2 = 15
    <System.ComponentModel.Description("tit_recorrente.png")>
    tituloAplicacao = 16
    <System.ComponentModel.Description("logo_galmelio.png")>
    logoGalmelio = 17
    <System.ComponentModel.Description("img_recorrente.png")>
    AberturaTelsaTra = 18
    <System.ComponentModel.Description("tit_prog_recorrente.png")>
    LogoHeader = 19
    <System.ComponentModel.Description("foto_user.png")>
    FotoUser = 20
    <System.ComponentModel.Description("white.jpg")>
    white = 21
    <System.ComponentModel.Description("txtLoginBack.png")>
    TxtLoginBack = 22
    <System.ComponentModel.Description("txtSenhaBack.png")>
    TxtSenhaBack = 23
End Enum

Friend Enum MyResourcesIcons
    <System.ComponentModel.Description("printer.png")>
    printer = 0
    <System.ComponentModel.Description("trash.png")>
    delete = 1
    <System.ComponentModel.Description("save-icon.png")>
    saveicon = 2
    <System.ComponentModel.Description("save-icon-red.png")>
    saveiconRed = 3
    <System.ComponentModel.Description("savemini.png")>
    savemini = 4
    <System.ComponentModel.Description("adicionar.png")>
    add = 5
    <System.ComponentModel.Description("arrowdown.gif")>
    arrowdown = 6
    <System.ComponentModel.Description("arrowside.gif")>
    arrowside = 7
    <System.ComponentModel.Description("sige.png")>
    sige = 8
    <System.ComponentModel.Description("attach.png")>
    attach = 9
    <System.ComponentModel.Description("config.png")>
    config = 10
    <System.ComponentModel.Description("migrate.png")>
    migrate = 11
    <System.ComponentModel.Description("setaParaBaixo.png")>
    setaParaBaixo = 12
    <System.ComponentModel.Description("setaParaCima.png")>
    setaParaCima = 13
    <System.ComponentModel.Description("bt_entrar1.png")>
    BotaoEntrada = 14
    <System.ComponentModel.Description("bt_previsualizar.png")>
    PreVisualizar = 15
    <System.ComponentModel.Description("bt_add_image.png")>
    AdicionarImagem = 16
    <System.ComponentModel.Description("Excel-icon32.png")>
    excel = 17
    <System.ComponentModel.Description("edit.png")>
    editar = 18
    <System.ComponentModel.Description("copy.png")>
    Copiar = 19
    <System.ComponentModel.Description("alert.png")>
    alert = 20
    <System.ComponentModel.Description("delete.png")>
    Erro = 21
    <System.ComponentModel.Description("okVerde.png")>
    okVerde = 22
    <System.ComponentModel.Description("search-icon.png")>
    LupaProcurar = 23
    <System.ComponentModel.Description("ok.png")>
    LetraOk = 24
    <System.ComponentModel.Description("zip_512.jpg")>
    Zip = 25
End Enum
