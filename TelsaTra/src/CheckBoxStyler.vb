Imports System.Drawing
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web.Style

Public Class CheckBoxStyler
    Inherits BaseStyle(Of CheckBox)
    Implements IStyle

#Region "IStyle"

    Protected Overrides Sub ApplyDefaultStyles(c As CheckBox)
        ' Only a blue fore color is replaced with black; any other color the control already has
        ' is left as it is.
        If c.ForeColor = Color.Blue Then c.ForeColor = Color.Black
        ' Family and size are reset, but the control's current style (bold, italic) is kept.
        ' TemporarioCheckBox forces Regular instead.
        c.Font = New Font("Trebuchet MS", 8.25F, c.Font.Style, GraphicsUnit.Point, CType(0, Byte))
    End Sub

    ''' <summary>
    ''' Shadows hides the base member of the same name so the interface method binds here, and the
    ''' call is passed unchanged to the base implementation.
    ''' </summary>
    Public Shadows Sub Apply(c As Control) Implements IStyle.Apply
        MyBase.Apply(c)
    End Sub

    ''' <summary>
    ''' This forwards to the base in the same way as Apply, for the interface's forced variant.
    ''' </summary>
    Public Shadows Sub ForceApply(c As Control) Implements IStyle.ForceApply
        MyBase.ForceApply(c)
    End Sub

#End Region '/IStyle


#Region "Métodos"

    ''' <summary>
    ''' Besides the fixed Regular font, this sets a dark gray border and aligns the check box
    ''' middle-left.
    ''' </summary>
    Private Sub TemporarioCheckBox(c As CheckBox)
        c.Font = New Font("Trebuchet MS", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        c.BorderColor = Color.DarkGray
        c.CheckAlign = ContentAlignment.MiddleLeft

    End Sub

#End Region 'Métodos

End Class
