' Shows a popup where the user picks PDF or Word, with PDF selected on load, and reports the
' choice to the caller through SelecionouOpcoes. On save, the form maps the checked radio button
' to a DownloadContentType and file extension, then closes and disposes itself before raising the
' event. Afterwards it detaches every subscriber so later raises reach no one.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Shared

Public Class JEscolhe_PDFouDOC
    Inherits GalmelioMais.Core.Web.FormBase

    Event SelecionouOpcoes(tipo As DownloadContentType, extensao As String)

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(sender As Object, e As EventArgs) Handles Me.Load
        rbtPDF.Checked = True
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        MyBase.Close()
        MyBase.Dispose()
        DisposeHandlers()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim _tipo As DownloadContentType = Nothing
        Dim _Ext As String = ""
        ' Select Case True takes the first checked button; if neither is checked, _tipo keeps its
        ' default value and _Ext stays empty.
        Select Case True
            Case rbtPDF.Checked
                _tipo = DownloadContentType.Pdf
                _Ext = ".pdf"
            Case rbtDoc.Checked
                _tipo = DownloadContentType.Word
                _Ext = ".doc"
        End Select
        MyBase.Close()
        MyBase.Dispose()
        ' The event is raised only after Close and Dispose, so subscribers run once this popup is
        ' already gone.
        RaiseEvent SelecionouOpcoes(_tipo, _Ext)
        DisposeHandlers()
    End Sub

    Private Sub DisposeHandlers()
        'após fechar o PopUp chamador para limpar handlers
        If SelecionouOpcoesEvent IsNot Nothing Then
            ' Each delegate in the invocation list is removed one by one, which leaves
            ' SelecionouOpcoesEvent with no handlers.
            For Each x In SelecionouOpcoesEvent.GetInvocationList()
                RemoveHandler SelecionouOpcoes, x
            Next
        End If

    End Sub

End Class
