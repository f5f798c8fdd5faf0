Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace ManageExcel

    ''' <summary>A formatted Excel (.xls) workbook over NPOI, built row by row.</summary>
    Public Class PretyXLS

        ''' <summary>One cell: its text, how many columns it spans, its background colour (NPOI colour index; 64 = automatic) and alignment.</summary>
        Public Class Cell
            Public Property Valor As String
            Public Property ColSpan As Integer
            Public Property CorFundo As Short
            Public Property Alinhamento As HorizontalAlignment

            Public Sub New(valor As String, colSpan As Integer, corFundo As Short, alinhamento As HorizontalAlignment)
                Me.Valor = valor : Me.ColSpan = Math.Max(1, colSpan) : Me.CorFundo = corFundo : Me.Alinhamento = alinhamento
            End Sub
        End Class

        Private ReadOnly _wb As New HSSFWorkbook()
        Private _folha As ISheet
        Private _linha As Integer
        Private ReadOnly _estilos As New Dictionary(Of String, ICellStyle)

        Public Sub CreatSingleShet(nome As String)
            _folha = _wb.CreateSheet(nome)
            _linha = 0
        End Sub

        ''' <summary>Adds the next row, its cells from column colunaInicial on, with letters of the given size.</summary>
        Public Sub AddRow(celulas As Cell(), tamanhoLetra As Short, colunaInicial As Integer)
            If _folha Is Nothing Then CreatSingleShet("Folha1")
            Dim row = _folha.CreateRow(_linha)
            Dim col = colunaInicial
            For Each c In celulas
                ' One style per letter size, colour and alignment (an .xls holds at most 4000 styles).
                Dim chave = tamanhoLetra & "|" & c.CorFundo & "|" & c.Alinhamento
                Dim st As ICellStyle = Nothing
                If Not _estilos.TryGetValue(chave, st) Then
                    Dim font = _wb.CreateFont()
                    font.FontHeightInPoints = tamanhoLetra
                    st = _wb.CreateCellStyle()
                    st.SetFont(font)
                    st.Alignment = c.Alinhamento
                    If c.CorFundo <> IndexedColors.Automatic.Index Then
                        st.FillForegroundColor = c.CorFundo
                        st.FillPattern = FillPattern.SolidForeground
                    End If
                    _estilos(chave) = st
                End If
                Dim cell = row.CreateCell(col)
                cell.SetCellValue(c.Valor)
                cell.CellStyle = st
                If c.ColSpan > 1 Then _folha.AddMergedRegion(New CellRangeAddress(_linha, _linha, col, col + c.ColSpan - 1))
                col += c.ColSpan
            Next
            _linha += 1
        End Sub

        ''' <summary>The workbook as .xls bytes.</summary>
        Public ReadOnly Property AsByteArray As Byte()
            Get
                If _folha Is Nothing Then CreatSingleShet("Folha1")
                Using ms As New MemoryStream()
                    _wb.Write(ms, True)
                    Return ms.ToArray()
                End Using
            End Get
        End Property
    End Class

End Namespace
