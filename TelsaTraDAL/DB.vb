' DB.Select … for files that import TelsaTraDAL but not TelsaTraDAL.DAL. The class sits in a module, so that
' it is found only when no import gives a DB of its own (TelsaTraDAL.DAL.DB, GalmelioDal.DALIDENT.DB …).
Public Module Consultas

    Public Class DB
        Inherits SubSonic.DBBase
    End Class

End Module
