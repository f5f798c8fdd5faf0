' Loads summaries for a date range and marks which of them have attachments. One path serves a
' regular class, filtered by shifts, subject, class and professor. The other serves a
' joint-lessons group. Both pass UserHelper.ConfigOrdemNAturalModulos to the service, load the
' whole document collection once, and look up each summary's key in it.
Imports GalmelioDal.DALIMAGENS
Imports SubSonic

Public Class SumariosLoader

    Private ServicoProfessorWeb As New RecorrenteService.Services.ProfessorService


    Public Function LoadFrom(ByVal DataInicio As Date, ByVal DataFim As Date, ByVal ListaOfertaTurno As List(Of Integer), ByVal IDDisciplina As Integer, ByVal IDTurma As Integer, ByVal IDProfessor As Integer) As List(Of Sumario)


        Dim ListaSumarios As New List(Of Sumario)
        Dim listaSumariosDTO As List(Of RecorrenteService.DALDTOs.DTOsumariosAnteriores) = ServicoProfessorWeb.DaListaSumariosWeb(DataInicio, DataFim, ListaOfertaTurno, IDDisciplina, IDTurma, IDProfessor, UserHelper.ConfigOrdemNAturalModulos)
        ' All document records are loaded once per call and then searched in memory, instead of
        ' running one query per summary.
        Dim colDocumentos = New DocumentosSumariosRecorrenteCollection().Load.GetList

        For Each sumDTO As RecorrenteService.DALDTOs.DTOsumariosAnteriores In listaSumariosDTO
            Dim tem As Boolean = False
            ' Find returns the first document whose Fk_Sumario matches, or Nothing, in which case
            ' TemAnexos stays False.
            Dim doc = colDocumentos.Find(Function(P) P.Fk_Sumario = sumDTO.Pk_ProfessorSumario)
            If doc IsNot Nothing Then
                ' A matching record counts as an attachment only if it is not marked IsNew.
                tem = Not doc.IsNew
            End If
            ListaSumarios.Add(New Sumario With {.idSumario = sumDTO.Pk_ProfessorSumario, .Data_Texto = sumDTO.Datas, .TextoSumario = sumDTO.Sumario, .TemAnexos = tem})
        Next

        Return ListaSumarios

    End Function
    ''' <summary>
    ''' Works like LoadFrom but filters by a joint-lessons group id instead of a shift list and
    ''' class id, and it creates its own service.
    ''' </summary>
    Public Function LoadFromAulasConjuntas(ByVal DataInicio As Date, ByVal DataFim As Date, ByVal IDDisciplina As Integer, ByVal IDGrupoAulasConjuntas As Integer, ByVal IDProfessor As Integer) As List(Of Sumario)

        Dim servAulasConjuntasWeb As New RecorrenteService.Services.AulasConjuntasServiceNew

        Dim ListaSumarios As New List(Of Sumario)
        Dim listaSumariosDTO As List(Of RecorrenteService.DALDTOs.DTOsumariosAnteriores) = servAulasConjuntasWeb.DaListaSumariosWebAulasConjuntas(DataInicio, DataFim, IDDisciplina, IDGrupoAulasConjuntas, IDProfessor, UserHelper.ConfigOrdemNAturalModulos)
        Dim colDocumentos = New DocumentosSumariosRecorrenteCollection().Load.GetList

        For Each sumDTO As RecorrenteService.DALDTOs.DTOsumariosAnteriores In listaSumariosDTO
            Dim tem As Boolean = False
            Dim doc = colDocumentos.Find(Function(P) P.Fk_Sumario = sumDTO.Pk_ProfessorSumario)
            If doc IsNot Nothing Then
                tem = Not doc.IsNew
            End If
            ListaSumarios.Add(New Sumario With {.idSumario = sumDTO.Pk_ProfessorSumario, .Data_Texto = sumDTO.Datas, .TextoSumario = sumDTO.Sumario, .TemAnexos = tem})
        Next

        Return ListaSumarios

    End Function


End Class
