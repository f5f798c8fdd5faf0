' Passes FK_Professor and Professor to SeleccaoCargo2 when PopulateForm is called. When a cargo is
' selected there, its ids and name go to RegistoSumarioCargo2, which is then refilled, and to
' ReportingHelper.
Imports GalmelioMais.Core.Web

Public Class MenuSumarioscargos
    Inherits UserControlBase


    <ComponentModel.Browsable(False)>
    Public Property Professor As String

    <ComponentModel.Browsable(False)>
    Public Property idCargo As Integer

    <ComponentModel.Browsable(False)>
    Public Property FK_Professor As Integer

    ''' <summary>
    ''' FK_Professor is copied from this control, so it must be set before a selection fires.
    ''' </summary>
    Private Sub SeleccaoCargo_CargoSeleccionadoChanged(idCargo As Integer, IDTurma As Integer, Cargo As String) Handles SeleccaoCargo2.CargoSeleccionadoChanged
        Me.RegistoSumarioCargo2.idCargo = idCargo
        Me.RegistoSumarioCargo2.idTurma = IDTurma
        Me.RegistoSumarioCargo2.Cargo = Cargo
        Me.RegistoSumarioCargo2.FK_Professor = FK_Professor

        ' Shared ReportingHelper fields hold only the latest selection; each later one overwrites
        ' them.
        TelsaTra.ReportingHelper.Reporting_IDCargo_Professor = idCargo
        TelsaTra.ReportingHelper.Reporting_Nome_CargoProfessor = Cargo

        ' Runs last so the form loads with the values set above.
        Me.RegistoSumarioCargo2.PopulateForm()

    End Sub

    Public Sub PopulateForm()
        Me.SeleccaoCargo2.PopulateForm(FK_Professor, Professor)
    End Sub

End Class
