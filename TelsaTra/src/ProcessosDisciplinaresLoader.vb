' Builds ProcessoDisciplinar objects for a pupil's disciplinary records from
' RegistoDisciplinarService. LoadFrom returns the list with motive and measure given only as
' descriptions. Preenche loads one record in detail, wrapping the motive and measure codes with
' their text in Motivo and Medida objects. CreateProcessoDisciplinar makes an object that holds
' nothing but a process number.
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

Public Class ProcessosDisciplinaresLoader

  Private ServicoRegistoDisciplinar As RegistoDisciplinarService = New RegistoDisciplinarService

  Public Sub New()
  End Sub

  Public Function CreateProcessoDisciplinar(ProcessoDisciplinar As Integer) As ProcessoDisciplinar
    Dim NovoProcessoDisciplinar As New ProcessoDisciplinar()
    ' The number is kept as text, e.g. 42 becomes "42".
    NovoProcessoDisciplinar.NumProcessoDisciplinar = CStr(ProcessoDisciplinar)
    Return NovoProcessoDisciplinar
  End Function

  Public Function LoadFrom(IDAluno As Integer) As List(Of ProcessoDisciplinar)
    Dim result As New List(Of ProcessoDisciplinar)()

    For Each proc As DTORegistoDisciplinar In ServicoRegistoDisciplinar.DaListaRegistoDisciplinarAluno(IDAluno)
      result.Add(New ProcessoDisciplinar() With {.PK_RegistoDisciplinar = proc.PK_RegistoDisciplinar,
                                                 .DataOcorrencia = proc.DataOcorrencia,
                                                 .Motivo = proc.DescricaoMotivo,
                                                 .NumProcessoDisciplinar = proc.NumProcessoDisciplinar,
                                                 .Medida = proc.DescricaoPena,
                                                 .DataMedida = proc.DataPena})
    Next

    Return result
  End Function

  Public Function Preenche(PK_RegistoDisciplinar As Int32, IDAluno As Int32, IDTurma As Int32, IDMatricula As Int32) As ProcessoDisciplinar
    Dim NovoProcessoDisciplinar As New ProcessoDisciplinar()
    ' The lookup is also narrowed by class, enrolment and the current user's school from
    ' UserHelper.
    Dim ProcessoDisciplinar As DTORegistoDisciplinar = ServicoRegistoDisciplinar.DaLinhaRegistoDisciplinarAluno(PK_RegistoDisciplinar, IDAluno, IDTurma, IDMatricula, UserHelper.IDDaEscola)

    ' The key comes from the argument, not from the returned record.
    NovoProcessoDisciplinar.PK_RegistoDisciplinar = PK_RegistoDisciplinar
    NovoProcessoDisciplinar.NumProcessoDisciplinar = ProcessoDisciplinar.NumProcessoDisciplinar
    NovoProcessoDisciplinar.DataOcorrencia = ProcessoDisciplinar.DataOcorrencia
    NovoProcessoDisciplinar.DataMedida = ProcessoDisciplinar.DataPena
    NovoProcessoDisciplinar.TextoObservacoes = ProcessoDisciplinar.Observacoes

    Dim NovoMotivo As New Motivo()
    ' Motive and measure keep their foreign-key codes alongside the descriptions, unlike in the
    ' LoadFrom list, which has the descriptions only.
    NovoMotivo.CodigoMotivo = ProcessoDisciplinar.FK_MotivoDisciplinar
    NovoMotivo.TextoMotivo = ProcessoDisciplinar.DescricaoMotivo

    Dim NovaMedida As New Medida()
    NovaMedida.CodigoMedida = ProcessoDisciplinar.FK_PenaDisciplinar
    NovaMedida.TextoMedida = ProcessoDisciplinar.DescricaoPena

    NovoProcessoDisciplinar.NovoMotivo = NovoMotivo
    NovoProcessoDisciplinar.NovaMedida = NovaMedida
    Return NovoProcessoDisciplinar
  End Function

End Class
