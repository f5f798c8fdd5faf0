' Lists the behaviour records of one enrolment in a grid, colours each grade cell, and lets the
' user add, edit or delete records. The host sets the ID properties and DirectorCurso, then calls
' LoadForm_Mine, which fills the grid and shows the delete button only to program administrators
' or course directors. Each row's Tag holds its DadosComportamento, which the edit and delete
' handlers read back. Add and edit open a JComportamento dialog whose GravouDados event refills
' the grid.
Imports System.ComponentModel
Imports System.Drawing
Imports Gizmox.WebGUI.Forms
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions.UI
Imports GalmelioMais.Core.Web.Extensions.UI.DataGrids

Public Class RegistoComportamento
    Inherits Gizmox.WebGUI.Forms.UserControl

    ''' <summary>
    ''' These must be set before LoadForm_Mine; ID_Matricula picks the records and the other IDs
    ''' become foreign keys of new records.
    ''' </summary>
    <Browsable(False)> Public Property ID_Matricula As Integer
    <Browsable(False)> Public Property ID_Disciplina As Integer
    <Browsable(False)> Public Property ID_Professor As Integer
    <Browsable(False)> Public Property DirectorTurma As Boolean
    <Browsable(False)> Public Property DirectorCurso As Boolean

    Public Sub LoadForm_Mine()
        FillDGComportamento()
        If UserHelper.TipoUtilizadorProgramaAdministrador Or Me.DirectorCurso Then
            btApagar.Visible = True
        Else
            btApagar.Visible = False
        End If
    End Sub

    Public Sub FillDGComportamento()
        Cursor = Cursors.WaitCursor

        ' Clearing first stops each refill after a save or delete from duplicating rows.
        DGRegistoComportamento.Clear()

        Dim l As New ComportamentosLoader()
        Dim ll = l.LoadFor(ID_Matricula)

        For Each i In ll
            ' Column order is id, text, grade, date and time on two lines, professor, so cell 2 is
            ' the grade cell.
            DGRegistoComportamento.Rows.Add(i.idComportamento, i.Texto, i.GrauComportamento, CStr(i.Data) & vbNewLine & i.Hora, i.Professor)
            Dim drRow = DGRegistoComportamento.LastRow
            ' The Tag keeps the record object for the colouring loop and for the edit and delete
            ' handlers.
            drRow.Tag = i
            drRow.Cells(2).Style.Font = New System.Drawing.Font("Tahoma", 10.0!, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Next

        ' Wrap mode is set before AutoResizeRows so the two-line date and time cell gets its full
        ' height.
        DGRegistoComportamento.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True

        DGRegistoComportamento.AutoResizeRows()

        'pinta grau
        For Each dr As DataGridViewRow In DGRegistoComportamento.Rows
            Dim q As DadosComportamento = dr.Tag

            ' A null grade leaves the cell with its default colours.
            If q.GrauComportamento IsNot DBNull.Value Then
                ' Grades 1 to 6 go from light to dark blue text, so grade 3 gets SteelBlue; any
                ' other value, such as 0, gets a black background instead.
                Select Case CInt(q.GrauComportamento)
                    Case 1
                        DGRegistoComportamento.Rows(dr.Index).Cells(2).Style.ForeColor = Color.LightSteelBlue
                    Case 2
                        DGRegistoComportamento.Rows(dr.Index).Cells(2).Style.ForeColor = Color.CornflowerBlue
                    Case 3
                        DGRegistoComportamento.Rows(dr.Index).Cells(2).Style.ForeColor = Color.SteelBlue
                    Case 4
                        DGRegistoComportamento.Rows(dr.Index).Cells(2).Style.ForeColor = Color.RoyalBlue
                    Case 5
                        DGRegistoComportamento.Rows(dr.Index).Cells(2).Style.ForeColor = Color.MediumBlue
                    Case 6
                        DGRegistoComportamento.Rows(dr.Index).Cells(2).Style.ForeColor = Color.MidnightBlue
                    Case Else
                        DGRegistoComportamento.Rows(dr.Index).Cells(2).Style.BackColor = Color.Black
                End Select
            End If

        Next


        Cursor = Cursors.Default
    End Sub

    Private Sub BtNovo_Click(sender As Object, e As EventArgs) Handles BtNovo.Click
        'abrir form para adicionar

        Dim q As New DadosComportamento
        ' Id 0 marks a new record; the grade starts as "0" and the date as today.
        q.idComportamento = 0
        q.Data = Today
        q.Hora = ""
        q.GrauComportamento = "0"
        q.Professor = ""
        q.Disciplina = ""
        q.FK_Disciplina = ID_Disciplina
        q.FK_Matricula = ID_Matricula
        q.FK_Professor = ID_Professor
        q.Texto = ""

        Dim f As New JComportamento With {.Dados = q}
        ' The grid is refilled only when the dialog raises GravouDados.
        AddHandler f.GravouDados, AddressOf FillDGComportamento
        f.ShowDialog()


    End Sub


#Region "adicionado por mim"


    Private Sub DGRegistoComportamento_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGRegistoComportamento.CellBeginEdit
    End Sub

    Private Sub DGRegistoComportamento_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGRegistoComportamento.CellDoubleClick
        'abrir form para update

        If SkipCellClick(DGRegistoComportamento, e) Then Exit Sub

        ' The dialog edits the same object that is stored in the row's Tag.
        Dim q As DadosComportamento = DGRegistoComportamento.Rows(e.RowIndex).Tag


        Dim f As New JComportamento With {.Dados = q}
        AddHandler f.GravouDados, AddressOf FillDGComportamento
        f.ShowDialog()


    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If DGRegistoComportamento.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou o Comportamento que pretende apagar.")
        Else
            ' ApagaComportamento is passed as the action for the yes/no prompt.
            MyMsg.YN("Apagar o Comportamento seleccionado?", AddressOf ApagaComportamento)
        End If
    End Sub

    Private Sub ApagaComportamento()
        Cursor = Cursors.WaitCursor

        ' The current row is read again here, when the prompt's action runs.
        Dim q As DadosComportamento = DGRegistoComportamento.CurrentRow.Tag
        ' The row is deleted by idComportamento, then the grid is reloaded to drop it.
        ActiveRecord(Of MatriculaComportamentoAluno).Delete(q.idComportamento)


        FillDGComportamento()

        Cursor = Cursors.Default
    End Sub
#End Region

End Class
