Imports TelsaTra.Vars

Partial Public Class Global_asax

    ''' <summary>
    ''' The application-wide flag kept in Variaveis: True while the database update runs.
    ''' </summary>
    Private Shared Property ActualizacaoEmExecucao As Boolean
        Get
            Return Variaveis.ActualizacaoEmExecucao
        End Get
        Set(value As Boolean)
            Variaveis.ActualizacaoEmExecucao = value
        End Set
    End Property

    ''' <summary>
    ''' Runs the database update in a background thread, so the application start is not held.
    ''' The program ships no update steps for the database, so the update checks the database
    ''' against the program: a database older than the program, or one whose version or
    ''' configuration cannot be read, is recorded in Variaveis.ListaErrosActualizacao, which the
    ''' logon form reports (R98) to the administrator.
    ''' </summary>
    Private Sub ThreadActualiza()
        ActualizacaoEmExecucao = True
        Dim versaoPrograma As Integer = CInt(Utils.ConstroiVersaoDoPrograma(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, False))
        Dim t As New Threading.Thread(Sub() Actualiza(versaoPrograma))
        t.IsBackground = True
        t.Start()
    End Sub

    Private Shared Sub Actualiza(versaoPrograma As Integer)
        Try
            Dim versaoBD As Integer = New TelsaTraDAL.Actualizacao.ActualizacaoService().DaVersaoBaseDadosWeb(1)
            If versaoBD < versaoPrograma Then
                SyncLock Variaveis.ListaErrosActualizacao
                    Variaveis.ListaErrosActualizacao.Add("A base de dados (versão " & versaoBD & ") não foi actualizada para a versão " & versaoPrograma & " do programa.")
                End SyncLock
            End If
            Dim cfg As New TelsaTraDAL.DAL.Configuracao(TelsaTraDAL.DAL.Configuracao.Columns.Fk_Escola, 1)
        Catch ex As Exception
            SyncLock Variaveis.ListaErrosActualizacao
                Variaveis.ListaErrosActualizacao.Add(ex.Message)
            End SyncLock
        Finally
            ActualizacaoEmExecucao = False
        End Try
    End Sub
End Class
