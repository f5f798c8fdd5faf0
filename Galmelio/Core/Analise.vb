Imports System.ComponentModel
Imports System.Globalization

Namespace GalmelioMais.Core.Analise

    Public Enum FilterOperator
        <Description("")> None = 0
        <Description("Igual a")> Equals = 1
        <Description("Diferente de")> NotEquals = 2
        <Description("Contém")> Contains = 3
        <Description("Começa por")> StartsWith = 4
        <Description("Maior que")> GreaterThan = 5
        <Description("Menor que")> LessThan = 6
        <Description("Vazio")> Empty = 7
        <Description("Preenchido")> NotEmpty = 8
    End Enum

    Public Enum OrderDirection
        <Description("")> None = 0
        <Description("Ascendente")> Ascending = 1
        <Description("Descendente")> Descending = 2
    End Enum

    ''' <summary>
    ''' An in-memory cube over a table: per column a filter (operator and values; several values
    ''' separated by ";" match any of them), a position, a sort direction and whether it is shown.
    ''' </summary>
    Public Class Cube
        ''' <summary>
        ''' Holds one column's settings. SetColumnFilter keeps at most one Filtro per Campo by
        ''' removing any earlier entry for the same name before adding.
        ''' </summary>
        Private Class Filtro
            Public Campo As String, Operador As FilterOperator, Valores As String(), Posicao As Integer, Ordem As OrderDirection, Visivel As Boolean
        End Class

        ''' <summary>
        ''' Set only by LoadData. Rows are read from it, never changed: GetFilteredData copies them
        ''' into a clone.
        ''' </summary>
        Private _dados As DataTable
        Private ReadOnly _filtros As New List(Of Filtro)

        ''' <summary>When True, columns set not visible are left out of the result (fixed columns are always kept).</summary>
        Public Property UsaVisibilidadeColunas As Boolean
        ''' <summary>Columns always kept in the result (ids the screen needs).</summary>
        Public Property FixedColumns As New List(Of String)

        Public ReadOnly Property Colunas As List(Of String)
            Get
                ' Before LoadData this returns an empty list, not Nothing, so callers can bind to
                ' it straight away.
                If _dados Is Nothing Then Return New List(Of String)
                Return _dados.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList()
            End Get
        End Property

        ''' <summary>
        ''' Filters already set are kept. Any whose column the new table lacks is ignored in
        ''' GetFilteredData.
        ''' </summary>
        Public Sub LoadData(dados As DataTable)
            _dados = dados
        End Sub

        Public Sub ClearFilters()
            _filtros.Clear()
        End Sub

        Public Sub SetColumnFilter(campo As String, operador As FilterOperator, valores As String, posicao As Integer, ordenacao As OrderDirection, visivel As Boolean)
            _filtros.RemoveAll(Function(f) f.Campo = campo)
            ' Values are split on ";", trimmed, and blank entries dropped. For example "a; b;;"
            ' gives {"a","b"}, and Nothing gives an empty array, which Passa treats as no
            ' restriction.
            _filtros.Add(New Filtro With {.Campo = campo, .Operador = operador, .Posicao = posicao, .Ordem = ordenacao, .Visivel = visivel,
                         .Valores = If(valores, "").Split(";"c).Select(Function(v) v.Trim()).Where(Function(v) v <> "").ToArray()})
        End Sub

        ''' <summary>The rows passing every filter, sorted, with the columns ordered by position (then as loaded).</summary>
        Public Function GetFilteredData() As DataTable
            If _dados Is Nothing Then Return New DataTable()
            ' Filters naming a column the table does not have are dropped, so every later step can
            ' index r(f.Campo) without failing.
            Dim ativos = _filtros.Where(Function(f) _dados.Columns.Contains(f.Campo)).ToList()
            Dim rows = _dados.Rows.Cast(Of DataRow).Where(Function(r) ativos.All(Function(f) Passa(r(f.Campo), f)))
            ' Columns with a sort but no position (0 or less) sort after the positioned ones.
            ' Positions 2, 0 and 1 give the order 1, 2, then 0. OrderBy is stable, so ties keep
            ' the order the filters were added.
            Dim ordens = ativos.Where(Function(f) f.Ordem <> OrderDirection.None).OrderBy(Function(f) If(f.Posicao > 0, f.Posicao, Integer.MaxValue)).ToList()
            Dim ordenadas As IOrderedEnumerable(Of DataRow) = Nothing
            For Each o In ordens
                Dim campo = o.Campo
                ' The key runs only when the result loop enumerates the rows. DBNull becomes
                ' Nothing, which the default comparer puts before any value, so nulls come first
                ' in ascending order.
                Dim chave As Func(Of DataRow, Object) = Function(r) If(r.IsNull(campo), Nothing, r(campo))
                If ordenadas Is Nothing Then
                    ordenadas = If(o.Ordem = OrderDirection.Ascending, rows.OrderBy(chave, Comparer(Of Object).Default), rows.OrderByDescending(chave, Comparer(Of Object).Default))
                Else
                    ordenadas = If(o.Ordem = OrderDirection.Ascending, ordenadas.ThenBy(chave, Comparer(Of Object).Default), ordenadas.ThenByDescending(chave, Comparer(Of Object).Default))
                End If
            Next
            ' Clone copies the schema without rows, and ImportRow then copies each passing row
            ' into it.
            Dim resultado = _dados.Clone()
            For Each r In If(ordenadas, rows)
                resultado.ImportRow(r)
            Next
            If UsaVisibilidadeColunas Then
                ' Only columns that have a filter entry can be hidden this way. A column never
                ' passed to SetColumnFilter stays in the result.
                For Each f In ativos.Where(Function(x) Not x.Visivel AndAlso Not FixedColumns.Contains(x.Campo))
                    resultado.Columns.Remove(f.Campo)
                Next
            End If
            ' Positioned columns take ordinals 0, 1, … in position order, so gaps collapse:
            ' positions 3 and 7 become ordinals 0 and 1. Unpositioned columns follow in their
            ' loaded order. Each SetOrdinal moves a column from an ordinal at or after i, so
            ' columns already placed keep their places.
            Dim porPosicao = ativos.Where(Function(f) f.Posicao > 0 AndAlso resultado.Columns.Contains(f.Campo)).OrderBy(Function(f) f.Posicao).ToList()
            For i = 0 To porPosicao.Count - 1
                resultado.Columns(porPosicao(i).Campo).SetOrdinal(i)
            Next
            Return resultado
        End Function

        Private Shared Function Passa(v As Object, f As Filtro) As Boolean
            ' The cell is turned into text in the current culture. Empty, NotEmpty, Contains and
            ' StartsWith look only at this text, and Empty also counts a text of only spaces.
            Dim texto = If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v, CultureInfo.CurrentCulture))
            Select Case f.Operador
                Case FilterOperator.Empty : Return texto.Trim() = ""
                Case FilterOperator.NotEmpty : Return texto.Trim() <> ""
                Case FilterOperator.None : Return True
            End Select
            If f.Valores.Length = 0 Then Return True
            ' NotEquals needs the cell to differ from every value, so "a;b" keeps rows that are
            ' neither a nor b. The other operators pass when any value matches.
            If f.Operador = FilterOperator.NotEquals Then Return f.Valores.All(Function(x) Compara(v, texto, x) <> 0)
            Return f.Valores.Any(Function(x)
                                     Select Case f.Operador
                                         Case FilterOperator.Equals : Return Compara(v, texto, x) = 0
                                         Case FilterOperator.Contains : Return texto.IndexOf(x, StringComparison.CurrentCultureIgnoreCase) >= 0
                                         Case FilterOperator.StartsWith : Return texto.StartsWith(x, StringComparison.CurrentCultureIgnoreCase)
                                         Case FilterOperator.GreaterThan : Return Compara(v, texto, x) > 0
                                         ' Covers LessThan and any operator value not listed
                                         ' above.
                                         Case Else : Return Compara(v, texto, x) < 0
                                     End Select
                                 End Function)
        End Function

        ''' <summary>Numbers and dates compare as such; anything else as text, ignoring case.</summary>
        Private Shared Function Compara(v As Object, texto As String, valor As String) As Integer
            Dim d As Decimal, dt As Date
            ' With a numeric cell and a parseable value, 10 against "9" compares as 10 > 9. As
            ' text, "10" would sort before "9". Dates compare by their date part only, ignoring
            ' the time.
            If (TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Short) AndAlso Decimal.TryParse(valor, d) Then Return Convert.ToDecimal(v).CompareTo(d)
            If TypeOf v Is Date AndAlso Date.TryParse(valor, dt) Then Return CDate(v).Date.CompareTo(dt.Date)
            Return String.Compare(texto, valor, StringComparison.CurrentCultureIgnoreCase)
        End Function

        Public Function GetOperacoes(valueMember As String, displayMember As String) As DataTable
            Return Lista(GetType(FilterOperator), valueMember, displayMember)
        End Function

        Public Function GetOrdenacoes(valueMember As String, displayMember As String) As DataTable
            Return Lista(GetType(OrderDirection), valueMember, displayMember)
        End Function

        ''' <summary>
        ''' Builds one row per enum value: its integer in the valueMember column, and the result of
        ''' Extensions.Enums.GetDescription in the displayMember column.
        ''' </summary>
        Private Shared Function Lista(tipo As Type, valueMember As String, displayMember As String) As DataTable
            Dim dt As New DataTable()
            dt.Columns.Add(valueMember, GetType(Integer)) : dt.Columns.Add(displayMember, GetType(String))
            For Each v As [Enum] In [Enum].GetValues(tipo)
                dt.Rows.Add(Convert.ToInt32(v), Extensions.Enums.GetDescription(v))
            Next
            Return dt
        End Function
    End Class

End Namespace
