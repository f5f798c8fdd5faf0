' Lists the school's students for the current school year in a grid and exports the ticked ones as
' a zip of two text files for download. PopulateForm fills DGEnes and stores each student record
' in its row's Tag. btExportar_Click gathers the ticked rows into the ListaAlunos field and asks
' for confirmation, passing GeraFicheiroEnes as the callback. GeraFicheiroEnes reads that same
' field, writes the files into a per-year folder under the web path, zips the folder and sends it.
' ckbAll sets every row's tick at once.
Imports Gizmox.WebGUI.Forms
Imports ICSharpCode.SharpZipLib.Zip
Imports GalmelioMais.Core.Web
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports System.IO
Imports GalmelioMais.Core.Shared

Public Class MenuEnes
    Inherits UserControlBase

    Private ServicoEnes As New ENESService
    Private ServicoMatricula As New MatriculaService
    ''' <summary>
    ''' Shared between btExportar_Click, which fills it, and the GeraFicheiroEnes callback, which
    ''' reads it.
    ''' </summary>
    Private ListaAlunos As New List(Of DTOProcuraAlunos)

    Public Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor

        DGEnes.Clear()

        ' This local variable has the same name as the field and hides it, so filling the grid
        ' never changes the export list.
        Dim ListaAlunos As List(Of DTOProcuraAlunos) = ServicoEnes.DaListaAlunosExportarEnes(UserHelper.AnoLectivoInteiro, UserHelper.IDDaEscola)

        'Preenche Data Grid
        For Each aluno As DTOProcuraAlunos In ListaAlunos
            DGEnes.Rows.Add(aluno.Processo, aluno.NomeAluno, aluno.Turma)
            'Configura coluna Check
            DGEnes.LastRow.Cells(3).ToolTipText = "Seleccionar o(a) aluno(a) para exportar."
            'Guarda info da Matricula para posterior exportação
            DGEnes.LastRow.Tag = aluno
        Next

        ' Sorts on column 1, the student name given the order of Rows.Add; each record travels
        ' with its row in Tag, so sorting keeps rows and records together.
        DGEnes.Sort(DGEnes.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub btExportar_Click(sender As Object, e As EventArgs) Handles btExportar.Click

        ' Cleared on each click so ticks from an earlier export do not build up.
        ListaAlunos.Clear()

        'preenche lista de alunos a exportar
        For Each Linha As Gizmox.WebGUI.Forms.DataGridViewRow In DGEnes.Rows
            ' Column 3 is the tick column; a cell whose value is Nothing converts to False and is
            ' skipped.
            If CType(Linha.Cells.Item(3).Value, Boolean) Then ' Verifica se a CheckBox está seleccionada e só exporta caso esteja
                ListaAlunos.Add(CType(Linha.Tag, DTOProcuraAlunos))
            End If
        Next

        If ListaAlunos.Count = 0 Then
            MyMsg.W("Gerar Ficheiro ENES", "Não seleccionou os alunos a enviar para o ENES.")
            Exit Sub
        End If

        ' The callback reads ListaAlunos as filled above.
        MyMsg.YN("Gerar Ficheiros para o ENES dos alunos seleccionados?" & vbNewLine & vbNewLine &
                 " » Atenção! Para aceder aos ficheiros terá que descompactar a pasta que irá descarregar" & vbNewLine & vbNewLine &
                 " » Atenção! Deverá confirmar os códigos dos cursos depois de importar os dados para o ENES",
                     AddressOf GeraFicheiroEnes)
    End Sub

    Private Sub GeraFicheiroEnes()

        Dim LstLinhasA As List(Of String) = ServicoEnes.ExpAlunos(ListaAlunos, UserHelper.AnoLectivoInteiro)
        Dim LstLinhasM As List(Of String) = ServicoEnes.ExpAlunosMora(ListaAlunos, UserHelper.AnoLectivoInteiro)

        Dim Diretoria As String = Me.GetPhysicalWebPath() & "\ENES\" & UserHelper.AnoLectivoInteiro
        ' Verifica se a directoria existe no disco. Se não, cria um novo.
        If Not Directory.Exists(Diretoria) Then
            Directory.CreateDirectory(Diretoria)
        End If

        ' Removing the year from the folder path puts the zip in the parent ENES folder, outside
        ' the folder being zipped, so the archive cannot contain itself.
        Dim FicheiroZIP As String = Replace(Diretoria, UserHelper.AnoLectivoInteiro, "") & "inovaralunos_enes.zip"
        ' Apaga o Zip já criado.
        File.Delete(FicheiroZIP)

        ' WriteAllLines replaces existing files, so repeated exports in the same year overwrite
        ' the earlier ones.
        File.WriteAllLines(Diretoria & "\alunos.txt", LstLinhasA.ToArray, System.Text.Encoding.Default)
        File.WriteAllLines(Diretoria & "\alumora.txt", LstLinhasM.ToArray, System.Text.Encoding.Default)

        Dim FZ As New FastZip()
        ' recurse is False, so only files directly inside the year folder are added, including any
        ' others already there.
        FZ.CreateZip(FicheiroZIP, Diretoria, False, "")
        SendFile(FicheiroZIP, "TelsaTra_ENES.zip", DownloadContentType.Attachment)

    End Sub

    ''' <summary>
    ''' Encodes FI as UTF-16 and copies it into a new entry of the open stream in chunks of 1024
    ''' bytes.
    ''' </summary>
    Private Sub JuntaAoZip(NomeFicheiro As String, zipOStream As ZipOutputStream, FI As String)

        Dim theEntry As New ZipEntry(NomeFicheiro)
        ' the zip entry represents the current file in the zip

        zipOStream.PutNextEntry(theEntry)
        ' now add the file content

        Dim ByteFI As Byte() = System.Text.Encoding.Unicode.GetBytes(FI)
        Dim strm As IO.MemoryStream = New IO.MemoryStream(ByteFI)


        Dim data As Byte() = Nothing
        Array.Resize(data, 1024)
        ' Starts at 1 so the loop runs at least once; the last Read returns 0, and writing 0 bytes
        ' adds nothing.
        Dim read As Integer = 1
        While read > 0
            read = strm.Read(data, 0, data.Length)
            zipOStream.Write(data, 0, read)
        End While
        strm.Close()

    End Sub

    ''' <summary>
    ''' Gives a string of exactly TamanhoMaximo positions, cutting Valor or filling each missing
    ''' position with ValorDefeito: "AB", 4, " " gives "AB  "; "ABCDE", 3 gives "ABC".
    ''' </summary>
    Private Function VerificaTamanhoCampo(Valor As String, TamanhoMaximo As Integer, ValorDefeito As String) As String

        Dim ResultadoFinal As String = ""

        For Contador As Integer = 1 To TamanhoMaximo
            If Contador <= Len(Valor) Then
                ResultadoFinal = String.Concat(ResultadoFinal, (Mid(Valor, Contador, 1)))
            Else
                ResultadoFinal = String.Concat(ResultadoFinal, ValorDefeito)
            End If
        Next

        Return ResultadoFinal

    End Function
    ''' <summary>
    ''' Month and day are zero-padded to two digits but the year is not: 12, 3, 7 gives "120307".
    ''' </summary>
    Private Function DaDataFormatada(Ano As Integer, Mes As Integer, Dia As Integer) As String

        Dim DataCompleta As String = CType(Ano, String)

        If Mes < 10 Then
            DataCompleta = String.Concat(DataCompleta, "0", CType(Mes, String))
        Else
            DataCompleta = String.Concat(DataCompleta, CType(Mes, String))
        End If

        If Dia < 10 Then
            DataCompleta = String.Concat(DataCompleta, "0", CType(Dia, String))
        Else
            DataCompleta = String.Concat(DataCompleta, CType(Dia, String))
        End If

        Return DataCompleta

    End Function

    Private Sub DGEnes_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGEnes.CellBeginEdit

    End Sub

    Private Sub ckbAll_CheckedChanged(sender As Object, e As EventArgs) Handles ckbAll.CheckedChanged
        DGEnes.Visible = False
        For Each Linha As Gizmox.WebGUI.Forms.DataGridViewRow In DGEnes.Rows
            ' Refers to the column by dgtCheck.Name, while the export refers to it by index 3;
            ' both must point at the same column.
            Linha.Cells(dgtCheck.Name).Value = ckbAll.Checked
        Next
        DGEnes.Visible = True
    End Sub
End Class
