' Reads school data. It loads Escola entities and converts between codes and keys in the Cae,
' EscolasMISI and EscolasPrivadoMISI tables. Each lookup is a single-column SubSonic query whose
' first cell is returned with a fallback argument. DaNomeEscola combines these, using the
' EscolaPrivada flag to choose which name table to read.
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL.DAL
Namespace Services
Public Class EscolaService

    Public Function LerEscola(ByVal PKEscola As Integer) As Escola

        Return New Escola(PKEscola)

    End Function

    ''' <summary>
    ''' Returns the Fk_Dre of the given Cae, with 0 passed as the fallback.
    ''' </summary>
    Public Function DaIDREPeloCae(ByVal IDCae As Integer) As Integer
        Return DB.Select(Cae.Columns.Fk_Dre).From(Cae.Schema).
            Where(Cae.Columns.Pk_Cae).IsEqualTo(IDCae).
            ExecuteDataSet.Tables(0).FirstCell(Of Integer)(0)
    End Function

    Public Function DaNomeEscolaMISI(ByVal Codigo As Integer) As String

        Return DB.Select(EscolasMISI.Columns.Nome).From(EscolasMISI.Schema).
            Where(EscolasMISI.Columns.Cod_Escola).IsEqualTo(Codigo).
            ExecuteDataSet.Tables(0).FirstCell(Of String)("")

    End Function

    Public Function DaIDEscolaMISI(ByVal Codigo As Integer) As Integer

        Return DB.Select(EscolasMISI.Columns.Pk_EscolaMISI).From(EscolasMISI.Schema).
            Where(EscolasMISI.Columns.Cod_Escola).IsEqualTo(Codigo).
            ExecuteDataSet.Tables(0).FirstCell(Of Integer)(0)

    End Function

    Public Function DaCodigoEscolaMISI(ByVal IDEscola As Integer) As Integer

        Return DB.Select(EscolasMISI.Columns.Cod_Escola).From(EscolasMISI.Schema).
            Where(EscolasMISI.Columns.Pk_EscolaMISI).IsEqualTo(IDEscola).
            ExecuteDataSet.Tables(0).FirstCell(Of Integer)(0)

    End Function

    ''' <summary>
    ''' Like is given the code with no added wildcards, so the match is only as broad as any
    ''' wildcard already in Codigo. The fallback passed is "0".
    ''' </summary>
    Public Function DaNomeEscolaPrivadaMISI(ByVal Codigo As String) As String

        Return DB.Select(EscolasPrivadoMISI.Columns.Designacao).From(EscolasPrivadoMISI.Schema).
            Where(EscolasPrivadoMISI.Columns.Codigo).Like(Codigo).
            ExecuteDataSet.Tables(0).FirstCell(Of String)("0")

    End Function

    Public Function DaIDEscolaPrivadaMISI(ByVal Codigo As String) As Integer

        Return DB.Select(EscolasPrivadoMISI.Columns.Pk_EscolasPrivadoMISI).From(EscolasPrivadoMISI.Schema).
            Where(EscolasPrivadoMISI.Columns.Codigo).Like(Codigo).
            ExecuteDataSet.Tables(0).FirstCell(Of Integer)(0)

    End Function

    ''' <summary>
    ''' The fallback passed is "0000000" rather than an empty string.
    ''' </summary>
    Public Function DaCodigoEscolaPrivadaMISI(ByVal IDEscolaMisi As Integer) As String

        Return DB.Select(EscolasPrivadoMISI.Columns.Codigo).From(EscolasPrivadoMISI.Schema).
            Where(EscolasPrivadoMISI.Columns.Pk_EscolasPrivadoMISI).IsEqualTo(IDEscolaMisi).
            ExecuteDataSet.Tables(0).FirstCell(Of String)("0000000")

    End Function

    ''' <summary>
    ''' With no Fk_EscolaMISI, returns an empty string. With the private flag true, reads the
    ''' designation from EscolasPrivadoMISI using the same Fk_EscolaMISI key. With the flag false or
    ''' unset, reads the EscolasMISI name.
    ''' </summary>
    Public Function DaNomeEscola(ByVal IDEscola As Integer) As String
        Dim Entidade As New Escola(IDEscola)
        If Not Entidade.Fk_EscolaMISIHasValue Then
            Return ""
        Else
            If Not Entidade.EscolaPrivadaHasValue Then
                Return New EscolasMISI(Entidade.Fk_EscolaMISI).Nome
            Else
                If Entidade.EscolaPrivada Then
                    Return New EscolasPrivadoMISI(Entidade.Fk_EscolaMISI).Designacao
                Else
                    Return New EscolasMISI(Entidade.Fk_EscolaMISI).Nome
                End If
            End If
        End If

    End Function

End Class
End Namespace
