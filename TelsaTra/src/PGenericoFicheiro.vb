' Holds a file path, content type and title so that Imprimir_CaminhoFicheiro can push that file to
' the browser through GalmelioMais.Core.Web.SendFile, with a wait cursor shown during the call;
' all three properties must be set before calling it.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Reporting
Imports RecorrenteService
Imports RecorrenteService.DALDTOs

Public Class PGenericoFicheiro
    Inherits UserControl

    <Browsable(False)> _
    Public Property CaminhoFicheiro As String

    <Browsable(False)> _
    Public Property TipoDoc As GalmelioMais.Core.Shared.DownloadContentType

    <Browsable(False)> _
    Public Property TituloReport As String

    Public Sub Imprimir_PDF(crReportDocument As ReportDocument)

        Me.Cursor = Cursors.WaitCursor

        Me.Cursor = Cursors.Default
    End Sub

    Public Sub Imprimir_CaminhoFicheiro()
        Me.Cursor = Cursors.WaitCursor
        GalmelioMais.Core.Web.SendFile(CaminhoFicheiro, TituloReport, TipoDoc)

        Me.Cursor = Cursors.Default
    End Sub
End Class
