' Extension helpers for Gizmox WebGUI grids, DataTables, streams, object cloning and Excel export.
' Several of them build on each other: MoveRowAndSelectWithPagging calls MoveRowAndSelect, which
' calls MoveRow; AddColumn fills the new column through SetValue; OrderBy sorts through Sort. Many
' DataTable helpers finish with AcceptChanges, so any pending row states are committed and lost to
' later change tracking.
Imports System.Linq
Imports System.Runtime.CompilerServices
Imports Gizmox.WebGUI.Common.Resources
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core

Public Module UiExtensions

#Region "DataGridView"

    <Extension()>
    Sub AddValue(ByRef dg As DataGridView, row As Integer, column As Integer, value As Object)
        ' The grid indexer takes the column first and the row second, the reverse of this method's
        ' parameter order.
        dg(column, row).Value = value
    End Sub

    <Extension()>
    Public Sub Clear(ByVal grid As DataGridView)
        grid.Rows.Clear()
        grid.Update()
    End Sub


    <Extension()>
    Function LastRow(ByVal grid As DataGridView) As DataGridViewRow
        ' On an empty grid the index is -1, which is out of range, so there is no row to return.
        Return grid.Rows.Item(grid.Rows.Count - 1)
    End Function

    <Extension()>
    Function SetDeleteTemplate(ByVal dgc As DataGridViewImageColumn) As DataGridViewImageColumn
        dgc.Image = MyResources.GetIcon(MyResourcesIcons.delete)
        dgc.ImageLayout = DataGridViewImageCellLayout.Zoom
        dgc.ToolTipText = "Apagar"
        dgc.ValuesAreIcons = True
        Return dgc
    End Function

    <Extension()>
    Function SetEditTemplate(ByVal dgc As DataGridViewImageColumn) As DataGridViewImageColumn
        dgc.Image = MyResources.GetIcon(MyResourcesIcons.editar)
        dgc.ImageLayout = DataGridViewImageCellLayout.Zoom
        dgc.ToolTipText = "Editar"
        dgc.ValuesAreIcons = True
        Return dgc
    End Function


    <Extension()>
    Public Sub MoveRow(DGV As DataGridView, Origem As Integer, Destino As Integer)
        ' Clears the current cell so that no cell of the row being detached stays current during
        ' the move.
        DGV.CurrentCell = Nothing
        Dim a = DGV.Rows(Origem)
        DGV.Rows.RemoveAt(Origem)
        ' Destino indexes the collection after the removal; for rows A,B,C,D, moving 0 to 2 leaves
        ' B,C,D and then gives B,C,A,D.
        DGV.Rows.Insert(Destino, a)
    End Sub

    <Extension()>
    Public Sub MoveRowAndSelect(DGV As DataGridView, Origem As Integer, Destino As Integer)
        DGV.MoveRow(Origem, Destino)
        ' Selects column index 1, so the grid needs at least two columns.
        DGV.CurrentCell = DGV.Rows(Destino).Cells(1)
        DGV.CurrentRow.Selected = True
    End Sub

    <Extension()>
    Public Sub MoveRowAndSelectWithPagging(DGV As DataGridView, Origem As Integer, Destino As Integer)
        DGV.MoveRowAndSelect(Origem, Destino)
        DGV.CurrentPage = 1
    End Sub

    <Extension()>
    Public Sub BindToKeyValueDataTable(combo As DataGridViewComboBoxColumn, ByVal dt As DataTable)

        ' The bound table must have columns named "Key" and "Value".
        combo.DisplayMember = "Value"
        combo.ValueMember = "Key"
        combo.DataSource = dt

    End Sub

    <Extension()>
    Public Sub DisposeChildren(control As Control)

        ' Works on a snapshot list so the loop does not walk Controls while its members are being
        ' disposed; the recursion disposes the deepest children first.
        For Each c As Control In control.Controls.Cast(Of Control)().ToList()
            If c.HasChildren Then
                DisposeChildren(c)
            End If

            c.Dispose()
        Next
    End Sub
#End Region

#Region "DataTable"

    <Extension()>
    Function Sort(ByVal dt As DataTable, column As String, Optional orderByAsc As Boolean = True) As DataView
        Dim dv As DataView = New DataView(dt)
        ' The column name goes straight into the sort expression; "Nome" with orderByAsc False
        ' gives "Nome DESC".
        dv.Sort = column & If(orderByAsc, " ASC", " DESC")
        Return dv
    End Function

    <Extension()>
    Sub RemoveRange(ByRef rows As DataRowCollection, toremove() As DataRow)
        For f As Integer = 0 To toremove.Count - 1
            rows.Remove(toremove(f))
        Next
    End Sub

#End Region


#Region "Strean"

    ''' <summary>
    ''' Retorna toda a strean para um byte
    ''' </summary>
    <Extension()>
    Public Function AsByteArray(ByRef stream As System.IO.Stream) As Byte()
        Using mstream As New IO.MemoryStream()
            Dim buffersize As Integer = 8192
            ' VB array bounds are inclusive, so the buffer holds 8193 bytes, while each Read asks
            ' for at most 8192.
            Dim buffer(buffersize) As Byte
            Dim c As Integer = 0
            Dim pos As Integer

            ' Rewinds so the whole content is copied whatever the current position, which needs a
            ' seekable stream.
            stream.Position = 0 ' weird problems arise if stream was already used

            Do While c < stream.Length
                pos = stream.Read(buffer, 0, buffersize)
                mstream.Write(buffer, 0, pos)
                c += pos
            Loop

            Return mstream.ToArray()
        End Using
    End Function
#End Region

#Region "Grid"

    <Extension()>
    Public Function GetTags(Of T)(cells As DataGridViewSelectedCellCollection) As List(Of T)
        Dim tags As New List(Of T)

        For Each cell As DataGridViewCell In cells
            Dim r As DataGridViewRow = cell.OwningRow
            ' A row with several selected cells adds its Tag once per cell; two selected cells in
            ' one row give that Tag twice.
            tags.Add(r.Tag)
        Next

        Return tags
    End Function


    <Extension()>
    Public Function GetTags(Of T)(rows As DataGridViewRowCollection) As List(Of T)
        Dim tags As New List(Of T)

        For Each r As DataGridViewRow In rows
            tags.Add(r.Tag)
        Next

        Return tags
    End Function

#End Region

#Region "Columns"

    <Extension()>
    Public Sub AddColumn(Of T)(ByRef dt As DataTable, ByVal columnName As String, ByVal value As T)
        ' The column is typed as T, and every existing row then receives the same value.
        dt.Columns.Add(columnName, GetType(T))
        dt.AcceptChanges()

        SetValue(dt, columnName, value)
    End Sub

    <Extension()>
    Public Sub SetValue(ByRef dt As DataTable, ByVal column As String, ByVal value As Object)
        If dt IsNot Nothing Then
            For Each row As DataRow In dt.Rows
                row(column) = value
            Next
            ' Commits the new values, leaving the rows Unchanged.
            dt.AcceptChanges()
        End If

    End Sub
#End Region

#Region "Crystal"

    <Extension()>
    Public Function ScopeToCrystal(ByRef value As String) As String
        ' In VB, comparing Nothing with "" is True, so both Nothing and empty text become a single
        ' space.
        If value = "" Then
            Return " "
        Else
            Return value
        End If
    End Function
#End Region

#Region "Object"
    ''' <summary>
    ''' Do a deep copy of the object 'obj'
    ''' Return : New instance of the object
    ''' </summary>
    <Extension()>
    Public Function DeepClone(Of T)(ByVal obj As T) As T

        ' Deep copy via a ServiceStack JSON round trip, so only the members the serializer writes
        ' and reads are carried over.
        Return ServiceStack.StringExtensions.FromJson(Of T)(ServiceStack.StringExtensions.ToJson(obj))

    End Function

#End Region

    <Extension()>
    Public Sub OrderBy(ByRef dt As DataTable, column As String, asc As Boolean)

        ' Because dt is ByRef, the caller's variable is pointed at a new sorted table, while other
        ' references still see the old table in its old order.
        dt = dt.Sort(column, asc).ToTable
        dt.AcceptChanges()

    End Sub

    <Extension()>
    Public Sub InsertInNewRowAtPosition(ByRef DT As DataTable, Destino As Integer, ParamArray values() As Object)

        Dim r As DataRow = DT.NewRow

        For index As Integer = 0 To values.Length - 1
            ' Values are assigned by column position, so there cannot be more values than the
            ' table has columns.
            r(index) = values(index)
        Next

        ' The row is inserted at Destino, and AcceptChanges then commits it.
        DT.Rows.InsertAt(r, Destino)
        DT.AcceptChanges()

    End Sub

    <Obsolete("Usar ExportToNewByteArrayExcel", True)>
    <Extension()>
    Function ExportToExcel(ByVal dt As DataTable) As String

        Try

            ' The Obsolete attribute with True makes any call a compile error; when used, it
            ' returns a temp file path, or "" if any exception occurs.
            Dim file As String = My.Computer.FileSystem.GetTempFileName()

            Using s As New System.IO.MemoryStream
                GalmelioMais.Core.Extensions.Data.DataTables.ToExcelStream(dt, s)

                Using fs = New IO.FileStream(file, IO.FileMode.Create)
                    ' GetBuffer can be longer than the written data, so only Position bytes are
                    ' copied to the file.
                    fs.Write(s.GetBuffer(), 0, CInt(s.Position))
                    fs.Flush()
                End Using

                Return file

            End Using


        Catch generatedExceptionName As Exception
            Return ""
        End Try

    End Function

    <Extension()>
    Function ExportToNewByteArrayExcel(ByVal dt As DataTable) As Byte()
        Const size As Integer = 12
        Dim pxls As New ManageExcel.PretyXLS

        pxls.CreatSingleShet("Shet1")
        Dim List As New List(Of ManageExcel.PretyXLS.Cell)

        For Each c As DataColumn In dt.Columns
            ' The header row holds the column names, centered; data cells below it are
            ' left-aligned.
            List.Add(New ManageExcel.PretyXLS.Cell(c.ColumnName, 1, 64, NPOI.SS.UserModel.HorizontalAlignment.CENTER))
        Next

        pxls.AddRow(List.ToArray, size, 0)
        For Each row As DataRow In dt.Rows
            List = New List(Of ManageExcel.PretyXLS.Cell)
            For Each col As DataColumn In dt.Columns
                Dim v As String = ""
                ' DBNull cells become empty text, and every other value is written through
                ' ToString.
                If row(col.ColumnName) IsNot DBNull.Value Then
                    v = row(col.ColumnName).ToString
                End If

                List.Add(New ManageExcel.PretyXLS.Cell(v, 1, 64, NPOI.SS.UserModel.HorizontalAlignment.LEFT))
            Next
            pxls.AddRow(List.ToArray, size, 0)
        Next


        Return pxls.AsByteArray
    End Function

    <Extension()>
    Public Function IsBetween(ByVal int As Integer,
                             ByVal min As Integer,
                             ByVal max As Integer) As Boolean

        ' Both bounds are inclusive: IsBetween(5, 5, 10) is True, and when min > max the result is
        ' False.
        Return int >= min AndAlso int <= max

    End Function

End Module
