''' <summary>
''' Lets the user tick, among the disciplines of the enrolment (rows of ImprimirMapa008), those whose
''' cancellation is requested; ActualizaDisciplinas gets the table with the ticked rows only.
''' </summary>
Public Class JEscolheDisciplinasParaAnulacao
    Public Event ActualizaDisciplinas(ByVal dt As DataTable)

    Private Const ColunaEscolha As String = "Anular"
    Private _dt As DataTable

    Public Sub PopulateForm(ByVal dt As DataTable)
        _dt = dt.Copy()
        _dt.Columns.Add(ColunaEscolha, GetType(Boolean)).SetOrdinal(0)
        For Each r As DataRow In _dt.Rows
            r(ColunaEscolha) = False
        Next
        DGDisciplinas.ReadOnly = False
        DGDisciplinas.DataSource = _dt
        For Each c In DGDisciplinas.Columns
            c.ReadOnly = c.Name <> ColunaEscolha
        Next
    End Sub

    Private Sub BtImprimir_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click
        Dim escolhidas As DataTable = _dt.Clone()
        For Each r As DataRow In _dt.Rows
            If CBool(r(ColunaEscolha)) Then escolhidas.ImportRow(r)
        Next
        If escolhidas.Rows.Count = 0 Then
            MyMsg.W("Não seleccionou nenhuma disciplina.")
            Exit Sub
        End If
        escolhidas.Columns.Remove(ColunaEscolha)
        Me.Close()
        Me.Dispose()
        RaiseEvent ActualizaDisciplinas(escolhidas)
    End Sub
End Class
