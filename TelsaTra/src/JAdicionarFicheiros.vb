' Edits one student document record in a form. PopulateForm copies the DocAluno object into the
' fields. Double-clicking the file box opens a picker whose Closed handler keeps the chosen path
' and shows the file name. Saving checks the date, reads the picked file into bytes and passes
' everything to the student service, then writes the returned key and edited values back into
' DocAluno, closes the form and raises DocumentoGravado. DocAluno must be set before PopulateForm
' is called, and a change watcher tied to the save button tracks edits made after the fields are
' filled.
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common.Resources
Partial Public Class JAdicionarFicheiros
    Inherits GalmelioMais.Core.Web.FormBase


    Private ServicoAluno As New RecorrenteService.Services.AlunoService

    Private dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' Path of the file picked in this session; empty means save sends no new file content.
    ''' </summary>
    Private CaminhoFicheiro As String = ""

    Private _DocAluno As RecorrenteService.DALDTOs.DTODocumentoAluno
#Region "ATRIBUTOS PÚBLICOS"
    Public Property DocAluno() As RecorrenteService.DALDTOs.DTODocumentoAluno
        Get
            Return _DocAluno
        End Get
        Set(ByVal value As RecorrenteService.DALDTOs.DTODocumentoAluno)
            _DocAluno = value
        End Set
    End Property

#End Region

#Region "EVENTOS PÚBLICOS"
    ''' <summary>
    ''' Raised after a save, carrying the same DocAluno object updated with the key returned by the
    ''' service.
    ''' </summary>
    Public Event DocumentoGravado(ByVal sender As JAdicionarFicheiros, ByVal doc As RecorrenteService.DALDTOs.DTODocumentoAluno)
#End Region


    ''' <summary>
    ''' Reads the whole file at the path into a byte array; on any error it warns the user and
    ''' returns Nothing, and the Finally block restores the cursor either way.
    ''' </summary>
    Private Function ConvertFileToByte(ByVal strFilePath As String) As Byte()
        Me.Cursor = Cursors.WaitCursor
        Dim oFileStream As System.IO.FileStream
        Dim oFileInfo As System.IO.FileInfo
        Try
            oFileStream = New System.IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)
            oFileInfo = New System.IO.FileInfo(strFilePath)

            Dim bBytes(oFileInfo.Length) As Byte
            bBytes = (New IO.BinaryReader(oFileStream).ReadBytes(oFileInfo.Length))
            oFileStream.Close()

            Return bBytes
        Catch ex As Exception
            MyMsg.W("Erro ao converter o ficheiro.")
            Return Nothing
        Finally
            oFileStream = Nothing
            oFileInfo = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Public Sub PopulateForm()
        ' Warnings are switched off and the template reset so that filling the fields is not
        ' counted as a user edit.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        msktxtData.Text = DocAluno.Data_Documento
        txtAssunto.Text = DocAluno.Assunto_Documento
        txtEntidade.Text = DocAluno.Entidade_Documento
        txtFicheiro.Text = DocAluno.Nome_Ficheiro

        ' A key of zero marks a record not yet stored, so the title shows insert mode.
        If (DocAluno.PK_DocumentoAluno = 0) Then
            Me.Text = " INSERIR DOCUMENTO"
        Else
            Me.Text = " EDITAR DOCUMENTO"
        End If
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub


#Region "BOTÕES COMUNS"
    Private Sub CmdFechar_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        Close()
        Dispose()
    End Sub
    ''' <summary>
    ''' Expects day-month-year split by hyphens, e.g. "05-03-2020" gives {"05","03","2020"}; with
    ''' fewer parts the index throws and is caught. The local BadDate is True when the date is
    ''' valid, so the function returns True only for an invalid date, after warning.
    ''' </summary>
    Private Function WarnOnBadDate() As Boolean
        ''valida as datas inseridas
        Dim mySplitDate() As String = Split(Me.msktxtData.Text, "-")
        Dim BadDate As Boolean = False
        Dim temp As DateTime
        BadDate = True
        If mySplitDate.Length <> 3 Then BadDate = False
        Try
            temp = New DateTime(mySplitDate(2), mySplitDate(1), mySplitDate(0))
        Catch ex As Exception
            BadDate = False
        End Try
        If BadDate = False Then MyMsg.W("A data não é válida.")
        Return (Not BadDate)

    End Function

    Private Sub CmdGravar_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CmdGravar.Click

        ' Continues only when the date is valid.
        If Not WarnOnBadDate() Then
            Me.Cursor = Cursors.WaitCursor
            'Verifica se existe ficheiro para gravar
            Dim Buffer As Byte() = Nothing
            ' With no picked file, Buffer stays Nothing when passed to the service.
            If Trim(Me.CaminhoFicheiro) <> "" Then
                Buffer = ConvertFileToByte(CaminhoFicheiro)

            End If
            Dim documentoid As Integer = ServicoAluno.GravaDocumentoAluno(DocAluno.PK_DocumentoAluno, DocAluno.FK_Aluno, Utils.CDateMinha(Me.msktxtData.Text), Me.txtEntidade.Text, Me.txtAssunto.Text, Me.txtFicheiro.Text, Buffer)
            ' The service's returned key replaces the old one, so a new record now carries its
            ' stored key.
            _DocAluno.PK_DocumentoAluno = documentoid
            ' Stores the date in the current culture's short format rather than the typed text.
            _DocAluno.Data_Documento = Utils.CDateMinha(Me.msktxtData.Text).ToShortDateString
            _DocAluno.Entidade_Documento = Me.txtEntidade.Text
            _DocAluno.Assunto_Documento = Me.txtAssunto.Text
            _DocAluno.Nome_Ficheiro = Me.txtFicheiro.Text
            Close()
            Dispose()

            RaiseEvent DocumentoGravado(Me, Me._DocAluno)

            Me.Cursor = Cursors.Default
        End If
    End Sub

#End Region

    Private Sub FilePickerForNewDocument_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilePickerForNewDocument.Closed
        Dim p As OpenFileDialog = CType(sender, OpenFileDialog)
        ' Any result other than OK clears both name and path, so a later save sends no file.
        If p.DialogResult <> Gizmox.WebGUI.Forms.DialogResult.OK Then
            txtFicheiro.Text = ""
            CaminhoFicheiro = ""
            Exit Sub
        End If
        Dim file As HttpPostedFileHandle = CType(p.File, HttpPostedFileHandle)
        ' The full path is kept for ConvertFileToByte while the box shows only the name.
        CaminhoFicheiro = p.FileName
        Try
            'guardar o nome
            txtFicheiro.Text = My.Computer.FileSystem.GetName(file.PostedFileName)

        Catch ex As Exception
            MyMsg.W(ex.Message)
        End Try
    End Sub

    Private Sub txtFicheiro_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFicheiro.DoubleClick
        Me.txtFicheiro.Text = ""
        ' The choice is handled in FilePickerForNewDocument_Closed.
        Me.FilePickerForNewDocument.ShowDialog()
    End Sub

    Private Sub JAdicionarFicheiros_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The save button is the warning control, and the whole form is watched for changes.
        dirtyWarning.SetWarningControl(CmdGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})

    End Sub
End Class
