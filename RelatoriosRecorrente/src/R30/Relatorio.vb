' Fills a report's four column headers and four final results from a Construtor, then binds a
' Formula as its data source, hiding the transfers panel when there are none.
Imports GalmelioMais.Core
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

Namespace R30
Partial Public Class Relatorio

    Public Sub New(d As Construtor)
        'O método InitializeComponent é exigido pelo designer.
        Call Me.InitializeComponent()

        Call Utils.SetDadosComuns(Me)
        With d
            ' Each header joins the four values of its set into text of the form "Ano Escolar
            ' {AnoEscolar} {Ano}, Turma {Turma} , N.º {Numero}".
            txtColuna1.Value = "Ano Escolar " & .AnoEscolar1 & " " & .Ano1 & ", Turma " & .Turma1 & " , N.º " & .Numero1
            txtColuna2.Value = "Ano Escolar " & .AnoEscolar2 & " " & .Ano2 & ", Turma " & .Turma2 & " , N.º " & .Numero2
            txtColuna3.Value = "Ano Escolar " & .AnoEscolar3 & " " & .Ano3 & ", Turma " & .Turma3 & " , N.º " & .Numero3
            txtColuna4.Value = "Ano Escolar " & .AnoEscolar4 & " " & .Ano4 & ", Turma " & .Turma4 & " , N.º " & .Numero4

            txtResultado1.Value = .ResultadoFinal1
            txtResultado2.Value = .ResultadoFinal2
            txtResultado3.Value = .ResultadoFinal3
            txtResultado4.Value = .ResultadoFinal4

            ' Panel2 is only ever hidden here, so otherwise it keeps the visibility set in the
            ' designer.
            If .SuprimirObservacoes Then
                Panel2.Visible = False
            End If
        End With
    End Sub

    Public Sub SetToReport(item As Formula)
        ' The Nothing check comes first because reading Count on Nothing would throw; Panel1 is
        ' hidden for both a missing and an empty list.
        If IsNothing(item.Transferencia) Then
            Panel1.Visible = False
        Else
            If item.Transferencia.Count = 0 Then
                Panel1.Visible = False
            End If
        End If
        Me.DataSource = item
    End Sub
End Class
End Namespace
