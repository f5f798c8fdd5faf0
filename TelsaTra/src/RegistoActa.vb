' Declares RegistoActa, a class with no members or behaviour.
Imports Gizmox.WebGUI.Forms

Public Class RegistoActa
End Class
