' Entry points of the DALIMAGENS classes' queries (DB.Select, DB.Delete …), over the SubSonic stand-in.
' DB is a namespace holding a module here, so that a file importing both TelsaTraDAL.DAL and
' GalmelioDal.DALIMAGENS still finds one DB type; the query runs on the provider of its From table.
Namespace GalmelioDal.DALIMAGENS.DB

    Public Module Queries
        Public Function [Select](ParamArray columns As Object()) As SubSonic.SqlQuery
            Return SubSonic.DBBase.Select(columns)
        End Function

        Public Function Delete() As SubSonic.SqlQuery
            Return SubSonic.DBBase.Delete()
        End Function
    End Module

End Namespace
