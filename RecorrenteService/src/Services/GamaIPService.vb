' Manages per-school IP address ranges and checks whether an address falls within one of them.
' Ranges are read, saved and deleted through the DAL GamaIP table. Each range holds a three-octet
' prefix plus inclusive start and end values for the fourth octet. The check loads the school's
' ranges through DaListaGamasIP and parses both the address and each prefix with DaOctetos.
Imports System.ServiceModel
Imports TelsaTraDAL
Imports RecorrenteService.DALDTOs

Namespace Services

    Public Class GamaIPService


        Public Function DaListaGamasIP(IDEscola As Integer) As System.Collections.Generic.List(Of DTOGamaIP)
            Dim lista As New List(Of DTOGamaIP)
            ' Filters rows by the school's key. Each row becomes one DTO, with only the key
            ' converted and the other columns passed as read.
            Dim DS As DataSet = DAL.DB.Select().From(DAL.GamaIP.Schema).Where(DAL.GamaIP.Columns.Fk_Escola).IsEqualTo(IDEscola).ExecuteDataSet
            For Each d As DataRow In DS.Tables(0).Rows
                lista.Add(
                    New DTOGamaIP(CInt(d("PK_GamaIP")),
                                  d("IPParte_I_II_III"),
                                  d("IPParte_Iv_Inicio"),
                                  d("IPParte_Iv_Fim"),
                                  d("IPFixo")))
            Next

            Return lista
        End Function

        Public Sub GravaEnderecoIP(PKIP As Integer, IDEscola As Integer, ParteI_II_III As String, Inicio As Integer, Fim As Integer)
            Dim rec As New DAL.GamaIP(PKIP)
            rec.Fk_Escola = IDEscola
            rec.IPParte_I_Ii_Iii = ParteI_II_III
            rec.IPParte_Iv_Inicio = Inicio
            rec.IPParte_Iv_Fim = Fim
            ' Ranges saved here are always marked as not fixed.
            rec.IPFixo = False
            rec.Save()

        End Sub

        Public Sub ApagaEnderecoIP(PK As Integer)
            DAL.GamaIP.Delete(PK)
        End Sub


        Public Function VerificaIPDentroDaGamaPrevista(IDEscola As Integer, EnderecoIP As String) As Boolean
            ' A null address becomes empty, which splits into one part and is rejected for not
            ' having four octets.
            Dim octetosIP As Integer() = DaOctetos(If(EnderecoIP, "").Trim(), 4)
            If octetosIP Is Nothing Then Return False
            Dim retorno As Boolean = False
            For Each enderecoGama As DTOGamaIP In DaListaGamasIP(IDEscola)
                If retorno Then Exit For
                ' A trailing dot on the stored prefix is removed, so "10.0.5." and "10.0.5" both
                ' parse. Prefixes that fail to parse are skipped.
                Dim octetosGama As Integer() = DaOctetos(Convert.ToString(enderecoGama.Endereco_ParteI_II_III).Trim().TrimEnd("."c), 3)
                If octetosGama Is Nothing Then Continue For
                If octetosIP(0) = octetosGama(0) AndAlso octetosIP(1) = octetosGama(1) AndAlso octetosIP(2) = octetosGama(2) Then
                    Dim IPGamaInicio As Long = CLng(enderecoGama.Endereco_De)
                    Dim IPGamaFim As Long = CLng(enderecoGama.Endereco_Ate)
                    If octetosIP(3) >= IPGamaInicio AndAlso octetosIP(3) <= IPGamaFim Then
                        retorno = True
                    End If
                End If


            Next

            Return retorno
        End Function

        Private Shared Function DaOctetos(Texto As String, Quantidade As Integer) As Integer()
            Dim partes As String() = Texto.Split("."c)
            If partes.Length <> Quantidade Then Return Nothing
            Dim octetos(Quantidade - 1) As Integer
            For i As Integer = 0 To Quantidade - 1
                Dim valor As Integer
                ' NumberStyles.None accepts digits only, so signed values fail. Together with the
                ' 255 cap, each part must be between 0 and 255.
                If Not Integer.TryParse(partes(i).Trim(), Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, valor) OrElse valor > 255 Then Return Nothing
                octetos(i) = valor
            Next
            Return octetos
        End Function

    End Class
End Namespace
