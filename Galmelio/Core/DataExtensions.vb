Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace GalmelioMais.Core

    Friend Module Conv
        ''' <summary>v converted to T; Nothing/DBNull or a value that does not convert give valorDefault.</summary>
        Function [To](Of T)(v As Object, valorDefault As T) As T
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return valorDefault
            If TypeOf v Is T Then Return CType(v, T)
            Try
                Dim tipo = If(Nullable.GetUnderlyingType(GetType(T)), GetType(T))
                If tipo.IsEnum Then Return CType([Enum].ToObject(tipo, Convert.ChangeType(v, [Enum].GetUnderlyingType(tipo))), T)
                Return CType(Convert.ChangeType(v, tipo), T)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                Return valorDefault
            End Try
        End Function

        ''' <summary>The value of a member (property or field, any letter case) of an object, or a DataRow's column.</summary>
        Function Valor(o As Object, nome As String) As Object
            If TypeOf o Is DataRow Then Return CType(o, DataRow)(nome)
            Const f = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim p = o.GetType().GetProperty(nome, f)
            If p IsNot Nothing Then Return p.GetValue(o, Nothing)
            Dim c = o.GetType().GetField(nome, f)
            If c IsNot Nothing Then Return c.GetValue(o)
            Throw New ArgumentException("'" & nome & "' is not a member of " & o.GetType().Name)
        End Function
    End Module

End Namespace

Namespace GalmelioMais.Core.Extensions.Data

    Public Module DataRows
        ''' <summary>The column's value as text; "" when the column is missing or null.</summary>
        <Extension> Public Function [Try](dr As DataRow, coluna As String) As String
            If dr Is Nothing OrElse Not dr.Table.Columns.Contains(coluna) OrElse dr.IsNull(coluna) Then Return ""
            Return dr(coluna).ToString()
        End Function

        ''' <summary>The column's value as T; valorDefault when the column is missing, null or not convertible.</summary>
        <Extension> Public Function [Try](Of T)(dr As DataRow, coluna As String, Optional valorDefault As T = Nothing) As T
            If dr Is Nothing OrElse Not dr.Table.Columns.Contains(coluna) Then Return valorDefault
            Return Conv.To(dr(coluna), valorDefault)
        End Function

        ''' <summary>The distinct non-null values of a column of the rows, as integers.</summary>
        <Extension> Public Function Distinct(rows As IEnumerable(Of DataRow), coluna As String) As List(Of Integer)
            Return Collections.Lists.Distinct(Of DataRow, Integer)(rows, coluna)
        End Function

        <Extension> Public Function Distinct(Of K)(rows As IEnumerable(Of DataRow), coluna As String) As List(Of K)
            Return Collections.Lists.Distinct(Of DataRow, K)(rows, coluna)
        End Function
    End Module

    Public Module DataTables
        ''' <summary>The distinct non-null values of a column, in order of first appearance.</summary>
        <Extension> Public Function Distinct(dt As DataTable, coluna As String) As List(Of Integer)
            Return dt.Distinct(Of Integer)(coluna)
        End Function

        <Extension> Public Function Distinct(Of T)(dt As DataTable, coluna As String) As List(Of T)
            Return dt.Rows.Cast(Of DataRow).Where(Function(r) Not r.IsNull(coluna)).Select(Function(r) Conv.To(Of T)(r(coluna), Nothing)).Distinct().ToList()
        End Function

        <Extension> Public Function Distinct(ds As DataSet, coluna As String) As List(Of Integer)
            Return ds.Tables(0).Distinct(Of Integer)(coluna)
        End Function

        <Extension> Public Function Distinct(Of T)(ds As DataSet, coluna As String) As List(Of T)
            Return ds.Tables(0).Distinct(Of T)(coluna)
        End Function

        ''' <summary>Every value of a column, nulls as Nothing.</summary>
        <Extension> Public Function ColumnAsList(Of T)(dt As DataTable, coluna As String) As List(Of T)
            Return dt.Rows.Cast(Of DataRow).Select(Function(r) Conv.To(Of T)(r(coluna), Nothing)).ToList()
        End Function

        <Extension> Public Function ColumnNames(dt As DataTable) As List(Of String)
            Return dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList()
        End Function

        ''' <summary>The first column of the first row as T; valorDefault when there is none.</summary>
        <Extension> Public Function FirstCell(Of T)(dt As DataTable, Optional valorDefault As T = Nothing) As T
            If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse dt.Columns.Count = 0 Then Return valorDefault
            Return Conv.To(dt.Rows(0)(0), valorDefault)
        End Function

        ''' <summary>
        ''' Replaces the nulls of every column by the empty value of its type: "" for text, 0 for
        ''' numbers, False for yes/no and, when comDatas, Date.MinValue for dates.
        ''' </summary>
        <Extension> Public Sub UnNullify(dt As DataTable, Optional comDatas As Boolean = True)
            For Each c As DataColumn In dt.Columns
                Dim vazio As Object = Nothing
                Select Case Type.GetTypeCode(c.DataType)
                    Case TypeCode.String, TypeCode.Char : vazio = If(c.DataType Is GetType(String), CObj(""), CObj(" "c))
                    Case TypeCode.Boolean : vazio = False
                    Case TypeCode.DateTime : If comDatas Then vazio = Date.MinValue
                    Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.SByte, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                        vazio = Convert.ChangeType(0, c.DataType)
                End Select
                If vazio Is Nothing Then Continue For
                Dim ro = c.ReadOnly
                c.ReadOnly = False
                For Each r As DataRow In dt.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso r.IsNull(c) Then r(c) = vazio
                Next
                c.ReadOnly = ro
            Next
        End Sub

        <Extension> Public Sub UnNullify(ds As DataSet, Optional comDatas As Boolean = True)
            For Each dt As DataTable In ds.Tables
                dt.UnNullify(comDatas)
            Next
        End Sub

        ''' <summary>A view of the table ordered by the column.</summary>
        <Extension> Public Function Sort(dt As DataTable, coluna As String, Optional ascendente As Boolean = True) As DataView
            Return New DataView(dt) With {.Sort = "[" & coluna & "]" & If(ascendente, " ASC", " DESC")}
        End Function

        ''' <summary>One new T per row, its properties (any letter case) filled from the columns of the same name.</summary>
        <Extension> Public Function ToTypedList(Of T As New)(dt As DataTable) As List(Of T)
            Const f = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim props = dt.Columns.Cast(Of DataColumn).Select(Function(c) Tuple.Create(c, GetType(T).GetProperty(c.ColumnName, f))).
                Where(Function(p) p.Item2 IsNot Nothing AndAlso p.Item2.CanWrite).ToList()
            Dim lista As New List(Of T)
            For Each r As DataRow In dt.Rows
                Dim o As New T
                For Each p In props
                    If r.IsNull(p.Item1) Then Continue For
                    Dim tipo = If(Nullable.GetUnderlyingType(p.Item2.PropertyType), p.Item2.PropertyType)
                    Dim v = r(p.Item1)
                    p.Item2.SetValue(o, If(tipo.IsInstanceOfType(v), v, Convert.ChangeType(v, tipo)), Nothing)
                Next
                lista.Add(o)
            Next
            Return lista
        End Function

        ''' <summary>Id column to text column (the usual id → name look-up).</summary>
        <Extension> Public Function ToDictionary(dt As DataTable, colunaChave As String, colunaValor As String) As Dictionary(Of Integer, String)
            Return dt.ToDictionary(Of Integer, String)(colunaChave, colunaValor)
        End Function

        ''' <summary>Key column to value column; a repeated key keeps its first value.</summary>
        <Extension> Public Function ToDictionary(Of K, V)(dt As DataTable, colunaChave As String, colunaValor As String) As Dictionary(Of K, V)
            Dim d As New Dictionary(Of K, V)
            For Each r As DataRow In dt.Rows
                If r.IsNull(colunaChave) Then Continue For
                Dim key = Conv.To(Of K)(r(colunaChave), Nothing)
                If Not d.ContainsKey(key) Then d.Add(key, Conv.To(Of V)(r(colunaValor), Nothing))
            Next
            Return d
        End Function

        ''' <summary>Writes the table as an Excel sheet (header row, then one row per row) into s.</summary>
        <Extension> Public Sub ToExcelStream(dt As DataTable, s As Stream)
            Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sh = wb.CreateSheet(If(String.IsNullOrEmpty(dt.TableName), "Folha1", dt.TableName))
            Dim h = sh.CreateRow(0)
            For c = 0 To dt.Columns.Count - 1
                h.CreateCell(c).SetCellValue(dt.Columns(c).ColumnName)
            Next
            For i = 0 To dt.Rows.Count - 1
                Dim row = sh.CreateRow(i + 1)
                For c = 0 To dt.Columns.Count - 1
                    Dim v = dt.Rows(i)(c)
                    Dim cell = row.CreateCell(c)
                    If TypeOf v Is DBNull Then Continue For
                    Select Case Type.GetTypeCode(v.GetType())
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            cell.SetCellValue(Convert.ToDouble(v))
                        Case Else
                            cell.SetCellValue(Convert.ToString(v))
                    End Select
                Next
            Next
            wb.Write(s, True)
        End Sub
    End Module

End Namespace

Namespace GalmelioMais.Core.Extensions.Collections

    Public Module Dictionaries
        ''' <summary>A table of two columns, Key and Value, one row per entry.</summary>
        <Extension> Public Function ToDataTable(Of K, V)(dic As IDictionary(Of K, V)) As DataTable
            Dim dt As New DataTable()
            dt.Columns.Add("Key", GetType(K))
            dt.Columns.Add("Value", GetType(V))
            For Each kv In dic
                dt.Rows.Add(kv.Key, kv.Value)
            Next
            Return dt
        End Function

        ''' <summary>The value under key, or valorDefault when the key is missing.</summary>
        <Extension> Public Function [Try](Of K, V)(dic As IDictionary(Of K, V), key As K, Optional valorDefault As V = Nothing) As V
            Dim valor As V = Nothing
            Return If(key IsNot Nothing AndAlso dic.TryGetValue(key, valor), valor, valorDefault)
        End Function

    End Module


    Public Module Lists
        ''' <summary>True when value is one of the list. x.IsIn(…) is there for numbers and texts only, so that a
        ''' plain IsIn(value, …) inside a class is not taken as an extension of the class itself.</summary>
        Public Function IsIn(Of T)(value As T, ParamArray lista As T()) As Boolean
            Return lista.Contains(value)
        End Function

        <Extension> Public Function IsIn(value As Integer, ParamArray lista As Integer()) As Boolean
            Return lista.Contains(value)
        End Function

        <Extension> Public Function IsIn(value As String, ParamArray lista As String()) As Boolean
            Return lista.Contains(value)
        End Function

        ''' <summary>The distinct values of a member (or DataRow column) of the items, as integers.</summary>
        <Extension> Public Function Distinct(Of T)(lista As IEnumerable(Of T), membro As String) As List(Of Integer)
            Return Lists.Distinct(Of T, Integer)(lista, membro)
        End Function

        <Extension> Public Function Distinct(Of T, K)(lista As IEnumerable(Of T), membro As String) As List(Of K)
            Return lista.Select(Function(x) Conv.Valor(x, membro)).Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).
                Select(Function(v) Conv.To(Of K)(v, Nothing)).Distinct().ToList()
        End Function

        ''' <summary>The items joined by commas.</summary>
        <Extension> Public Function ToCsv(Of T)(lista As IEnumerable(Of T)) As String
            Return String.Join(",", lista)
        End Function

        <Extension> Public Function ContainsAll(Of T)(lista As IEnumerable(Of T), ParamArray procurados As T()) As Boolean
            Return procurados.All(Function(p) lista.Contains(p))
        End Function

        ''' <summary>Contains, ignoring letter case.</summary>
        <Extension> Public Function ContainsToLower(lista As IEnumerable(Of String), texto As String) As Boolean
            Return lista.Any(Function(x) String.Equals(x, texto, StringComparison.OrdinalIgnoreCase))
        End Function
    End Module

End Namespace
