Imports System.ComponentModel
Imports System.Drawing
Imports Gizmox.WebGUI.Common.Resources
Imports Gizmox.WebGUI.Forms
Imports GalmelioDal
Imports RecorrenteService
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

''' <summary>
''' Pop-up for one class director or course delegate summary. Set the properties before calling
''' PopulateForm, because it reads idCargo and PK_SumarioCargo.
''' </summary>
Public Class JSumarioPorCargo
    Inherits GalmelioMais.Core.Web.FormBase

    Dim ServicoProfessor As ProfessorService = New ProfessorService 'Camada de serviço de dados
    Dim dirtyWarning As WarningOnDirty = New WarningOnDirty
    Dim TipoSumario As String = ""

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '/////////////// -- DECLARAÇÃO DE EVENTOS QUE ESTE OBJECTO DISPARA -- //\\\
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "DECLARAÇÃO DO EVENTO"

    'Criação do evento para disparar sempre que os dados são gravados
    Public Event GravouDados()

    'Criação do evento para disparar sempre que os dados são Actualizados
    Public Event ActualizouDados(Sumario As String)

#End Region

#Region "PROPRIEDADES DAS VARIAVEIS"
    'Devido com um Objecto linkado posso na window que chama este controlo usar algumas propriedades tipo Nome
    <System.ComponentModel.Browsable(False)> _
    Public Property Cargo As String
        Get
            Return _Cargo
        End Get
        Set(value As String)
            ' The setter writes straight to LblCargo, so no separate PopulateLabel call is needed.
            Me._Cargo = value
            'Chamar o método que coloca os dados  no controlo
            PopulateLabel()
        End Set
    End Property

    'Declaração da Variável Cargo
    Private _Cargo As String

    'Criação da variável idCargo
    <Browsable(False)>
    Public Property idCargo As Integer
        Get
            Return _idCargo
        End Get
        Set(value As Integer)
            _idCargo = value
        End Set
    End Property
    Private _idCargo As Int32

    'Criação da variável FK_Professor
    <Browsable(False)>
    Public Property FK_Professor As Integer
        Get
            Return _FK_Professor
        End Get
        Set(value As Integer)
            _FK_Professor = value
        End Set
    End Property
    Private _FK_Professor As Int32

    'Criação da variável idTurma
    <Browsable(False)>
    Public Property idTurma As Integer
        Get
            Return _idTurma
        End Get
        Set(value As Integer)
            _idTurma = value
        End Set
    End Property
    Private _idTurma As Int32

    'Criação da variável PK_SumarioCargo
    <Browsable(False)> _
    Public Property PK_SumarioCargo As Integer
        Get
            Return _PK_SumarioCargo
        End Get
        Set(value As Integer)
            _PK_SumarioCargo = value
        End Set
    End Property
    Private _PK_SumarioCargo As Int32

#End Region

#Region "VARIAVEIS"

    'Variável que guarda a Data mínima para introduzir um Sumário
    Private DataMinima As Date
    'Variável que guarda a Data máxima para introduzir um Sumário
    Private DataMaxima As Date

#End Region

#Region "POPULATE DO LABEL CARGO"
    Public Sub PopulateLabel()

        LblCargo.Text = Me.Cargo

    End Sub
#End Region

#Region "POPULATE DO FORM"
    'Método responsável por preencher o form   
    Public Sub PopulateForm()

        'Desactiva a Property para não disparar a caixa de "Save".
        dirtyWarning.SetWarningsToEnableTo(False)
        ' Warnings stay off while the fields are filled in code, so loading data does not mark the
        ' form dirty.
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' Only these two are mapped; any other idCargo leaves TipoSumario as "" and it is saved that
        ' way.
        Select Case Me.idCargo
            Case TipoDirecao.DirectorTurma '/////// DIRECTOR DE TURMA

                TipoSumario = "DT"

            Case TipoDirecao.DirectorCurso '/////// DELEGADO DE CURSO

                TipoSumario = "DC"

        End Select


        '/////// VERIFICA SE O SUMÁRIO É PARA EDITAR OU ADICIONAR
        'Criação das datas que serão objectos de comparação ao Introduzir um Sumario
        DataMinima = CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro)
        ' Because + binds tighter than &, the year is incremented before concatenating, so a year
        ' of 2023 gives a range from 01-09-2023 to 31-08-2024.
        DataMaxima = CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1)

        'Verifica se a Data actual está compreendida no intervalo do ano lectivo.
        If Date.Now > DataMinima And Date.Now < DataMaxima Then
            'Adiciona a Data actual
            Me.DTPData.Value = Date.Now
        Else
            'Adiciona a Primeira Data possível para adicionar um sumário
            Me.DTPData.Value = DataMinima
        End If

        '/////// -- SUMÁRIO PARA EDITAR -- ///////
        If Me.PK_SumarioCargo <> 0 Then

            'Desabilita o DTPData
            Me.DTPData.Enabled = False

            'Loadas os dados do Sumário
            Dim dados As DadosSumario = New DadosSumarioLoader().LoadFrom(Me.PK_SumarioCargo)

            'Adiciona os dados o form
            Me.DTPData.Value = dados.Data.Date
            ' Overwrites the default date chosen above, so an edit always shows the stored date.
            Me.TxtComportamento.Text = dados.TextoSumario

        End If

        'Activa a Property para disparar a caixa de "Save" se o utilizador sair do form sem gravar.
        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub
#End Region

#Region "BOTÃO GRAVAR"
    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click

        'Verifica se o utilizador não escreveu o sumário
        If Trim(Me.TxtComportamento.Text) = "" Then
            ' A summary made only of spaces counts as empty.
            MyMsg.W("Não escreveu o sumário.")
            'Enfoque no TextBox  
            Me.TxtComportamento.Focus()
            Exit Sub
        End If

        '/////// SUMÁRIO PARA ADICIONAR
        If Me.PK_SumarioCargo = 0 Then

            'Verifica se a Data inserida pelo utilizador é menor do que a Date de Inicio do Ano Lectivo
            If Me.DTPData.Value < DataMinima Then
                ' The range check runs only when adding; when editing, the date picker is disabled
                ' and keeps the stored date. Dates equal to either limit are accepted.
                MyMsg.W("A data do sumário tem que estar compreendido entre '" & DataMinima & "' e '" & DataMaxima & "'.")
                Exit Sub

                'Verifica se a Data inserida pelo utilizador é maior do que a Date Final do Ano Lectivo
            ElseIf Me.DTPData.Value.Date > DataMaxima Then
                MyMsg.W("A data do sumário tem que estar compreendido entre '" & DataMinima & "' e '" & DataMaxima & "'.")
                Exit Sub
            End If
        End If

        Dim Lista As New List(Of DTOsumarioDTurmaDCurso)

        ' A PK of 0 marks a new summary, the same test used above and below. The date is stored
        ' without its time, and the text is stored untrimmed.
        Lista.Add(New DTOsumarioDTurmaDCurso(Me.PK_SumarioCargo, Me.DTPData.Value.Date, Me.TxtComportamento.Text, Me.FK_Professor, Me.idTurma, Me.TipoSumario, UserHelper.AnoLectivoInteiro))

        'Chama o Método Salvar Sumário
        ServicoProfessor.GravaSumarioDTurmaDCurso(Lista)

        Me.Dispose()
        Me.Close()

        ' PK_SumarioCargo is still 0 for a new summary because nothing here sets it after saving,
        ' so this picks GravouDados for an insert and ActualizouDados for an edit.
        If Me.PK_SumarioCargo = 0 Then
            RaiseEvent GravouDados()
        Else
            RaiseEvent ActualizouDados(Me.TxtComportamento.Text)
        End If


    End Sub
#End Region

#Region "BOTÃO FECHAR"
    'Botão responsável por fechar o formulário
    Private Sub BtFechar_Click(sender As Object, e As EventArgs)

        Me.Dispose()
        Me.Close()

    End Sub
#End Region

#Region "JSumarioPorCargo_Load"
    Private Sub JSumarioPorCargo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Activa a Property para mostrar a caixa de "Save".
        dirtyWarning.SetWarningControl(BtGravar)
        ' Dirty tracking is attached on Load, after BtGravar is set as the warning control.
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)

    End Sub
#End Region

End Class
