Public Class EscolherIntervaloDatas
    Inherits GalmelioMais.Core.Web.FormBase


    Public Event PodeImprimir(DataDe As Date, DataAte As Date)
    Public Event GerarWord(DataDe As Date, DataAte As Date, Word As Boolean)

    Private _Data_Minima As Date
    Private _Data_Maxima As Date
    Private _validaIntervaloDatas As Boolean
    Private _MostraOpcaoWord As Boolean

    ''' <summary>
    ''' dataDe and dataAte become both the allowed bounds and the pickers' starting values.
    ''' </summary>
    Public Sub PopulateForm(dataDe As Date, dataAte As Date, validacao As Boolean, opcaoWord As Boolean)
        'o validacao false, é para quando as datas podem corresponder a anos lectivos diferentes.
        ' exemplo : leccionação de cursos.

        _Data_Minima = dataDe
        _Data_Maxima = dataAte

        _MostraOpcaoWord = opcaoWord
        _validaIntervaloDatas = validacao

        DTPDataInicio.Value = _Data_Minima
        DTPDataFim.Value = _Data_Maxima

        ' Today replaces the starting values only when strictly between the bounds; on a bound or
        ' outside, the pickers keep the minimum and maximum.
        If Date.Now > _Data_Minima And Date.Now < _Data_Maxima Then
            DTPDataInicio.Value = Date.Today
            DTPDataFim.Value = Date.Today
        End If

        CkWord.Visible = _MostraOpcaoWord
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click

        'vamos validar as duas datas seleccinadas com o intervalo de datas possível
        If DTPDataInicio.Value > DTPDataFim.Value Then
            MyMsg.W("A Data de Inicio não pode ser maior do que a Data de Fim.")
            Exit Sub
        End If
        ' The start-before-end check always applies; the range check runs only when the
        ' configuration flag or validacao is set.
        If UserHelper.ConfigTotalFaltasPorAnoLectivo Or _validaIntervaloDatas Then
            If Valido() = False Then
                MyMsg.W("O intervalo de datas tem que estar compreendido entre '" & _Data_Minima & "' e '" & _Data_Maxima & "'.")
                Exit Sub
            End If
        End If

        Dispose()
        Close()

        'informamos o form pai que pode fazer a impressão
        If _MostraOpcaoWord = True Then
            ' Only one of the two events is raised, chosen by opcaoWord, so the caller must handle
            ' the one matching how it called PopulateForm.
            RaiseEvent GerarWord(DTPDataInicio.Value, DTPDataFim.Value, CkWord.Checked)
        Else
            RaiseEvent PodeImprimir(DTPDataInicio.Value, DTPDataFim.Value)
        End If


    End Sub

    ''' <summary>
    ''' Bounds are inclusive: a picker value equal to the minimum or maximum passes.
    ''' </summary>
    Private Function Valido() As Boolean
        'verificar se a data inicio é menor que a minima
        If DTPDataInicio.Value < _Data_Minima Then
            Return False
        End If
        'verificar se a data inicio é maior que a maxima
        If DTPDataInicio.Value > _Data_Maxima Then
            Return False
        End If

        'verificar se a data fim é menor que a minima
        If DTPDataFim.Value < _Data_Minima Then
            Return False
        End If
        'verificar se a data fim é maior que a maxima
        If DTPDataFim.Value > _Data_Maxima Then
            Return False
        End If

        Return True

    End Function


    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Dispose()
        Close()
    End Sub
End Class
