' Declares the fields of a partial form class that derives from GalmelioMais.Core.Web.FormBase:
' the WithEvents controls the form places on screen, plus private state for a details object, a
' start-up flag, a ControlsHidder instance and an integer key.
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Auxilio
Imports RecorrenteService.Services
Imports RecorrenteService.DTO
Imports GalmelioMais.Core.Ext
Imports System.Data.SqlClient
Imports Gizmox.WebGUI.Common.Interfaces
Imports System.Web
Imports MembershipRolesProfiles
Imports System.Web.Security
Imports ServiceStack
Imports RGPD_UI.Interop
Imports RGPD_UI
Imports TelsaTra.DAL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JEncarregadoEduNew
    Inherits GalmelioMais.Core.Web.FormBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any part of this partial class handle these controls' events through Handles
    ''' clauses, and assigning another control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label61 As Label
    Friend WithEvents ComboBox20 As ComboBox
    Friend WithEvents CBTAlunoNEE As CheckBox
    Friend WithEvents txtCkbMISI As CheckBox
    Friend WithEvents cmbReduzTurma As ComboBox
    Friend WithEvents grpAutorizacao As GroupBox
    Friend WithEvents ckbIntervalos As CheckBox
    Friend WithEvents ckbFuros As CheckBox
    Friend WithEvents ckbAcompanhado As CheckBox
    Friend WithEvents txtDataTabEstudante As MaskedTextBox
    Friend WithEvents PADadosEE As Panel
    Friend WithEvents grpObservacoes As GroupBox
    Friend WithEvents PAAluno As Panel
    Friend WithEvents grpNEE As GroupBox
    Friend WithEvents PANEE As Panel
    Friend WithEvents PAAutorizacao As Panel
    Friend WithEvents PAObservacoes As Panel
    Friend WithEvents grpOutros As GroupBox
    Friend WithEvents PAOutros As Panel
    Friend WithEvents lblZona As Label
    Friend WithEvents lblUsaTransporte As Label
    Friend WithEvents TxtEmailInstitucional As TextBox

#Region "Atributes"

    ''' <summary>
    ''' A class-level Dim field is private to the form and stays Nothing until code assigns it.
    ''' </summary>
    Dim _Detalhe As DetalhesAluno

#End Region

#Region "Initialization"

    ''' <summary>
    ''' Controla a inicialização
    ''' </summary>
    ''' <remarks></remarks>
    Private Inicio As Boolean

    ''' <summary>
    ''' Holds Nothing until an instance is assigned, so any use before then fails.
    ''' </summary>
    Private _rgpdService As ControlsHidder

    ''' <summary>
    ''' An Integer field starts at 0 until a value is stored.
    ''' </summary>
    Dim _PK_Matricula As Integer

#End Region
End Class
