''' <summary>
''' The program's Visual WebGui theme, named "Recorrente" in Web.config
''' (type "TelsaTra.Recorrente, TelsaTra"): the maker's theme as it is.
''' </summary>
Public Class Recorrente
    Inherits GalmelioMais.Core.Web.WgxTheme
End Class
