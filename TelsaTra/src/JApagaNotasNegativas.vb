Imports TelsaTraDAL.DAL

''' <summary>
''' Deletes from the students' qualifications every module grade below 10 (a module with no grade, NULL or 0, and
''' equivalences and non-numeric grades are kept), each through HabilitacoesServiceNew.ApagaModulo, which logs it.
''' </summary>
Public Class JApagaNotasNegativas

    Private ModulosNegativos As New List(Of Integer)

    Private Sub JApagaNotasNegativas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ModulosNegativos.Clear()
        For Each m As HabilitacoesRecorrenteDisciplinasModulo In DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList()
            ' A negative discipline key marks a module already deleted; an equivalence grade is kept.
            If m.Fk_HabilitacoesRecorrenteDisciplinas > 0 AndAlso Not CBool(m.NotaEquivalencia) AndAlso IsNumeric(m.Nota) AndAlso CDbl(m.Nota) > 0 AndAlso CDbl(m.Nota) < 10 Then
                ModulosNegativos.Add(m.Pk_HabilitacoesRecorrenteDisciplinasModulos)
            End If
        Next
        lblInfo.Text = "Existem " & ModulosNegativos.Count & " módulo(s) com classificação negativa nas habilitações dos alunos."
        btApagar.Enabled = ModulosNegativos.Count > 0
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        MyMsg.YN("Apagar as " & ModulosNegativos.Count & " classificações negativas?", AddressOf ApagaNotas)
    End Sub

    Private Sub ApagaNotas()
        Dim servico As New RecorrenteService.Services.HabilitacoesServiceNew
        Dim ip As String = GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)
        For Each pk As Integer In ModulosNegativos
            servico.ApagaModulo(pk, UserHelper.NomeTipoUtilizadorPrograma, ip)
        Next
        MyMsg.W(ModulosNegativos.Count & " classificação(ões) apagada(s).")
        Me.Close()
        Me.Dispose()
    End Sub
End Class
