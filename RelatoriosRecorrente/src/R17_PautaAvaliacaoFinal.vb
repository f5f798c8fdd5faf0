' Builds a printable final-assessment report. The constructor copies header values from a
' Construtor instance into report text boxes and hides two panels when absences are not wanted.
' AddSource then supplies the per-student rows. A DataTable passed to AddSource is first converted
' to a typed list of Formula, so its columns are expected to map onto that class's properties.
Imports System.Drawing.Printing
Imports Telerik.Reporting
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core
Imports Telerik.Reporting.Drawing

Partial Public Class R17_PautaAvaliacaoFinal
    Inherits Telerik.Reporting.Report

    Sub New(dados As Construtor, comFaltas As Boolean)
        Me.InitializeComponent()
        SetDadosComuns(Me)
        txtAnoLetivo.Value = "{0}{1}{2}".FormatWith(dados.AnoLetivo, vbCrLf, dados.Periodo)
        txtCurso.Value = dados.Curso
        txtNomeEscola.Value = dados.NomeEscola
        txtModulo.Value = dados.Modulo
        txtDisciplina.Value = dados.Disciplina
        ' txtNomeMod shows the report identifier, which Construtor presets to R17 unless the
        ' caller changes it.
        txtNomeMod.Value = dados.IDRelatorio
        txtOrgaoGestao.Value = dados.OrgaoGestao
        txtLegenda.Value = dados.Legenda
        txtData.Value = dados.Data
        pbLogoCentral.Value = dados.LogotipoCentral
        txtAnoLetivo.Value = dados.AnoLetivo
        txtPeriodo.Value = dados.Periodo
        txtEmpresa.Value = dados.Empresa
        txtEscolaLicenciada.Value = dados.EscolaLicenciada

        ' When comFaltas is False, Panel3 and Panel8 are hidden; otherwise they keep their
        ' designer visibility.
        If Not comFaltas Then
            Panel3.Visible = False
            Panel8.Visible = False
        End If

    End Sub

    Public Sub AddSource(items As IEnumerable(Of Formula))
        ' Replaces any previously bound source; each Formula item becomes one row.
        MyBase.DataSource = items
    End Sub

    Public Sub AddSource(source As DataTable)
        ' Converts the table into Formula objects through the extension, then reuses the typed
        ' overload.
        AddSource(source.ToTypedList(Of Formula))
    End Sub


    Public Class Construtor

        ''' <summary>
        ''' IDRelatorio is preset so the report id is filled even if the caller never sets it.
        ''' </summary>
        Public Sub New()
            IDRelatorio = "R17"
        End Sub

        Public Property AnoLetivo As String
        Public Property Empresa As String
        Public Property EscolaLicenciada As String
        Public Property Curso As String
        Public Property NomeEscola As String
        Public Property Modulo As String
        Public Property Disciplina As String
        Public Property Legenda As String
        Public Property Periodo As String
        Public Property IDRelatorio As String
        Public Property OrgaoGestao As String
        Public Property Data As String
        Public Property TelefoneEscola As String
        Public Property FaxEscola As String
        Public Property EmailEscola As String
        Public Property MoradaEscola As String
        Public Property LogotipoCentral As System.Drawing.Image

    End Class

    ''' <summary>
    ''' Shape of each bound row: student number, name, classification and absence count.
    ''' </summary>
    Public Class Formula

        Public Property Numero As Integer
        Public Property Classificacao As String
        Public Property Faltas As Integer
        Public Property Nome As String

    End Class

End Class
