' Entry points of the Recorrente database's queries (DB.Select, DB.Delete …), over the SubSonic stand-in.
Namespace DAL

    Public Class DB
        Inherits SubSonic.DBBase
    End Class

End Namespace
