' Manages the four report logos of the current school (school, ME, MT, FSE) and whether the school
' logo sits on the right or the left. PopulateForm reads the logos through the image service and
' shows each one through a database-backed image handle or the sem_foto placeholder.
' Double-clicking a picture records its slot in TipoImagem and opens a file dialog, whose FileOk
' handler stores the chosen file's bytes in that slot. Delete buttons ask for confirmation and
' clear one column. Every write goes through a record loaded by the school's key and is followed
' by reloading the report logos in Vars.Variaveis.
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Common.Resources
Public Class Logotipos
    Private ServicoImagens As New RecorrenteService.Services.ImagensService
    ''' <summary>
    ''' True while PopulateForm fills the controls, so the checkbox handlers do not write the values
    ''' it is only displaying back to the database.
    ''' </summary>
    Dim Inicio As Boolean
    ''' <summary>
    ''' Slot chosen by the double-click handlers (1 school, 2 ME, 3 MT, 4 FSE). It is kept in a
    ''' field because the file arrives later in a separate FileOk event, where SaveFileToDB reads
    ''' it.
    ''' </summary>
    Dim TipoImagem As Integer
    Public Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor
        ' Set before chkDireita/chkEsquerda are touched and cleared at the end. Without it,
        ' checking a box here would fire CheckedChanged and save the setting again.
        Me.Inicio = True
        Dim logotipos = Me.ServicoImagens.DaLogotiposRelatorios(UserHelper.IDDaEscola)
        pictLogotipoEscola.BackgroundImageLayout = ImageLayout.Stretch
        pictLogotipoME.BackgroundImageLayout = ImageLayout.Stretch
        pictLogotipoMT.BackgroundImageLayout = ImageLayout.Stretch
        pictLogotipoFundoSocialEuropeu.BackgroundImageLayout = ImageLayout.Stretch
        ' A non-null column picks a handle class that serves the stored image for this school id.
        ' A null column shows the placeholder instead, and the same pattern repeats for the other
        ' three logos.
        If logotipos.Logotipo_Escola IsNot Nothing Then
            pictLogotipoEscola.BackgroundImage = New DBFileResourceHandleLogotipoEscola(UserHelper.IDDaEscola)
        Else
            pictLogotipoEscola.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
        End If
        Me.pictLogotipoEscola.Update()
        If logotipos.Logotipo_ME IsNot Nothing Then
            pictLogotipoME.BackgroundImage = New DBFileResourceHandleLogotipoME(UserHelper.IDDaEscola)
        Else
            pictLogotipoME.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
        End If
        Me.pictLogotipoME.Update()
        If logotipos.Logotipo_MT IsNot Nothing Then
            pictLogotipoMT.BackgroundImage = New DBFileResourceHandleLogotipoMinTrabalho(UserHelper.IDDaEscola)
        Else
            pictLogotipoMT.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
        End If
        Me.pictLogotipoMT.Update()
        If logotipos.Logotipo_FSE IsNot Nothing Then
            pictLogotipoFundoSocialEuropeu.BackgroundImage = New DBFileResourceHandleLogotipoFSE(UserHelper.IDDaEscola)
        Else
            pictLogotipoFundoSocialEuropeu.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
        End If
        Me.pictLogotipoFundoSocialEuropeu.Update()
        ' Only one box is set here. The other keeps whatever state it already had.
        If logotipos.LogotipoEscola_Direita = True Then
            chkDireita.Checked = True
        Else
            chkEsquerda.Checked = True
        End If
        Me.Inicio = False
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reads the whole file into bytes and loads the school's record by Fk_Escola. It puts the
    ''' bytes into the column matching TipoImagem, then saves them together with the current
    ''' left/right choice.
    ''' </summary>
    Private Sub SaveFileToDB(ByVal strFilePath As String)
        Me.Cursor = Cursors.WaitCursor
        Dim strmFile As System.IO.FileStream
        Dim infoReader As System.IO.FileInfo
        Dim byteLogotipo() As Byte
        Try
            strmFile = New System.IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)
            infoReader = New System.IO.FileInfo(strFilePath)
            ' The file length is converted with CInt, so a length above Integer.MaxValue throws.
            ' That error, like any other here, ends in the Catch message.
            ReDim byteLogotipo(CInt(infoReader.Length))
            byteLogotipo = New System.IO.BinaryReader(strmFile).ReadBytes(CInt(infoReader.Length))
            strmFile.Close()
            ' Fk_Escola is assigned explicitly so that a record not yet in the database is saved
            ' with this school's key.
            Dim ConfigLogotipo As New GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente(GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente.Columns.Fk_Escola, UserHelper.IDDaEscola)
            ConfigLogotipo.Fk_Escola = UserHelper.IDDaEscola
            ' Example: double-clicking pictLogotipoMT calls AlteraImagemLogotipo(3), so Case 3
            ' fills LogotipoMinisterioTrabalho. A value outside 1 to 4 sets no image, but the
            ' position is still saved.
            Select Case TipoImagem
                Case 1
                    ConfigLogotipo.LogotipoEscola = byteLogotipo
                    ' The placeholder is only temporary. PopulateForm in the Finally block
                    ' replaces it with the image now stored in the database.
                    Me.pictLogotipoEscola.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
                    Me.pictLogotipoEscola.Update()
                Case 2
                    ConfigLogotipo.LogotipoMinisterio = byteLogotipo
                    Me.pictLogotipoME.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
                    Me.pictLogotipoME.Update()
                Case 3
                    ConfigLogotipo.LogotipoMinisterioTrabalho = byteLogotipo
                    Me.pictLogotipoMT.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
                    Me.pictLogotipoMT.Update()
                Case 4
                    ConfigLogotipo.LogotipoFundoSocialEuropeu = byteLogotipo
                    Me.pictLogotipoFundoSocialEuropeu.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
                    Me.pictLogotipoFundoSocialEuropeu.Update()
            End Select
            ' Each upload also rewrites the position from chkDireita.
            ConfigLogotipo.LogotipoEscolaDireita = Me.chkDireita.Checked
            ConfigLogotipo.Save()
        Catch ex As Exception
            MyMsg.W("Erro ao guardar o Logotipo na Base de Dados.")
        Finally
            ' The Finally block runs after both success and failure. The form is reloaded from the
            ' database, so it shows what was actually stored, and the shared report logos are
            ' reloaded too.
            strmFile = Nothing
            infoReader = Nothing
            byteLogotipo = Nothing
            PopulateForm()
            Vars.Variaveis.CarregaLogotiposRelatorios(UserHelper.IDDaEscola)
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Writes only the position flag. It is called by both checkbox handlers and always stores
    ''' chkDireita.Checked, whichever box raised the event.
    ''' </summary>
    Private Sub AlteraConfiguracaoLogotipoEscola()
        Dim ConfigLogotipo As New GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente(GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente.Columns.Fk_Escola, UserHelper.IDDaEscola)
        ConfigLogotipo.Fk_Escola = UserHelper.IDDaEscola
        ConfigLogotipo.LogotipoEscolaDireita = Me.chkDireita.Checked
        ConfigLogotipo.Save()
        Vars.Variaveis.CarregaLogotiposRelatorios(UserHelper.IDDaEscola)
    End Sub
    ''' <summary>
    ''' Only prepares and opens the dialog. The upload itself happens in OpenFileDialog1_FileOk,
    ''' which relies on the TipoImagem set here.
    ''' </summary>
    Private Sub AlteraImagemLogotipo(ByVal Tipo As Integer)
        Me.Cursor = Cursors.WaitCursor
        TipoImagem = Tipo
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "Ficheiros JPEG (*.jpg)|*.jpg|Ficheiros GIF (*.gif)|*.gif|Ficheiros PNG (*.png)|*.png|Todos os Ficheiros (*.*)|*.*"
        OpenFileDialog1.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' FileName is the path that SaveFileToDB opens, and the name of the first posted file is read
    ''' as a second check.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim openFileDialog = DirectCast(sender, Gizmox.WebGUI.Forms.OpenFileDialog)
        Dim strFullFilepath As String = openFileDialog.FileName
        Dim strFilename As String = ""
        strFilename &= IO.Path.GetFileName(DirectCast(openFileDialog.Files(0), HttpPostedFileHandle).PostedFileName)
        ' The save runs only when both the path and the posted file name are non-empty.
        If strFullFilepath <> "" And strFilename <> "" Then
            Me.Cursor = Cursors.WaitCursor
            SaveFileToDB(strFullFilepath)
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub chkDireita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDireita.CheckedChanged
        ' Skips changes made by PopulateForm. Only the box that becomes checked saves, so
        ' unchecking one box does not write a second time.
        If Not Inicio = True Then
            If chkDireita.Checked = True Then
                AlteraConfiguracaoLogotipoEscola()
            End If
        End If
    End Sub
    Private Sub chkEsquerda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEsquerda.CheckedChanged
        If Not Inicio = True Then
            If chkEsquerda.Checked = True Then
                AlteraConfiguracaoLogotipoEscola()
            End If
        End If
    End Sub
    Private Sub pictLogotipoEscola_DuploClick() Handles pictLogotipoEscola.DoubleClick
        AlteraImagemLogotipo(1)
    End Sub
    Private Sub pictLogotipoME_DuploClick() Handles pictLogotipoME.DoubleClick
        AlteraImagemLogotipo(2)
    End Sub
    Private Sub pictLogotipoMT_DuploClick() Handles pictLogotipoMT.DoubleClick
        AlteraImagemLogotipo(3)
    End Sub
    Private Sub pictLogotipoFundoSocialEuropeu_DuploClick() Handles pictLogotipoFundoSocialEuropeu.DoubleClick
        AlteraImagemLogotipo(4)
    End Sub
    ''' <summary>
    ''' The deletion itself runs in the method passed as the callback to MyMsg.YN.
    ''' </summary>
    Private Sub cmdApagarEscola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApagarEscola.Click
        MyMsg.YN("Apagar Logotipo da Escola ?", AddressOf ApagaLogotipoEscola)
    End Sub
    Private Sub cmdApagarME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApagarME.Click
        MyMsg.YN("Apagar Logotipo do Ministério da Educação ?", AddressOf ApagaLogotipoMinisterio)
    End Sub
    Private Sub cmdApagarLogotipoMT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApagarLogotipoMT.Click
        MyMsg.YN("Apagar Logotipo do Ministério do Trabalho ?", AddressOf ApagaLogotipoMinisterioTrabalho)
    End Sub
    Private Sub cmdApagarLogotipoFSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApagarLogotipoFSE.Click
        MyMsg.YN("Apagar Logotipo do Fundo Social Europeu ?", AddressOf ApagaLogotipoFSE)
    End Sub
    Private Sub ApagaLogotipoEscola()
        ' Escola
        Me.Cursor = Cursors.WaitCursor
        Dim ConfigLogotipo As New GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente(GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente.Columns.Fk_Escola, UserHelper.IDDaEscola)
        ' IsNew means there is no row for this school, so nothing is cleared or saved and the
        ' picture stays as it is.
        If Not ConfigLogotipo.IsNew Then
            ConfigLogotipo.LogotipoEscola = Nothing
            ConfigLogotipo.Save()
            Me.pictLogotipoEscola.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
            Me.pictLogotipoEscola.Update()
            ' Unlike the upload path, PopulateForm is not called. The placeholder is set directly
            ' and only the shared report logos are reloaded.
            Vars.Variaveis.CarregaLogotiposRelatorios(UserHelper.IDDaEscola)
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ApagaLogotipoMinisterio()
        ' Ministério da Educação
        Me.Cursor = Cursors.WaitCursor
        Dim ConfigLogotipo As New GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente(GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente.Columns.Fk_Escola, UserHelper.IDDaEscola)
        ' Same steps as ApagaLogotipoEscola, applied to LogotipoMinisterio and pictLogotipoME.
        If Not ConfigLogotipo.IsNew Then
            ConfigLogotipo.LogotipoMinisterio = Nothing
            ConfigLogotipo.Save()
            Me.pictLogotipoME.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
            Me.pictLogotipoME.Update()
            Vars.Variaveis.CarregaLogotiposRelatorios(UserHelper.IDDaEscola)
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ApagaLogotipoMinisterioTrabalho()
        ' Ministério do Trabalho
        Me.Cursor = Cursors.WaitCursor
        Dim ConfigLogotipo As New GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente(GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente.Columns.Fk_Escola, UserHelper.IDDaEscola)
        ' Same steps again, for LogotipoMinisterioTrabalho and pictLogotipoMT.
        If Not ConfigLogotipo.IsNew Then
            ConfigLogotipo.LogotipoMinisterioTrabalho = Nothing
            ConfigLogotipo.Save()
            Me.pictLogotipoMT.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
            Me.pictLogotipoMT.Update()
            Vars.Variaveis.CarregaLogotiposRelatorios(UserHelper.IDDaEscola)
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ApagaLogotipoFSE()
        ' Fundo Social Europeu
        Me.Cursor = Cursors.WaitCursor
        Dim ConfigLogotipo As New GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente(GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente.Columns.Fk_Escola, UserHelper.IDDaEscola)
        ' Same steps again, for LogotipoFundoSocialEuropeu and its picture box.
        If Not ConfigLogotipo.IsNew Then
            ConfigLogotipo.LogotipoFundoSocialEuropeu = Nothing
            ConfigLogotipo.Save()
            Me.pictLogotipoFundoSocialEuropeu.BackgroundImage = MyResources.GetImage(MyResourcesImages.sem_foto)
            Me.pictLogotipoFundoSocialEuropeu.Update()
            Vars.Variaveis.CarregaLogotiposRelatorios(UserHelper.IDDaEscola)
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
