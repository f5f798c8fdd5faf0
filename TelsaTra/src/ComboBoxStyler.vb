' Gives combo boxes a 21-pixel height, a 1-pixel black border, black text and 8.25 pt Trebuchet MS
' through BaseStyle's ApplyDefaultStyles hook, and exposes Apply and ForceApply for IStyle by
' forwarding to the base class.
Imports Gizmox.WebGUI.Forms
Imports System.Drawing
Imports GalmelioMais.Core.Web.Style

Public Class ComboBoxStyler
    Inherits BaseStyle(Of ComboBox)
    Implements IStyle


#Region "IStyle"

    Protected Overrides Sub ApplyDefaultStyles(c As ComboBox)
        c.Height = 21
        c.BorderWidth = 1
        c.BorderColor = Color.Black
        c.ForeColor = Color.Black
        c.Font = New Font("Trebuchet MS", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub


    Public Shadows Sub Apply(c As Control) Implements IStyle.Apply
        MyBase.Apply(c)
    End Sub

    Public Shadows Sub ForceApply(c As Control) Implements IStyle.ForceApply
        MyBase.ForceApply(c)
    End Sub
#End Region

End Class
