''' <summary>
''' Keeps the acta list ListagemActas5 and the editor Convocatoria1 in step for one school year and
''' class. PopulateForm must run first, because it stores the year and class id that later handlers
''' reuse to reload the list and set up the editor. Selecting or creating an acta flows from the
''' list into the editor. Deleting an acta, editing its data or saving a new one raises
''' ActualizaMenuActas to the outside.
''' </summary>
Public Class MenuConvocatorias
    Public Event ActualizaMenuActas()
    Private Anolectivo As Integer
    Private idTurma As Integer

    Public Sub PopulateForm(ByVal anoLetivo As Integer, ByVal idTurma As Integer)
        AddRptsBts()
        Anolectivo = anoLetivo
        Me.idTurma = idTurma
        ListagemActas5.AnoLectivo = anoLetivo
        ListagemActas5.ActaDireccaoCurso = False
        ListagemActas5.idTurma = idTurma
        ListagemActas5.PopulateForm()
    End Sub

    Private Sub ListagemActas_ActaSeleccionadaChanged(ByVal idActa As Integer, ByVal data As Date, ByVal hora As String) Handles ListagemActas5.ActaSeleccionadaChanged
        If Not DesignMode Then

            ' An idActa of zero hides the editor instead of populating it.
            If idActa = 0 Then
                Convocatoria1.Visible = False
            Else
                Convocatoria1.Visible = True
                Convocatoria1.idActa = idActa
                Convocatoria1.fkTurma = idTurma
                Convocatoria1.ActaDireccaoCurso = False
                Convocatoria1.PopulateConvocatoria()
            End If

        End If
    End Sub

    Private Sub ListagemActas5_ApagouActa() Handles ListagemActas5.ApagouActa
        If Not DesignMode Then
            RaiseEvent ActualizaMenuActas()
        End If
    End Sub

    Private Sub ListagemActas5_CriarNovaActa() Handles ListagemActas5.CriarNovaActa
        If Not DesignMode Then
            Convocatoria1.Visible = True
            ' This handler passes zero as the idActa, unlike a selection from the list.
            Convocatoria1.idActa = 0
            Convocatoria1.ActaDireccaoCurso = False
            Convocatoria1.fkTurma = idTurma
            Convocatoria1.PopulateConvocatoria()
        End If
    End Sub

    Private Sub Convocatoria1_ActualizouDadosActa(ByVal Data As String, ByVal Hora As String) Handles Convocatoria1.ActualizouDadosActa
        If Not DesignMode Then
            ' Sends the edited date and time to the list rather than reloading the whole list.
            ListagemActas5.ActualizaDados(Data, Hora)
            RaiseEvent ActualizaMenuActas()
        End If
    End Sub

    Private Sub Convocatoria1_GravouNovaActa() Handles Convocatoria1.GravouNovaActa
        If Not DesignMode Then
            ' Reloads the list with the values stored by PopulateForm. Before PopulateForm has
            ' run, both values are zero.
            ListagemActas5.AnoLectivo = Anolectivo
            ListagemActas5.idTurma = idTurma
            ListagemActas5.PopulateForm()
            RaiseEvent ActualizaMenuActas()
        End If
    End Sub

    Private Sub AddRptsBts()
        ' R22 is the only report button given to the print bar.
        BarraImpressoes1.PopulateForm(New IAmReportButton() {New R22})
    End Sub
End Class
