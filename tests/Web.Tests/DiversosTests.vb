Imports Xunit

''' <summary>Área Administrativa › E.Recuperação and Diversos, driven as the administrator does, on rows each test makes.</summary>
<Collection("Programa")>
Public Class DiversosTests
    Private Const REC As String = "RecorrenteCnnStr"
    Private ReadOnly d As Driver
    ''' <summary>A name no other run or test uses.</summary>
    Private ReadOnly u As String = "T" & Now.ToString("HHmmssfff")

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
    End Sub

    ''' <summary>Logs on as admin and opens an Área Administrativa menu label (and a tab of it).</summary>
    Private Sub Abre(menu As String, Optional tab As String = Nothing)
        Dim l = d.LogOn("admin", "admin")
        Assert.True(l.LoggedOn, String.Join(vbLf, l.Messages.Concat(l.Errors)))
        d.Click("LblAreaAdministrativa")
        Dim e = d.Click(menu)
        If tab IsNot Nothing Then e = d.SelectTab(tab)
        Ok(e)
    End Sub

    ''' <summary>No exception in the step (the host would show it as an error message).</summary>
    Private Shared Function Ok(e As Ecra) As Ecra
        Assert.True(e.Errors.Count = 0, String.Join(vbLf, e.Errors))
        Return e
    End Function

    Private Function Linha(g As Grelha, coluna As String, texto As String) As Integer
        Return g.Rows.FindIndex(Function(r) r(g.Columns.IndexOf(coluna)) = texto)
    End Function

    Private Function Um(base As String, sql As String, ParamArray v() As Object) As Object
        Dim t = d.Query(base, sql, v)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    <Fact>
    Public Sub EpocasAdicionarAtivarBloquearApagar()
        Abre("lblExameRecup")
        d.Click("btConfigEpoca")
        d.Click("btAddEpoca")
        d.SetValue("txtNomeEpoca", u)
        Assert.Empty(d.Click("btSave").Errors)
        Dim g = d.Grid("DGEpocas")
        Dim i = Linha(g, "dgtNomeEpoca", u)
        Assert.True(i >= 0)
        Assert.Equal(2026, CInt(Um(REC, "SELECT Ano FROM EpocaRecuperacao WHERE NomeEpoca = @p0", u)))

        d.Click("btAddEpoca")
        d.SetValue("txtNomeEpoca", u)
        Dim e = d.Click("btSave")
        Assert.Contains("Já existe uma época com este nome.", e.Messages)
        d.Answer("OK")

        d.SetCell("DGEpocas", i, "dgtAtivo", "True")
        d.SetCell("DGEpocas", i, "ckbBloq", "True")
        Dim r = d.Query(REC, "SELECT Activo, Bloqueado FROM EpocaRecuperacao WHERE NomeEpoca = @p0", u).Rows(0)
        Assert.True(CBool(r(0)))
        Assert.True(CBool(r(1)))

        d.ClickCell("DGEpocas", i, "dgtNomeEpoca")
        d.Click("btApagar")
        Assert.Empty(d.Answer("Sim").Errors)
        Assert.Equal(-1, Linha(d.Grid("DGEpocas"), "dgtNomeEpoca", u))
        Assert.Null(Um(REC, "SELECT Pk_EpocaRecuperacao FROM EpocaRecuperacao WHERE NomeEpoca = @p0", u))
    End Sub
End Class
