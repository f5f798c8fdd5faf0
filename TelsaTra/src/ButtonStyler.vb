' Styles Gizmox Web GUI buttons on top of the generic BaseStyle(Of Button). Its ApplyDefaultStyles
' override gives a button a black single-line border. The public Apply and ForceApply shadow the
' inherited members and only forward to them, so the class satisfies IStyle with Control-typed
' signatures. The private methods are presets that each rewrite one button's look. Most clear the
' text and show a centred icon fetched from MyResources, and some also fix the size, flat style or
' colours.
Imports System.Drawing
Imports Gizmox.WebGUI.Common.Resources
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Web.Style

Public Class ButtonStyler
    Inherits BaseStyle(Of Button)
    Implements IStyle

#Region "IStyle"

    ''' <summary>
    ''' Default look is a black single-line border. A blue text colour is turned to black, while any
    ''' other text colour the button already has is kept.
    ''' </summary>
    Protected Overrides Sub ApplyDefaultStyles(c As Button)
        c.BorderColor = Color.Black
        c.BorderStyle = BorderStyle.FixedSingle

        If c.ForeColor = Color.Blue Then c.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Shadows rather than Overrides: the base member is re-exposed under the IStyle contract and
    ''' the call passes straight to BaseStyle, so any change in behaviour belongs there.
    ''' </summary>
    Public Shadows Sub Apply(c As Control) Implements IStyle.Apply
        MyBase.Apply(c)
    End Sub

    Public Shadows Sub ForceApply(c As Control) Implements IStyle.ForceApply
        MyBase.ForceApply(c)
    End Sub

#End Region '/IStyle

#Region "Métodos"

    ''' <summary>
    ''' Icon-only save button: the text is cleared so the centred save icon is the only content, on
    ''' a white background.
    ''' </summary>
    Private Sub BtGravar_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.saveicon)
        c.BackgroundImageLayout = ImageLayout.Center
        c.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Save button with the caption "Guardar" aligned middle right. With ImageLayout.None the icon
    ''' is drawn unscaled at the top-left corner, away from the right-aligned caption.
    ''' </summary>
    Private Sub BtGravarComTexto_Style(c As Button)
        c.Text = "Guardar"
        c.TextAlign = ContentAlignment.MiddleRight
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.saveicon)
        c.BackgroundImageLayout = ImageLayout.None
        c.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same as the text save preset, but with the smaller savemini icon and a white background.
    ''' </summary>
    Private Sub BtGravarComIconMini_Style(c As Button)
        c.Text = "Guardar"
        c.TextAlign = ContentAlignment.MiddleRight
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.savemini)
        c.BackgroundImageLayout = ImageLayout.None
        c.BackColor = Color.White
        c.ForeColor = Color.Black
    End Sub

    Private Sub BtAdicionar_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.Add)
        c.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub BtOK_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.LetraOk)
        c.BackgroundImageLayout = ImageLayout.Center
        ' Fixed 28 by 18 size: a wide, short button, unlike the 25 by 25 square used by the copy,
        ' warning, image, preview and zip presets.
        c.Size = New Size(28, 18)
    End Sub

    Private Sub BtApagar_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.delete)
        c.BackgroundImageLayout = ImageLayout.Center
    End Sub

    ''' <summary>
    ''' Delete icon on a flat button with a white flat border, set together with CustomStyle "F".
    ''' EditOnGridLapisVermelho repeats this flat pattern with the edit icon.
    ''' </summary>
    Private Sub BtApagarCaixoteGridFlatDisabled(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.delete)
        c.BackgroundImageLayout = ImageLayout.Center
        c.CustomStyle = "F"
        c.FlatStyle = FlatStyle.Flat
        c.FlatAppearance.BorderColor = Color.White
    End Sub


    Private Sub BtCopiar_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.Copiar)
        c.BackgroundImageLayout = ImageLayout.Center
        c.Size = New Size(25, 25)
    End Sub

    Private Sub BtAviso_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.alert)
        c.BackgroundImageLayout = ImageLayout.Center
        c.Size = New Size(25, 25)
    End Sub

    Private Sub EditOnGridLapisVermelho(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.editar)
        c.BackgroundImageLayout = ImageLayout.Center
        c.CustomStyle = "F"
        c.FlatStyle = FlatStyle.Flat
        c.FlatAppearance.BorderColor = Color.White
    End Sub

    Private Sub BtActualizarSige_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.sige)
        c.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub BtImprime_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.printer)
        c.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub BtAnexar_Style(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.attach)
        c.BackgroundImageLayout = ImageLayout.Center
    End Sub

    ''' <summary>
    ''' Leaves the icon and text untouched and only makes the text black and removes the border. If
    ''' run after the defaults, this replaces their FixedSingle border.
    ''' </summary>
    Private Sub BtReport_Style(c As Button)
        c.ForeColor = Color.Black
        c.BorderStyle = BorderStyle.None

    End Sub


    Private Sub AdicionarImagem(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.AdicionarImagem)
        c.BackgroundImageLayout = ImageLayout.Center
        c.Size = New Size(25, 25)
    End Sub

    Private Sub PreVisualizar(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.PreVisualizar)
        c.BackgroundImageLayout = ImageLayout.Center
        c.Size = New Size(25, 25)
    End Sub

    ''' <summary>
    ''' Red background, red text and the red save icon, with text, alignment and layout left
    ''' unchanged. Whatever an earlier save preset set for those stays as it was.
    ''' </summary>
    Private Sub AlertGravar(c As Button)
        c.BackColor = Color.Red
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.saveiconRed)
        c.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Red background with white text, leaving the caption and icon as they are; btToWarningRed
    ''' sets the same two colours.
    ''' </summary>
    Private Sub AlertGravarComTexto(c As Button)
        c.BackColor = Color.Red
        c.ForeColor = Color.White
    End Sub


    Private Sub BtExcel_Style(c As Button)
        c.Text = ""
        c.BackgroundImage =  MyResources.GetIcon(MyResourcesIcons.excel)
        c.BackgroundImageLayout = ImageLayout.Center

    End Sub

    Private Sub btToWarningRed(c As Button)
        c.backcolor = color.Red
        c.ForeColor = color.White
    End Sub

    ''' <summary>
    ''' Transparent background with black text; btSaveFunction applies exactly the same values.
    ''' </summary>
    Private Sub btAddFunction(c As Button)
        c.BackColor = Color.Transparent
        c.ForeColor = Color.Black
    End Sub


    Private Sub btSaveFunction(c As Button)
        c.BackColor = Color.Transparent
        c.ForeColor = Color.Black
    End Sub


    Private Sub btn_Zip(c As Button)
        c.Text = ""
        c.BackgroundImage = MyResources.GetIcon(MyResourcesIcons.Zip)
        c.BackgroundImageLayout = ImageLayout.Center
        c.Size = New Size(25, 25)
    End Sub



#End Region 'Métodos

End Class
