' Produces listings of students by attendance regime for the current school year and merges them
' into one PDF. The click opens EscolheRegimeImpressao, and its RegimeEscolhido event calls
' Imprime with the chosen situation and year ids. Imprime fetches a list of items, each carrying
' its own data table and subject names. It renders one report per item and merges the exported
' streams into a single download. Print only simulates a click.
Imports GalmelioMais.Core.Web
Imports RecorrenteService.Services
Imports GalmelioMais.Core.Shared
Imports Faturacao
Imports RecorrenteService.DALDTOs

Public Class R13
    Inherits UserControlBase
    Implements IAmReportButton

    Dim ServicoImpressoes As New ImpressoesServicesNew
    Dim ServicoTurma As New TurmaService
    Private _pdf As Byte()
    Private Sub btRpt_Click(sender As Object, e As EventArgs) Handles btRpt.Click
        Dim form As New EscolheRegimeImpressao
        ' Imprime runs only when the form raises RegimeEscolhido.
        AddHandler form.RegimeEscolhido, AddressOf Imprime

        form.ShowDialog()
    End Sub

    Private Sub Imprime(idSituacao As Integer, idAno As Integer)
        Dim TodosStreams As New List(Of IO.Stream)

        ' Each returned item becomes one report; an empty list leads to the warning below.
        Dim lista As List(Of DTOListagemAlunosRegime) = ServicoImpressoes.DaListaAlunosPorRegime(idSituacao, idAno, UserHelper.AnoLectivoInteiro)

        Dim regime As String = ""

        ' Situations 6, 7 and 8 map to Presencial, Não Presencial and Auto-Proposto. These strings
        ' already carry their own quotes because they go straight into the Regime formula, and any
        ' other situation leaves that formula text empty.
        Select Case idSituacao
            Case 6
                regime = "'Presencial'"
            Case 7
                regime = "'Não Presencial'"
            Case 8
                regime = "'Auto-Proposto'"
        End Select


        ' Each item binds its own data table, so every report shows only that item's students and
        ' subjects.
        For Each item In lista


            Using R As New Reports.R13_ListagemAlunosExame_A3
                R.Database.Tables(0).SetDataSource(item.DT)
                R.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
                R.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
                R.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
                R.DataDefinition.FormulaFields("AnoLectivo").Text = "'" &
                    UserHelper.AnoLectivoTexto & "'"
                R.DataDefinition.FormulaFields("Escola").Text = "'" &
                    Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
                ' Epoca is set to an empty string literal, so that field prints blank.
                R.DataDefinition.FormulaFields("Epoca").Text = "''"
                R.DataDefinition.FormulaFields("Regime").Text = regime

                ' Only as many Disc formulas are set as the item has subject names; Disc1 gets the
                ' first name in the list.
                For i As Integer = 1 To item.ListaDisciplinas.Count
                    If i <= item.ListaDisciplinas.Count Then
                        R.DataDefinition.FormulaFields("Disc" & i).Text = "'" & Utils.FazTexto(item.ListaDisciplinas(i - 1)) & "'"
                    End If
                Next

                ' The footer label is the button's text prefixed with "Mod.".
                R.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text =
                    "'Mod. " & btRpt.Text & "'"
                R.Subreports(1).DataDefinition.FormulaFields("MoradaEscola").Text =
                    "'" & Utils.FazTexto(UserHelper.EscolaMoradaEscola) & "'"
                R.Subreports(1).DataDefinition.FormulaFields("TelEscola").Text =
                    "'" & UserHelper.EscolaTelefoneEscola & "'"
                R.Subreports(1).DataDefinition.FormulaFields("FaxEscola").Text =
                    "'" & UserHelper.EscolaFaxEscola & "'"
                R.Subreports(1).DataDefinition.FormulaFields("Emailescola").Text =
                    "'" & UserHelper.EscolaEmailEscola & "'"

                ' The stream is exported before the report is disposed at End Using, then kept for
                ' the merge.
                Dim piece As IO.Stream = R.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)

                TodosStreams.Add(piece)
            End Using

        Next

        ' This branch is reached only when the service returned no items.
        If TodosStreams.Count = 0 Then
            MyMsg.W("Não existem dados para imprimir.")
            Exit Sub
        End If


        ' The per-item PDFs are merged in list order into one download.
        SendFile(Utils.JuntarVariosPDFsNumSo(Me, TodosStreams), "ListagemAlunosPorRegime.pdf", DownloadContentType.Pdf)

    End Sub

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btRpt)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btRpt.Text
        End Get
    End Property

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        btRpt.PerformClick()
    End Sub
End Class
