Imports GalmelioDal.DALMISI

''' <summary>
''' Postcode lookup in the MISI postcode table, pre-filled with ValorCP4/ValorCP3/ValorLocalidade:
''' a first part searches by code, otherwise by locality. Double-clicking a row hands it back
''' through EscolheuCodigoPostal.
''' </summary>
Public Class JCodigosPostais
    ''' <summary>
    ''' ID is the table row's Id, kept in the row Tag. CP4, CP3 and Localidade are the three visible
    ''' cells.
    ''' </summary>
    Public Event EscolheuCodigoPostal(ByVal ID As Integer, ByVal CP4 As Integer, ByVal CP3 As String, ByVal Localidade As String)

    <System.ComponentModel.Browsable(False)> Public Property ValorCP4 As String
    <System.ComponentModel.Browsable(False)> Public Property ValorCP3 As String
    <System.ComponentModel.Browsable(False)> Public Property ValorLocalidade As String

    Public Sub PopulateForm()
        txtCP4.Text = ValorCP4
        txtCP3.Text = ValorCP3
        txtLocalidade.Text = ValorLocalidade
        ' The search runs at once with the pre-filled values.
        Procura()
    End Sub

    Private Sub btProcurar_Click(sender As Object, e As EventArgs) Handles btProcurar.Click
        Procura()
    End Sub

    Private Sub Procura()
        DGCodigos.Rows.Clear()
        Dim cp4 As String = Trim(txtCP4.Text)
        Dim cp3 As String = Trim(txtCP3.Text)
        Dim localidade As String = Trim(txtLocalidade.Text)
        ' With no numeric first part and no locality, no query runs and the grid stays empty. For
        ' example, "12a" with an empty locality shows nothing.
        If Not IsNumeric(cp4) AndAlso localidade = "" Then Exit Sub
        Dim qry = DB.Select().From(T_Codigos_Postai.Schema)
        ' A numeric first part wins and the locality is ignored. For example, "1000" with "Lisboa"
        ' lists only the rows for code 1000.
        If IsNumeric(cp4) Then
            qry.Where(T_Codigos_Postai.Columns.Codigo).IsEqualTo(CInt(cp4))
        Else
            ' The wildcards on both sides match the locality text anywhere in the name.
            qry.Where(T_Codigos_Postai.Columns.Localidade).Like("%" & localidade & "%")
        End If
        For Each row As DataRow In qry.ExecuteDataSet().Tables(0).Rows
            ' The second part is filtered in memory as an exact text match, e.g. "001" keeps only
            ' rows whose CP3 is "001". An empty box keeps every row.
            If cp3 <> "" AndAlso CStr(row(T_Codigos_Postai.Columns.CP3)) <> cp3 Then Continue For
            Dim i As Integer = DGCodigos.Rows.Add(row(T_Codigos_Postai.Columns.Codigo), row(T_Codigos_Postai.Columns.CP3), row(T_Codigos_Postai.Columns.Localidade))
            DGCodigos.Rows(i).Tag = CInt(row(T_Codigos_Postai.Columns.Id))
        Next
    End Sub

    Private Sub DGCodigos_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGCodigos.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r = DGCodigos.Rows(e.RowIndex)
        Me.Close()
        Me.Dispose()
        ' The values come from row r, which was taken before Close and Dispose.
        RaiseEvent EscolheuCodigoPostal(CInt(r.Tag), CInt(r.Cells(0).Value), CStr(r.Cells(1).Value), CStr(r.Cells(2).Value))
    End Sub
End Class
