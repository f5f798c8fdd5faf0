Imports Gizmox.WebGUI.Forms
Imports RecorrenteService
Imports System.ComponentModel

''' <summary>
''' Lists a student's disciplinary processes in a grid and lets the user open, create or delete
''' them. Setting FK_Aluno reloads the grid, so FKTurma and FKMatricula should be set beforehand
''' when they matter, because both are copied into every record dialog. Each loaded row keeps its
''' ProcessoDisciplinar in Tag, and the edit and delete paths read the record back from there,
''' skipping rows whose Tag is empty. The new and edit dialogs both subscribe
''' FillDGSeleccaoProcessoDisciplinar to GravouDados, so saving in a dialog refreshes this grid.
''' </summary>
Public Class SeleccaoProcessoDisciplinar
    ''' <summary>
    ''' One service instance for the control's lifetime, used here only for deletion.
    ''' </summary>
    Dim ServicoRegistoDisciplinar As New Services.RegistoDisciplinarService

    Private _FK_Aluno As Integer
    Private _FK_Turma As Integer
    Private _FK_Matricula As Integer
    Private _ProcessoDisciplinarX As Integer

    <Browsable(False)>
    Public Property FK_Aluno As Integer
        Get
            Return _FK_Aluno
        End Get
        Set(value As Integer)
            _FK_Aluno = value
            ' Every assignment reloads the grid, even when the value is unchanged.
            PopulateForm()
        End Set
    End Property

    Public Property FKTurma As Integer
        Get
            Return _FK_Turma
        End Get
        Set(ByVal value As Integer)
            _FK_Turma = value
        End Set
    End Property

    Public Property FKMatricula As Integer
        Get
            Return _FK_Matricula
        End Get
        Set(ByVal value As Integer)
            _FK_Matricula = value
        End Set
    End Property

    <Browsable(False)>
    Public Property ProcessoDisciplinarX As Integer
        Get
            Return _ProcessoDisciplinarX
        End Get
        Set(value As Integer)
            _ProcessoDisciplinarX = value
        End Set
    End Property

    Public Sub PopulateForm()
        FillDGSeleccaoProcessoDisciplinar()
        ' Row heights are recomputed after filling so the wrapped text set up on load fits.
        DGSeleccaoprocessoDisciplinar.AutoResizeRows()
    End Sub

    Private Sub SeleccaoprocessoDisciplinar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Wrapping lets long text such as Motivo span several lines instead of being cut off.
        DGSeleccaoprocessoDisciplinar.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.[True]
        DGSeleccaoprocessoDisciplinar.AutoResizeRows()
    End Sub

    Public Sub FillDGSeleccaoProcessoDisciplinar()
        ' Clearing first keeps a reload after a save or delete from duplicating rows.
        DGSeleccaoprocessoDisciplinar.Clear()

        Dim ld As New ProcessosDisciplinaresLoader

        ' Records are loaded by student only. Values go in column order: occurrence date as a
        ' short date, reason, number, measure, and the measure date as it is.
        For Each pd As ProcessoDisciplinar In (New ProcessosDisciplinaresLoader()).LoadFrom(FK_Aluno)
            DGSeleccaoprocessoDisciplinar.Rows.Add(pd.DataOcorrencia.ToShortDateString(), pd.Motivo, pd.NumProcessoDisciplinar, pd.Medida, pd.DataMedida)
            ' The record is kept on the row so later handlers can get its key without another
            ' lookup.
            DGSeleccaoprocessoDisciplinar.LastRow.Tag = pd
        Next

    End Sub

    ''' <summary>
    ''' Matches on the number as text, so 42 matches a NumProcessoDisciplinar of "42". The first
    ''' matching row becomes current and selected.
    ''' </summary>
    Public Sub EncontrarProcessoDisciplinar(ByVal processo As Integer)
        For Each row As DataGridViewRow In DGSeleccaoprocessoDisciplinar.Rows
            Dim P_Disciplinar As ProcessoDisciplinar = DirectCast(row.Tag, ProcessoDisciplinar)
            If P_Disciplinar IsNot Nothing AndAlso P_Disciplinar.NumProcessoDisciplinar = CStr(processo) Then
                DGSeleccaoprocessoDisciplinar.CurrentCell = DGSeleccaoprocessoDisciplinar.Rows(row.Index).Cells(0)
                DGSeleccaoprocessoDisciplinar.CurrentRow.Selected = True
                Exit Sub
            End If
        Next
        'Se não encontrou o processo, adicionar à "mão"
        Dim lp As New ProcessosDisciplinaresLoader
        Dim pdx As ProcessoDisciplinar = lp.CreateProcessoDisciplinar(processo)
        ' This row has only the number and no Tag, so double-click and delete ignore it.
        DGSeleccaoprocessoDisciplinar.Rows.Add("", "", pdx.NumProcessoDisciplinar, "", "")

    End Sub

    Private Sub BtNovo_Click(sender As Object, e As EventArgs) Handles BtNovo.Click
        Dim tipouser As Boolean = True
        If (tipouser <> UserHelper.TipoUtilizadorProgramaAdministrador _
            AndAlso tipouser <> UserHelper.TipoUtilizadorProgramaDirectorTurma) Then
            MyMsg.W("Não tem permissões para efectuar esta operação.")
            Exit Sub
        End If

        Dim ProcessoDisciplinar As New RegistoProcessoDisciplinar


        With ProcessoDisciplinar

            ' Key 0 is passed for a new record, where the edit path passes the existing key.
            .PK_RegistoDisciplinar = 0
            .IDAluno = FK_Aluno
            .IDTurma = Me.FKTurma
            .IDMatricula = Me.FKMatricula
            ' Refreshes this grid whenever the dialog reports saved data.
            AddHandler .GravouDados, AddressOf FillDGSeleccaoProcessoDisciplinar
            .PopulateForm()
            .ShowDialog()

        End With

    End Sub

    Private Sub BtApagar_Click(sender As Object, e As EventArgs) Handles BtApagar.Click
        Dim tipouser As Boolean = True
        If (tipouser <> UserHelper.TipoUtilizadorProgramaAdministrador _
            AndAlso tipouser <> UserHelper.TipoUtilizadorProgramaDirectorTurma) Then
            MyMsg.W("Não tem permissões para efectuar esta operação.")
            Exit Sub
        End If

        ' Without a current row there is nothing to delete, so the user is told and nothing is
        ' asked.
        If (DGSeleccaoprocessoDisciplinar.CurrentRow Is Nothing) Then
            MyMsg.W("Não indicou o registo que pretende eliminar.")
            Exit Sub
        End If

        ' Deletion runs only through the callback, after the user confirms.
        MyMsg.YN("Eliminar o Registo Disciplinar seleccionado", AddressOf ApagaRegistoDisciplinar)

    End Sub

    Private Sub ApagaRegistoDisciplinar()
        Cursor = Cursors.WaitCursor
        ' CurrentRow is read again when the callback runs. A row with no record is left alone, and
        ' the cursor is restored before leaving.
        Dim registo As ProcessoDisciplinar = DirectCast(DGSeleccaoprocessoDisciplinar.CurrentRow.Tag, ProcessoDisciplinar)
        If registo Is Nothing Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Deletes by primary key, then reloads so the removed row disappears.
        ServicoRegistoDisciplinar.ApagaRegistoDisciplinar(registo.PK_RegistoDisciplinar)
        FillDGSeleccaoProcessoDisciplinar()
        Cursor = Cursors.Default
    End Sub

    Private Sub DGSeleccaoprocessoDisciplinar_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccaoprocessoDisciplinar.CellBeginEdit

    End Sub

    Private Sub DGSeleccaoprocessoDisciplinar_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoprocessoDisciplinar.CellDoubleClick

        If Me.DGSeleccaoprocessoDisciplinar.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Rows without a stored record cannot be opened, so the double-click does nothing.
        Dim registo As ProcessoDisciplinar = DirectCast(DGSeleccaoprocessoDisciplinar.CurrentRow.Tag, ProcessoDisciplinar)
        If registo Is Nothing Then
            Exit Sub
        End If

        Dim cProcessoDisciplinar As New RegistoProcessoDisciplinar

        With cProcessoDisciplinar

            ' Passing the existing key lets the dialog work on that record instead of a new one.
            .PK_RegistoDisciplinar = registo.PK_RegistoDisciplinar
            .IDAluno = FK_Aluno
            .IDTurma = Me.FKTurma
            .IDMatricula = Me.FKMatricula

            AddHandler .GravouDados, AddressOf FillDGSeleccaoProcessoDisciplinar
            .PopulateForm()
            .ShowDialog()

        End With

    End Sub
End Class
