' Lists a student's absences for one subject and date range in a grid, and shows a button that
' opens a justification dialog depending on the user's role. Set the subject, enrolment, date and
' class/teacher properties before calling LoadForm_Mine, which reads them. After the dialog raises
' JustificouFaltas, the grid reloads with the same filters.
Imports Gizmox.WebGUI.Forms

Public Class MarcacaoFaltas
    Inherits Gizmox.WebGUI.Forms.UserControl

    <System.ComponentModel.Browsable(False)>
    Public Property IdDisciplina() As Integer

    <System.ComponentModel.Browsable(False)>
    Public Property ID_Matricula() As Integer

    <System.ComponentModel.Browsable(False)>
    Public Property Data_Inicio() As DateTime

    <System.ComponentModel.Browsable(False)>
    Public Property Data_Fim() As DateTime

    <System.ComponentModel.Browsable(False)>
    Public Property idTurma As Integer

    <System.ComponentModel.Browsable(False)>
    Public Property idProfessor As Integer
    ''' <summary>
    ''' Stays False unless the professor branch runs, and is passed to each dialog opened from
    ''' BtNovo.
    ''' </summary>
    Private UtilizadorNaopodeJustificarFaltas As Boolean = False

    Public Sub LoadForm_Mine()
        FillDGMarcacaoFaltasPortal()

        Dim turmaServ As New RecorrenteService.Services.TurmaService

        ' Only the first True case runs, so administrators skip the class-director lookup, and a
        ' class director gets the button whatever the professor flag says.
        Select Case True

            Case UserHelper.TipoUtilizadorProgramaAdministrador
                BtNovo.Visible = True
            Case turmaServ.VerificaDirectorTumaDaTurma(idTurma, idProfessor)
                BtNovo.Visible = True
            Case UserHelper.TipoUtilizadorProgramaProfessor
                BtNovo.Visible = UserHelper.ProfessorPodeApagarFaltas
                UtilizadorNaopodeJustificarFaltas = UserHelper.ProfessorPodeApagarFaltas
            Case Else
                BtNovo.Visible = False
        End Select
    End Sub



    Private Sub FillDGMarcacaoFaltasPortal()

        ' Clearing first keeps a reload after justification from duplicating rows.
        DGMarcacaoFaltas.Clear()
        For Each f In (New FaltasLoader).LoadFrom(IdDisciplina, ID_Matricula, Data_Inicio, Data_Fim)

            DGMarcacaoFaltas.Rows.Add(f.Data.ToShortDateString, f.Tipo, f.Tempo)
            Dim lastRow = DGMarcacaoFaltas.Rows(DGMarcacaoFaltas.Rows.Count - 1)

        Next

    End Sub

    Private Sub BtNovo_Click(sender As System.Object, e As System.EventArgs) Handles BtNovo.Click
        Dim vJFaltas As New JFaltas
        vJFaltas.ID_Matricula = ID_Matricula
        vJFaltas.UtilizadorNaoPodeJustificarFaltas = UtilizadorNaopodeJustificarFaltas
        ' Subscribed before ShowDialog so that justified absences refresh the grid.
        AddHandler vJFaltas.JustificouFaltas, AddressOf FillDGMarcacaoFaltasPortal
        vJFaltas.LoadForm_Mine()
        vJFaltas.ShowDialog()
    End Sub

    Private Sub DGMarcacaoFaltas_CellBeginEdit(sender As System.Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGMarcacaoFaltas.CellBeginEdit

    End Sub

End Class
