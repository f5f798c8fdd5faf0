' DB.Select … for files that import TelsaTraDAL but not TelsaTraDAL.DAL. A namespace holding a module, so
' that where TelsaTraDAL.DAL is imported its DB class is the one found.
Namespace DB

    Public Module Queries
        Public Function [Select](ParamArray columns As Object()) As SubSonic.SqlQuery
            Return SubSonic.DBBase.Select(columns)
        End Function

        Public Function Delete() As SubSonic.SqlQuery
            Return SubSonic.DBBase.Delete()
        End Function
    End Module

End Namespace
