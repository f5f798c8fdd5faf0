' The web database's version, kept per school in table VersaoWeb (Versao: the program's version
' number as Utils.ConstroiVersaoDoPrograma writes it without the point, e.g. 2005 for 2.005).
Imports TelsaTraDAL.DAL

Namespace Actualizacao

    Public Class ActualizacaoService

        ''' <summary>The database version of the school (0 when none is recorded).</summary>
        Public Function DaVersaoBaseDadosWeb(idEscola As Integer) As Integer
            Dim v As New VersaoWeb(VersaoWeb.Columns.Fk_Escola, idEscola)
            Return If(v.IsLoaded(), v.Versao, 0)
        End Function

        ''' <summary>The same version as text with its point ("2.005").</summary>
        Public Function DaVersaoBaseDadosWebTexto(idEscola As Integer) As String
            Dim v = DaVersaoBaseDadosWeb(idEscola)
            Return (v \ 1000) & "." & (v Mod 1000).ToString("000")
        End Function
    End Class

End Namespace
