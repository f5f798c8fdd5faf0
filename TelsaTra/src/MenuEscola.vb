' A user control with a single behaviour: when asked to populate its form, it hands the whole
' request to DadosEscola15's PopulateForm.
Imports GalmelioMais.Core.Web

Public Class MenuEscola
    Inherits UserControlBase

#Region "Propriedades"

#Region "Redefinidas"

#End Region

#Region "Próprias"

#End Region

#End Region

#Region "Métodos"

    Public Sub PopulateForm()
        DadosEscola15.PopulateForm()
    End Sub

#End Region

#Region "Eventos"

#Region "Componentes"

#Region "Tabs"
#End Region

#End Region

#Region "Modelo"

#End Region

#End Region

End Class
