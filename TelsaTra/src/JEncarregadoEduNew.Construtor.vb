' Builds and tears down the form, keeping per-instance service objects and a dirty-state warning
' helper that exist before InitializeComponent runs.
Imports System.Web.Mail
Imports RecorrenteService.Services
Imports TelsaTra.Utility
Imports TelsaTra.Util
Imports GalmelioMais.Core.Web

Partial Public Class JEncarregadoEduNew
    Inherits GalmelioMais.Core.Web.FormBase

    'Exigido pelo Windows Form Designer

	Private ServicoUtil As New RecorrenteService.Services.UtilService
	Private ServicoMatricula As New RecorrenteService.Services.MatriculaService
	Private ServicoAluno As New RecorrenteService.Services.AlunoService
    Private dirtyWarning As New WarningOnDirty()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on explicit disposal; the null check covers forms
        ' with no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs whether or not disposing is set.
        MyBase.Dispose(disposing)
    End Sub
End Class
