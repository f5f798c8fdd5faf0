' Shows biennial and annual subjects as two checkbox grids and hands the ticked subject IDs to
' whoever subscribes to Escolhas. PopulateForm must run first: it fills each grid and stores each
' row's DTO in the row Tag. The save button reads those Tags back for ticked rows, validates both
' lists, closes the form and only then raises the event.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Ext
Imports TelsaTra.MiscFuncs
Imports RecorrenteService

Public Class JEscolheDiscParaMedia
    Inherits FormBase

#Region "Events"
    ''' <summary>
    ''' Carries FK_Disciplina values from the ticked rows, not grid positions.
    ''' </summary>
    Delegate Sub EscolhasEventHandler(lIdDiscBienais As List(Of Integer), lIdDiscAnuais As List(Of Integer))
    Public Event Escolhas As EscolhasEventHandler
#End Region

#Region "PopulateForm"
    Public Sub PopulateForm(lDiscBienais As List(Of DALDTOs.DTOHabilitacaoDisciplina), lDiscAnuais As List(Of DALDTOs.DTOHabilitacaoDisciplina))
        DGBi.Clear
        For Each dto In lDiscBienais
            DGBi.Rows.Add(dto.NomeDisciplina, False)
            ' The Tag is the only link from a row back to its subject ID, which the save handler
            ' reads.
            DGBi.LastRow.Tag = dto
        Next

        DG.Clear
        For Each dto In lDiscAnuais
            DG.Rows.Add(dto.NomeDisciplina, False)
            DG.LastRow.Tag = dto
        Next
    End Sub
#End Region

#Region "Botao btGravar"
    Private Sub btGravar_Click(sender As System.Object, e As System.EventArgs) Handles btGravar.Click
        Dim lIdsDiscBienais As New List(Of Integer)

        For Each drDisciplina As DataGridViewRow In DGBi.Rows
            ' Every row starts unticked (False) from PopulateForm, so the cast finds a Boolean
            ' there.
            If DirectCast(drDisciplina.Cells(ckbBi.Name).Value, Boolean) Then
                Dim dtoHabilitacaoDisciplina As DALDTOs.DTOHabilitacaoDisciplina = drDisciplina.Tag
                lIdsDiscBienais.Add(dtoHabilitacaoDisciplina.FK_Disciplina)
            End If
        Next

        ' Fewer than two ticked rows are refused; two or more pass, and the annual grid is
        ' not read until this check succeeds.
        If lIdsDiscBienais.Count < 2 Then
            MyMsg.W("Tem que selecionar duas disciplinas bienais.")
            Exit Sub
        End If

        Dim lIdsDiscAnuais As New List(Of Integer)

        For Each drDisciplina As DataGridViewRow In DG.Rows
            If DirectCast(drDisciplina.Cells(dgtCkb.Name).Value, Boolean) Then
                Dim dtoHabilitacaoDisciplina As DALDTOs.DTOHabilitacaoDisciplina = drDisciplina.Tag
                lIdsDiscAnuais.Add(dtoHabilitacaoDisciplina.FK_Disciplina)
            End If
        Next

        ' Here one ticked annual row is enough.
        If lIdsDiscAnuais.Count = 0 Then
            MyMsg.W("Tem que selecionar uma disciplina anual.")
            Exit Sub
        End If


        ' The ID lists are locals of this handler, so subscribers still receive them after the
        ' form is disposed.
        Me.Close
        Me.Dispose

        'lançar event
        RaiseEvent Escolhas(lIdsDiscBienais, lIdsDiscAnuais)
    End Sub
#End Region

End Class
