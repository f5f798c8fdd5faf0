Imports GalmelioMais.Core

Namespace Services
''' <summary>
''' Central helper of the service layer: SQL helpers (data sets, IN lists, id chunks), date, number
''' and text conversions, postal codes and the MISI look-ups (districts, municipalities, parishes,
''' professions, school types, contract types).
''' </summary>
Public Class UtilService

    ''' <summary>Event classes shown in the events list (MenuEventos).</summary>
    Public Enum ClassesEventos
        <System.ComponentModel.Description("Falta")> Falta = 1
        <System.ComponentModel.Description("Comportamento")> Comportamento = 2
        <System.ComponentModel.Description("Agenda")> Agenda = 3
        <System.ComponentModel.Description("Notificação")> Notificacoes = 4
    End Enum

#Region "SQL"
    Public Shared Function GetDataSet(ByVal ConnString As String, ByVal SQLQuery As String) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(SQL.Q(ConnString, SQLQuery))
        Return ds
    End Function

    Public Shared Function ExecuteSQL(ByVal ConnString As String, ByVal SQLQuery As String) As Integer
        Return SQL.X(ConnString, SQLQuery)
    End Function

    ''' <summary>"(1,2,3)" for an IN clause; each value is wrapped in Delimitador ("'" for texts).
    ''' An empty list gives "(-1)", an id that matches nothing (so NOT IN it matches all).</summary>
    Public Shared Function BuildIN(ByVal Lista As IEnumerable, ByVal Delimitador As String) As String
        Dim valores As New List(Of String)
        If Lista IsNot Nothing Then
            For Each v In Lista
                valores.Add(Delimitador & Replace(CStr(v), "'", "''") & Delimitador)
            Next
        End If
        If valores.Count = 0 Then Return "(" & Delimitador & "-1" & Delimitador & ")"
        Return "(" & String.Join(",", valores) & ")"
    End Function

    ''' <summary>Splits a list of ids into chunks of at most Tamanho, to keep IN lists short.</summary>
    Public Shared Function GetSplittedList(Of T)(ByVal Lista As IEnumerable(Of T), Optional ByVal Tamanho As Integer = 2000) As List(Of List(Of T))
        Dim res As New List(Of List(Of T))
        Dim l = Lista.ToList
        For i As Integer = 0 To l.Count - 1 Step Tamanho
            res.Add(l.GetRange(i, Math.Min(Tamanho, l.Count - i)))
        Next
        Return res
    End Function

    Public Shared Function GetSplitList(Of T)(ByVal Lista As List(Of T)) As List(Of List(Of T))
        Return GetSplittedList(Of T)(Lista, 2000)
    End Function

    ''' <summary>Database name of a SubSonic provider, read from its connection string.</summary>
    Public Shared Function DaNomeBaseDados(ByVal Provider As String) As String
        Return SubSonic.DataService.GetInstance(Provider).DatabaseName
    End Function

    Public Shared Function DaIdentAlunos(ByVal IDsAlunos As IEnumerable(Of Integer)) As Dictionary(Of Integer, GalmelioDal.DALIDENT.IdentAluno)
        Return ImpressoesServicesNew.DaIdentAlunos(IDsAlunos.ToList)
    End Function

    ''' <summary>Rows of a look-up table for a combo box: PK and description, optional filter and order, read in
    ''' Recorrente; the vaccine types (D_TipoVacina, GalmelioDal.DALIDENT) are read in Ident, their one home.</summary>
    Public Shared Function PreencheDSComboBoxes(ByVal Tabela As String, ByVal CampoPK As String, ByVal CampoDescricao As String, ByVal Filtro As String, ByVal Ordem As String) As DataSet
        Dim s As String = "SELECT " & CampoPK & ", " & CampoDescricao & " FROM " & Tabela
        If Filtro <> "" Then s &= " WHERE " & Filtro
        If Ordem <> "" Then s &= " ORDER BY " & Ordem
        Return GetDataSet(If(Tabela = GalmelioDal.DALIDENT.Tables.TipoVacina, TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente), s)
    End Function

    ''' <summary>Writes a SIGE export or annulment to the program's log (Log): action, class, year and IP.</summary>
    Public Shared Sub GravaLOGSige(ByVal FK_Turma As Integer, ByVal AnoLectivo As Integer, ByVal Accao As String, ByVal Utilizador As String, ByVal EnderecoIP As String)
        Dim l As New TelsaTraDAL.DAL.Log
        l.Assuntos = "SIGE - " & Accao
        l.Descricao = "Turma " & FK_Turma & ", ano lectivo " & AnoLectivo & ", IP " & EnderecoIP
        l.Data = Date.Now
        l.Save(Utilizador)
    End Sub
#End Region

#Region "Conversões"
    ''' <summary>Same rules as Utils.CDateMinha of the program: CDate first, else "d-m-y", "y-m-d" or "m/d/y"
    ''' split by hand. ApenasData drops the time.</summary>
    Public Shared Function CDateMinha(ByVal Data As String, Optional ByVal ApenasData As Boolean = False) As Date
        Dim r As Date
        Try
            r = CDate(Data)
        Catch ex As Exception
            Dim p() As String
            If InStr(Data, "-") > 0 Then
                p = Split(Data, "-")
                If CInt(p(0)) > 100 Then
                    r = New Date(CInt(Left(p(0), 4)), CInt(p(1)), CInt(Left(Trim(p(2)), 2)))
                Else
                    r = New Date(CInt(Left(Trim(p(2)), 4)), CInt(p(1)), CInt(p(0)))
                End If
            Else
                p = Split(Data, "/")
                r = New Date(CInt(Left(Trim(p(2)), 4)), CInt(p(0)), CInt(p(1)))
            End If
        End Try
        Return If(ApenasData, r.Date, r)
    End Function

    Public Shared Function TryGetValue(Of T)(ByVal Valor As Object, ByVal ValorDefeito As T) As T
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ValorDefeito
        Try
            Return CType(Convert.ChangeType(Valor, GetType(T)), T)
        Catch ex As Exception
            Return ValorDefeito
        End Try
    End Function

    Public Shared Function CDouble(ByVal Texto As String) As Double
        If Trim(Texto) = "" Then Return 0
        Return Double.Parse(Replace(Trim(Texto), ",", "."), Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Shared Function CInteger(ByVal Texto As String) As Integer
        If Trim(Texto) = "" Then Return 0
        Return CInt(Trim(Texto))
    End Function

    ''' <summary>Valor as text, or Texto when it is zero (or empty).</summary>
    Public Shared Function IfZeroReturnVal(ByVal Valor As Object, ByVal Texto As String) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) OrElse Trim(CStr(Valor)) = "" OrElse Val(CStr(Valor)) = 0 Then Return Texto
        Return CStr(Valor)
    End Function

    ''' <summary>The short date, or Texto when the date is missing or the "no date" value 1900-01-01.</summary>
    Public Shared Function IfDefaultDataReturnVal(ByVal Data As Object, ByVal Texto As String) As String
        If Data Is Nothing OrElse IsDBNull(Data) OrElse Not IsDate(Data) Then Return Texto
        Dim d As Date = CDate(Data)
        If d.Date <= New Date(1900, 1, 1) Then Return Texto
        Return d.ToShortDateString
    End Function

    ''' <summary>The grade as text, or Texto when there is neither grade nor date.</summary>
    Public Shared Function TrataAvaliacao(ByVal Nota As Object, ByVal Data As Object, ByVal Texto As String) As String
        If IfDefaultDataReturnVal(Data, "") = "" AndAlso IfZeroReturnVal(Nota, "") = "" Then Return Texto
        Return IfZeroReturnVal(Nota, Texto)
    End Function

    ''' <summary>"9:5" or "9:05:00" as "09:05".</summary>
    Public Shared Function ListarHora(ByVal Hora As String) As String
        If Trim(Hora) = "" Then Return ""
        Dim p = Split(Trim(Hora), ":")
        Return CInt(p(0)).ToString("00") & ":" & If(p.Length > 1, CInt(p(1)).ToString("00"), "00")
    End Function

    Public Shared Function ConvertByteArrayToImage(ByVal Bytes As Object) As System.Drawing.Image
        If Bytes Is Nothing OrElse IsDBNull(Bytes) OrElse CType(Bytes, Byte()).Length = 0 Then Return Nothing
        Return System.Drawing.Image.FromStream(New IO.MemoryStream(CType(Bytes, Byte())))
    End Function

    Public Shared Function ByteArrayToStream(ByVal Bytes As Byte()) As IO.MemoryStream
        Return New IO.MemoryStream(Bytes)
    End Function

    Public Shared Function StripAccents(ByVal Texto As String) As String
        Dim sb As New Text.StringBuilder
        For Each c In Texto.Normalize(Text.NormalizationForm.FormD)
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark Then sb.Append(c)
        Next
        Return sb.ToString.Normalize(Text.NormalizationForm.FormC)
    End Function

    ''' <summary>Text for a Crystal formula (same rules as Utils.FazTexto).</summary>
    Public Shared Function FazTexto(ByVal Txt As String) As String
        Return Replace(Replace(Replace(Txt, "'", "' + chr(39) + '"), """", "' + chr(34) + '"), vbNewLine, "' + chr(10) + chr(13) + '")
    End Function

    ''' <summary>First and last word of a full name.</summary>
    Public Shared Function DaNomeReduzido(ByVal Nome As String) As String
        Dim p = Trim(Nome).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        If p.Length < 2 Then Return Trim(Nome)
        Return p(0) & " " & p(p.Length - 1)
    End Function

    ''' <summary>A number in Portuguese words ("catorze", "dois mil e vinte e seis"); decimals after "vírgula".</summary>
    Public Shared Function PorExtenso2(ByVal Valor As Object) As String
        Dim txt As String = Replace(CStr(Valor), ",", ".")
        Dim partes = txt.Split("."c)
        Dim r As String = Extenso(CLng(Val(partes(0))))
        If partes.Length > 1 AndAlso Val(partes(1)) <> 0 Then r &= " vírgula " & Extenso(CLng(partes(1).TrimEnd("0"c)))
        Return r
    End Function

    Private Shared Function Extenso(ByVal n As Long) As String
        Dim u() As String = {"zero", "um", "dois", "três", "quatro", "cinco", "seis", "sete", "oito", "nove", "dez", "onze", "doze", "treze", "catorze", "quinze", "dezasseis", "dezassete", "dezoito", "dezanove"}
        Dim d() As String = {"", "", "vinte", "trinta", "quarenta", "cinquenta", "sessenta", "setenta", "oitenta", "noventa"}
        Dim c() As String = {"", "cento", "duzentos", "trezentos", "quatrocentos", "quinhentos", "seiscentos", "setecentos", "oitocentos", "novecentos"}
        If n < 20 Then Return u(n)
        If n < 100 Then Return d(n \ 10) & If(n Mod 10 > 0, " e " & u(n Mod 10), "")
        If n = 100 Then Return "cem"
        If n < 1000 Then Return c(n \ 100) & If(n Mod 100 > 0, " e " & Extenso(n Mod 100), "")
        If n < 1000000 Then
            Dim m = n \ 1000, resto = n Mod 1000
            Dim s = If(m = 1, "mil", Extenso(m) & " mil")
            If resto = 0 Then Return s
            Return s & If(resto < 100 OrElse resto Mod 100 = 0, " e ", " ") & Extenso(resto)
        End If
        Dim mi = n \ 1000000, r2 = n Mod 1000000
        Return If(mi = 1, "um milhão", Extenso(mi) & " milhões") & If(r2 > 0, " " & Extenso(r2), "")
    End Function
#End Region

#Region "Datas"
    Public Shared Function CalculaIdade(ByVal DataNascimento As Date, ByVal DataReferencia As Date) As Integer
        Dim idade As Integer = DataReferencia.Year - DataNascimento.Year
        If DataReferencia.Month < DataNascimento.Month OrElse (DataReferencia.Month = DataNascimento.Month AndAlso DataReferencia.Day < DataNascimento.Day) Then idade -= 1
        Return idade
    End Function

    Public Shared Function DaNomeMes(ByVal Mes As Integer, ByVal Abreviatura As Boolean, Optional ByVal Minusculas As Boolean = False) As String
        Dim nomes() As String = {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"}
        If Mes < 1 OrElse Mes > 12 Then Return ""
        Dim r As String = If(Abreviatura, Left(nomes(Mes - 1), 3) & ".", nomes(Mes - 1))
        Return If(Minusculas, LCase(r), r)
    End Function

    ''' <summary>The dates of the week of Dia from Monday to Saturday, or to Sunday with ComSabado (the timetable grid's trailing column).</summary>
    Public Shared Function DaDatasSemana(ByVal Dia As Date, ByVal ComSabado As Boolean) As List(Of Date)
        Dim segunda As Date = Dia.Date.AddDays(-((CInt(Dia.DayOfWeek) + 6) Mod 7))
        Return Enumerable.Range(0, If(ComSabado, 7, 6)).Select(Function(i) segunda.AddDays(i)).ToList
    End Function

    ''' <summary>The days of a month as "dd" texts.</summary>
    Public Shared Function ConstroiListaDiasMes(ByVal Mes As Integer, ByVal Ano As Integer) As List(Of String)
        Return Enumerable.Range(1, Date.DaysInMonth(Ano, Mes)).Select(Function(d) d.ToString("00")).ToList
    End Function

    ''' <summary>The months of a school year, September to July (columns PK_Mes, Mes).</summary>
    Public Shared Function DaTabelaMesesLectivos() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("PK_Mes", GetType(Integer))
        dt.Columns.Add("Mes", GetType(String))
        For Each m In {9, 10, 11, 12, 1, 2, 3, 4, 5, 6, 7}
            dt.Rows.Add(m, DaNomeMes(m, False))
        Next
        Return dt
    End Function

    ''' <summary>Portuguese national holidays, including Good Friday, Easter and Corpus Christi.</summary>
    Public Shared Function DiaFeriado(ByVal Dia As Date) As Boolean
        Dim fixos = {"01-01", "04-25", "05-01", "06-10", "08-15", "10-05", "11-01", "12-01", "12-08", "12-25"}
        If fixos.Contains(Dia.ToString("MM-dd")) Then Return True
        Dim a = Dia.Year, g = a Mod 19, c = a \ 100, h = (c - c \ 4 - (8 * c + 13) \ 25 + 19 * g + 15) Mod 30
        Dim i = h - (h \ 28) * (1 - (h \ 28) * (29 \ (h + 1)) * ((21 - g) \ 11))
        Dim j = (a + a \ 4 + i + 2 - c + c \ 4) Mod 7
        Dim mes = 3 + (i - j + 40) \ 44, diaP = i - j + 28 - 31 * (mes \ 4)
        Dim pascoa As New Date(a, mes, diaP)
        Return Dia.Date = pascoa OrElse Dia.Date = pascoa.AddDays(-2) OrElse Dia.Date = pascoa.AddDays(60)
    End Function

    ''' <summary>The period (1 to 3) of an acta: by the acta's date against the period ends of the school year.</summary>
    Public Shared Function DaPeriodoImpressaoActa(ByVal IDTurma As Integer, ByVal AnoLectivo As Integer, ByVal PelaActa As Boolean, ByVal IDActa As Integer) As Integer
        Dim cs = TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente
        Dim data As Date = Now.Date
        If PelaActa Then
            Dim dta = SQL.Q(cs, "SELECT Data FROM " & TelsaTraDAL.DAL.Tables.EquipaPedagogicaActa & " WHERE Pk_EquipaPedagogicaActas = @id", SQL.Parameter("@id", IDActa))
            If dta.Rows.Count > 0 AndAlso IsDate(dta.Rows(0)(0)) Then data = CDate(dta.Rows(0)(0))
        End If
        Dim dt = SQL.Q(cs, "SELECT P1DataFim, P2DataFim FROM " & TelsaTraDAL.DAL.Tables.AnoLectivo & " WHERE Ano = @a", SQL.Parameter("@a", AnoLectivo))
        If dt.Rows.Count = 0 Then Return 1
        If IsDate(dt.Rows(0)(0)) AndAlso data <= CDate(dt.Rows(0)(0)) Then Return 1
        If IsDate(dt.Rows(0)(1)) AndAlso data <= CDate(dt.Rows(0)(1)) Then Return 2
        Return 3
    End Function

    ''' <summary>Minutes per lesson period (e.g. 45), the divisor of a discipline's load in minutes, from period number Tempo of the latest year; 45 if none.</summary>
    Public Shared Function DaValorFormulaParaMinutosTempoLectivo(ByVal Tempo As Integer) As Double
        Dim dt = SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente,
                       "SELECT HoraInicio, HoraTermo FROM " & TelsaTraDAL.DAL.Tables.AnoLectivoTempoLectivo & " WHERE Tempo = @t ORDER BY FK_AnoLectivo DESC", SQL.Parameter("@t", Tempo))
        If dt.Rows.Count = 0 Then Return 45
        Dim minutos = TimeSpan.Parse(ListarHora(CStr(dt.Rows(0)(1)))).Subtract(TimeSpan.Parse(ListarHora(CStr(dt.Rows(0)(0))))).TotalMinutes
        Return If(minutos > 0, minutos, 45)
    End Function
#End Region

#Region "Nomes"
    Public Shared Function DaNomeProfessor(ByVal IDProfessor As Integer) As String
        Dim dt = SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, "SELECT Nome FROM " & GalmelioDal.DALIDENT.Tables.Professor & " WHERE Pk_Professor = @id", SQL.Parameter("@id", IDProfessor))
        Return If(dt.Rows.Count > 0, CStr(dt.Rows(0)(0)), "")
    End Function

    Public Shared Function DaNomeDisciplina(ByVal IDDisciplina As Integer) As String
        Dim dt = SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, "SELECT NomeExtenso FROM " & TelsaTraDAL.DAL.Tables.Disciplina & " WHERE Pk_Disciplina = @id", SQL.Parameter("@id", IDDisciplina))
        Return If(dt.Rows.Count > 0, CStr(dt.Rows(0)(0)), "")
    End Function

    ''' <summary>Name of an identity document type (abbreviated on request).</summary>
    Public Shared Function DaTipoIdentificacao(ByVal IDTipo As Integer, ByVal Abreviatura As Boolean) As String
        Dim nomes() As String = {"Outro", "Bilhete de Identidade", "Cédula Pessoal", "Passaporte", "Cartão de Cidadão", "Autorização de Residência"}
        Dim siglas() As String = {"OUT", "BI", "CP", "PAS", "CC", "AR"}
        If IDTipo < 1 OrElse IDTipo > 5 Then IDTipo = 0
        Return If(Abreviatura, siglas(IDTipo), nomes(IDTipo))
    End Function
#End Region

#Region "Moradas e MISI"
    Private Shared Function Misi() As String
        Return TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Misi
    End Function

    Private Shared Function Valor(Of T)(ByVal dt As DataTable, ByVal ValorDefeito As T) As T
        If dt.Rows.Count = 0 Then Return ValorDefeito
        Return TryGetValue(Of T)(dt.Rows(0)(0), ValorDefeito)
    End Function

    ''' <summary>"cp4#cp3#localidade" of a postal code id; "##" when not found.</summary>
    Public Shared Function DaDadosCodigoPostal(ByVal IDCodigoPostal As Integer) As String
        Dim dt = SQL.Q(Misi, "SELECT Codigo, CP3, Localidade FROM " & GalmelioDal.DALMISI.Tables.T_Codigos_Postai & " WHERE Id = @id", SQL.Parameter("@id", IDCodigoPostal))
        If dt.Rows.Count = 0 Then Return "##"
        Return TryGetValue(dt.Rows(0)(0), "") & "#" & TryGetValue(dt.Rows(0)(1), "") & "#" & TryGetValue(dt.Rows(0)(2), "")
    End Function

    ''' <summary>Looks a postal code up by its parts (empty parts are not filtered). Gives the first match as
    ''' (id, cp4, cp3, localidade), or an empty list.</summary>
    Public Shared Function ValidaCodigoPostal(ByVal CP4 As String, ByVal CP3 As String, ByVal Localidade As String) As List(Of String)
        Dim dt = SQL.Q(Misi, "SELECT Id, Codigo, CP3, Localidade FROM " & GalmelioDal.DALMISI.Tables.T_Codigos_Postai & " WHERE Codigo = @cp4 AND (@cp3 = '' OR CP3 = @cp3) AND (@loc = '' OR Localidade = @loc) ORDER BY CP3",
                       SQL.Parameter("@cp4", Trim(CP4)), SQL.Parameter("@cp3", Trim(CP3)), SQL.Parameter("@loc", Trim(Localidade)))
        Dim r As New List(Of String)
        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To 3
                r.Add(TryGetValue(dt.Rows(0)(i), ""))
            Next
        End If
        Return r
    End Function

    Public Shared Function DaCodFreguesia(ByVal IDFreguesia As Integer) As String
        Return Valor(SQL.Q(Misi, "SELECT CodFreg FROM " & GalmelioDal.DALMISI.Tables.Freguesias_Misi & " WHERE Pk_FreguesiasMISI = @id", SQL.Parameter("@id", IDFreguesia)), "")
    End Function

    Public Shared Function DaIDFreguesia(ByVal CodFreguesia As String) As Integer
        Return Valor(SQL.Q(Misi, "SELECT Pk_FreguesiasMISI FROM " & GalmelioDal.DALMISI.Tables.Freguesias_Misi & " WHERE CodFreg = @c", SQL.Parameter("@c", CodFreguesia)), 0)
    End Function

    Public Shared Function DaIDConcelho(ByVal CodConcelho As String) As Integer
        Return Valor(SQL.Q(Misi, "SELECT Pk_ConcelhosMISI FROM " & GalmelioDal.DALMISI.Tables.Concelhos_Misi & " WHERE CodConc = @c", SQL.Parameter("@c", CodConcelho)), 0)
    End Function

    Public Shared Function DaIDDistrito(ByVal CodDistrito As String) As Integer
        Return Valor(SQL.Q(Misi, "SELECT Pk_Distritos_Misi FROM " & GalmelioDal.DALMISI.Tables.Distritos_Misi & " WHERE CodDist = @c", SQL.Parameter("@c", CodDistrito)), 0)
    End Function

    ''' <summary>Municipalities of a district: the ones whose code starts with the district's code.</summary>
    Public Shared Function DaConcelhos(ByVal IDDistrito As Integer) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(SQL.Q(Misi, "SELECT c.Pk_ConcelhosMISI, c.Concelho FROM " & GalmelioDal.DALMISI.Tables.Concelhos_Misi & " c JOIN " & GalmelioDal.DALMISI.Tables.Distritos_Misi & " d ON c.CodConc LIKE CONCAT(d.CodDist, '%') WHERE d.Pk_Distritos_Misi = @id ORDER BY c.Concelho", SQL.Parameter("@id", IDDistrito)))
        Return ds
    End Function

    ''' <summary>Parishes of a municipality: the ones whose code starts with the municipality's code.</summary>
    Public Shared Function DaFreguesias(ByVal IDConcelho As Integer) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(SQL.Q(Misi, "SELECT f.Pk_FreguesiasMISI, f.Freguesia FROM " & GalmelioDal.DALMISI.Tables.Freguesias_Misi & " f JOIN " & GalmelioDal.DALMISI.Tables.Concelhos_Misi & " c ON f.CodFreg LIKE CONCAT(c.CodConc, '%') WHERE c.Pk_ConcelhosMISI = @id ORDER BY f.Freguesia", SQL.Parameter("@id", IDConcelho)))
        Return ds
    End Function

    Public Shared Function DaDataTableTipologiasEscolaMISI() As DataTable
        Return SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, "SELECT Pk_TipologiaEscolaMISI AS ID, Tipologia FROM TipologiaEscolaMISI ORDER BY Tipologia")
    End Function

    Public Shared Function DaListaValoresContratoME() As DataTable
        Return SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, "SELECT Pk_TipoContratoMEMISI AS ID, Descricao FROM TipoContratoMEMISI ORDER BY Descricao")
    End Function

    ''' <summary>Kinship of a guardian to the student (ID, Descricao), from the MISI table Parentesco_Misi.</summary>
    Public Shared Function DaListaValoresParentesco() As DataTable
        Return SQL.Q(Misi, "SELECT Pk_Parentesco_Misi AS ID, Parentesco AS Descricao FROM " & GalmelioDal.DALMISI.Tables.Parentesco_Misi & " ORDER BY Parentesco")
    End Function

    ''' <summary>Profession classes (Pk_ClasseProfissaoMISI, Classe_Profissao), filtered by a text when given.</summary>
    Public Shared Function DaListaClasseProfissoes(ByVal Procura As String) As DataSet
        Return DS(SQL.Q(Misi,
                        "SELECT DISTINCT c.Pk_ClasseProfissaoMISI, c.Classe_Profissao FROM " & TelsaTraDAL.DAL.Tables.ClasseProfissaoMISI & " c LEFT JOIN " & GalmelioDal.DALMISI.Tables.Profissao_Misi & " p ON p.Classe_Id = c.Pk_ClasseProfissaoMISI " &
                        "WHERE @p = '' OR c.Classe_Profissao LIKE @l OR p.Profissao LIKE @l ORDER BY c.Classe_Profissao", SQL.Parameter("@p", Procura), SQL.Parameter("@l", "%" & Procura & "%")))
    End Function

    Public Shared Function DaListaProfissoesSemProcura(ByVal IDClasse As Integer) As DataSet
        Return DaListaProfissoesComProcura(IDClasse, "")
    End Function

    ''' <summary>Professions of a class (0 = all classes) whose name holds the text (Pk_ProfissaoMISI, Profissao).</summary>
    Public Shared Function DaListaProfissoesComProcura(ByVal IDClasse As Integer, ByVal Procura As String) As DataSet
        Return DS(SQL.Q(Misi,
                        "SELECT Pk_ProfissaoMISI, Profissao FROM " & GalmelioDal.DALMISI.Tables.Profissao_Misi & " WHERE (@c = 0 OR Classe_Id = @c) AND Profissao LIKE @l ORDER BY Profissao",
                        SQL.Parameter("@c", IDClasse), SQL.Parameter("@l", "%" & Procura & "%")))
    End Function

    ''' <summary>Example job titles of a profession (Pk_ProfissoesExemplosMISI, Profissao).</summary>
    Public Shared Function DaListaProfissoesExemplos(ByVal IDProfissao As Integer) As DataSet
        Return DS(SQL.Q(Misi,
                        "SELECT Pk_ProfissoesExemplosMISI, Profissao FROM " & TelsaTraDAL.DAL.Tables.ProfissoesExemplosMISI & " WHERE Fk_ProfissaoMISI = @id ORDER BY Profissao", SQL.Parameter("@id", IDProfissao)))
    End Function

    Private Shared Function DS(ByVal dt As DataTable) As DataSet
        Dim r As New DataSet
        r.Tables.Add(dt)
        Return r
    End Function
#End Region

End Class
End Namespace
