' Shared helpers for a Gizmox WebGUI school application: they validate masked date, time and
' number input, parse and format Portuguese-style dates, build URLs and physical paths, read and
' write appSettings, merge PDFs, convert images and streams to bytes, and read OS details through
' WMI. Most validators return a Boolean and, when asked, pass a Portuguese message to MyMsg.W and
' focus the offending box. Date text moves as "dd-mm-aaaa" strings between the masked boxes, the
' checks here and CDateMinha, which every date comparison and conversion in this class relies on.
' The class holds no state of its own; the path helpers need a live HTTP request or WebGUI control
' context.
Imports Gizmox.WebGUI.Forms
Imports System.Configuration
Imports System.IO
Imports System.Web
Imports RecorrenteService.Services
Imports System.Drawing
Imports System.Management
Imports GalmelioMais.Core.Extensions.Data

Public Class Utils
    Public Shared Function GetBaseURL() As String
        ' Outside an HTTP request there is no URL to trim, so an empty string is returned.
        If System.Web.HttpContext.Current Is Nothing Then
            Return ""
        Else
            ' The whole URL is lowercased, so the markers below match regardless of case and the
            ' returned base is lowercase too.
            Dim tempURL As String = System.Web.HttpContext.Current.Request.Url.OriginalString.ToLower()

            ' Only the first marker found is used, checked in this order, and the text before its
            ' first occurrence is kept; for example ".../app/inicial.wgx?x=1" becomes ".../app/".
            ' With no marker the full lowercased URL is returned.
            If tempURL.Contains("route") Then
                tempURL = Split(tempURL, "route")(0)
            ElseIf tempURL.Contains("inicial.wgx") Then
                tempURL = Split(tempURL, "inicial.wgx")(0)
            ElseIf tempURL.Contains("api") Then
                tempURL = Split(tempURL, "api")(0)

            End If
            Return tempURL
        End If
    End Function


    Friend Shared Function EnumItemCount(e As [Enum]) As Integer
        ' Counts declared names, so two names sharing one value both count; the value of e is
        ' ignored, only its type matters.
        Return [Enum].GetNames(e.GetType()).Length
    End Function

    ''' <summary>
    ''' Returns True for an empty box or an untouched mask, so callers must check separately when
    ''' the date is required.
    ''' </summary>
    Friend Shared Function ValidaDatasCaixas(ByVal NomeData As String, ByVal Caixa As MaskedTextBox, ByVal MostraMensagem As Boolean) As Boolean
        Dim Dia As String
        Dim Mes As String
        Dim Ano As String
        ValidaDatasCaixas = False
        If Caixa.Text <> "" And Caixa.Text <> "  -  -" And Caixa.Text <> "  -  -    " Then
            ' The mask is dd-mm-aaaa, ten characters; anything shorter after trimming is a partly
            ' filled mask.
            If Len(Trim(Caixa.Text)) < 10 Then
                If MostraMensagem Then
                    MyMsg.W("A data inserida para '" & NomeData & "' é inválida !" & vbNewLine & _
                                    "Formato da data : dd-mm-aaaa .")
                    If Caixa.Visible Then Caixa.Focus()
                End If
                Return False
            End If
            ' Fixed positions: characters 1-2 are the day, 4-5 the month and 7-10 the year; the
            ' day is not checked here and is left to DataConvertivel.
            Dia = Mid(Caixa.Text, 1, 2)
            Mes = Trim(Mid(Caixa.Text, 4, 2))
            Ano = Mid(Caixa.Text, 7, 4)
            If IsNumeric(Ano) Then
                ' Years below 1800 are rejected before any calendar check.
                If CDbl(Ano) < 1800 Then
                    If MostraMensagem Then
                        MyMsg.W("O Ano inserida para '" & NomeData & "' é inválido.")
                        If Caixa.Visible Then Caixa.Focus()
                    End If
                    Return False
                End If
            Else
                If MostraMensagem Then
                    MyMsg.W("O Ano inserida para '" & NomeData & "' é inválido.")
                    If Caixa.Visible Then Caixa.Focus()
                End If
                Return False
            End If
            If IsNumeric(Mes) Then
                ' The month must fill both mask slots and be at most 12; "00" passes this test but
                ' fails DataConvertivel, since neither CDate nor New Date accepts month 0.
                If Len(Mes) < 2 Or CInt(Mes) > 12 Then
                    If MostraMensagem Then
                        MyMsg.W("A data inserida para '" & NomeData & "' é inválida !" & vbNewLine & _
                                        "Formato da data : dd-mm-aaaa .")
                        If Caixa.Visible Then Caixa.Focus()
                    End If
                    Return False
                End If
            Else
                If MostraMensagem Then
                    MyMsg.W("A data inserida para '" & NomeData & "' é inválida !" & vbNewLine & _
                                    "Formato da data : dd-mm-aaaa .")
                    If Caixa.Visible Then Caixa.Focus()
                End If
                Return False
            End If
            ' Catches impossible days such as 31 in a 30-day month: CDate fails, and the fallback
            ' in CDateMinha throws on New Date, which DataConvertivel turns into False.
            If Not DataConvertivel(Dia & "-" & Mes & "-" & Ano) Then
                If MostraMensagem Then
                    MyMsg.W("A data inserida para '" & NomeData & "' é inválida !" & vbNewLine & _
                                    "Formato da data : dd-mm-aaaa .")
                    If Caixa.Visible Then Caixa.Focus()
                End If
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Converts any exception from CDateMinha into False, including the ArgumentOutOfRangeException
    ''' from an impossible day or month and the cast errors from non-numeric parts.
    ''' </summary>
    Friend Shared Function DataConvertivel(Texto As String) As Boolean
        Try
            CDateMinha(Texto)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as ValidaDatasCaixas for an hh:mm mask; an empty box or untouched "  :" mask
    ''' counts as valid.
    ''' </summary>
    Friend Shared Function ValidaHorasCaixas(ByVal NomeHora As String, ByVal Caixa As MaskedTextBox, ByVal MostraMensagem As Boolean) As Boolean
        Dim Hora As String
        Dim Minutos As String
        ValidaHorasCaixas = False
        If Caixa.Text <> "" And Caixa.Text <> "  :" Then
            If Len(Trim(Caixa.Text)) < 5 Then
                If MostraMensagem Then
                    MyMsg.W("A Hora inserida para '" & NomeHora & "' é inválida !" & vbNewLine & _
                                    "Formato da hora : hh:mm .")
                    If Caixa.Visible Then Caixa.Focus()
                End If
                Return False
            End If
            Hora = Mid(Caixa.Text, 1, 2)
            Minutos = Trim(Mid(Caixa.Text, 4, 2))
            If IsNumeric(Hora) Then
                ' The hour accepts up to 24, so "24:00" and also "24:59" pass; it must use both
                ' mask slots, so "9:30" typed without padding fails.
                If Len(Hora) < 2 Or CInt(Hora) > 24 Then
                    If MostraMensagem Then
                        MyMsg.W("A Hora inserida para '" & NomeHora & "' é inválida !" & vbNewLine & _
                                        "Formato da hora : hh:mm .")
                        If Caixa.Visible Then Caixa.Focus()
                    End If
                    Return False
                End If
            Else
                If MostraMensagem Then
                    MyMsg.W("A Hora inserida para '" & NomeHora & "' é inválida !" & vbNewLine & _
                                    "Formato da hora : hh:mm .")
                    If Caixa.Visible Then Caixa.Focus()
                End If
                Return False
            End If
            If IsNumeric(Minutos) Then
                ' Minutes must be two characters and at most 59.
                If Len(Minutos) < 2 Or CInt(Minutos) > 59 Then
                    If MostraMensagem Then
                        MyMsg.W("A Hora inserida para '" & NomeHora & "' é inválida !" & vbNewLine & _
                                        "Formato da hora : hh:mm .")
                        If Caixa.Visible Then Caixa.Focus()
                    End If
                    Return False
                End If
            Else
                If MostraMensagem Then
                    MyMsg.W("A Hora inserida para '" & NomeHora & "' é inválida !" & vbNewLine & _
                                    "Formato da hora : hh:mm .")
                    If Caixa.Visible Then Caixa.Focus()
                End If
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' An empty value becomes the untouched date mask so the masked box shows its blank pattern; a
    ''' Nothing argument throws on ToString.
    ''' </summary>
    Friend Shared Function VerificaCamposDatasTexto(Valor As Object) As String
        If Valor.ToString = "" Then
            Return "  -  -"
        Else
            Return Valor
        End If
    End Function

    Friend Shared Function VerificaCamposTextoNormal(Valor As String, Optional ColocarZero As Boolean = False) As String
        If Valor.ToString = "" Then

            ' With ColocarZero an empty value becomes "0", for fields that must hold a number.
            Return If(ColocarZero, "0", "")
        Else
            Return Valor
        End If
    End Function

    Friend Shared Function VerificaCamposDecimaisDataGrid(Valor As String) As Boolean
        Dim DecValue As Double
        ' Parses with the current culture, so whether "1,5" or "1.5" is accepted depends on the
        ' server's regional settings.
        If Not Double.TryParse(Valor, DecValue) Then
            Return False
        End If
        Return True
    End Function

    Friend Shared Function VerificaCamposInteirosDataGrid(Valor As String) As Boolean
        Dim IntValue As Integer
        If Not Integer.TryParse(Valor, IntValue) Then
            Return False
        End If
        Return True
    End Function

    Friend Shared Function VerificaCamposDateTimeDataGrid(Valor As String) As Boolean
        VerificaCamposDateTimeDataGrid = False
        ' A blank date or untouched mask counts as valid; anything else shorter than ten
        ' characters falls through with the preset False.
        If Valor = "  -  -" Or Trim(Valor) = "" Then Return True
        If Len(Valor) < 10 Then Exit Function
        Try
            ' Date.Parse uses the current culture; only FormatException is caught, so other
            ' exceptions reach the caller.
            Date.Parse(Valor).ToShortDateString()
            Return True
        Catch ex As FormatException
            Return False
        End Try
    End Function

    Friend Shared Function VerificaCamposHorasDataGrid(Valor As String) As Boolean
        VerificaCamposHorasDataGrid = False
        ' Accepts empty input and both untouched time masks, "  :" and "  :  ".
        If Valor = "  :" Or Trim(Valor) = "" Or Valor = "  :  " Then Return True
        If Len(Valor) < 5 Then Exit Function
        Try
            ' The text is parsed as a full date-time, so any time string Date.Parse understands in
            ' the current culture passes.
            Date.Parse(Valor).ToShortTimeString()
            Return True
        Catch ex As FormatException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' For dates, 01-01-1900 stands for an empty value and is replaced by ValorPorDefeito; the
    ''' comparison goes through CDateMinha, so Valor must be text it can parse.
    ''' </summary>
    Friend Shared Function VerificaCampoNuloVemDaBaseDados(Data As Boolean, Valor As String, ValorPorDefeito As String) As String
        If Data Then
            If CDateMinha(Valor) = CDateMinha("01-01-1900") Then Return ValorPorDefeito
            Return Valor
        End If
        ' Non-date values go to the Object overload; a String argument can never be DBNull, so it
        ' comes back unchanged.
        Return VerificaCampoNuloVemDaBaseDados(Valor, ValorPorDefeito)
    End Function

    Friend Shared Function VerificaCampoNuloVemDaBaseDados(Valor As Object, ValorPorDefeito As String) As String
        ' Only DBNull is replaced; Nothing or an empty string is returned as is.
        If Valor Is DBNull.Value Then
            Return ValorPorDefeito
        Else
            Return Valor
        End If
    End Function

    ''' <summary>
    ''' Tries the culture-aware CDate first; on failure parses "-" or "/" separated text by hand.
    ''' With neither separator the function ends without a Return and yields the default Date value.
    ''' </summary>
    Friend Shared Function CDateMinha(Data As String) As Date
        Try
            Dim Teste = CDate("31-08-2009")
            Return CDate(Data)
        Catch ex As Exception
            Dim SDatas() As String = Nothing
            Dim Ano, Mes, Dia As Integer
            Dim Escolher As Boolean = True
            '--- se a data ja contiver -
            If Escolher = CBool(InStr(Data, "-", CompareMethod.Text)) Then
                SDatas = Split(Data, "-")
                ' A first part above 100 can only be a year, so the order is taken as
                ' year-month-day; otherwise day-month-year.
                If CInt(SDatas(0)) > 100 Then
                    Dia = CInt(SDatas(2))
                    Mes = CInt(SDatas(1))
                    If Len(SDatas(0)) > 4 Then
                        Ano = CInt(Mid(SDatas(0), 1, 4))
                    Else
                        Ano = CInt(SDatas(0))
                    End If
                Else
                    Dia = CInt(SDatas(0))
                    Mes = CInt(SDatas(1))
                    ' Keeps only the first four characters of the year part, so "dd-mm-aaaa hh:mm"
                    ' splits into a year part "aaaa hh:mm" and yields "aaaa"; the time is dropped.
                    If Len(SDatas(2)) > 4 Then
                        Ano = CInt(Mid(SDatas(2), 1, 4))
                    Else
                        Ano = CInt(SDatas(2))
                    End If
                End If
                Return New Date(Ano, Mes, Dia)
            End If
            '--- se a data ja contiver /
            If Escolher = CBool(InStr(Data, "/", CompareMethod.Text)) Then
                SDatas = Split(Data, "/")
                If Len(SDatas(2)) > 4 Then
                    Ano = CInt(Mid(SDatas(2), 1, 4))
                Else
                    Ano = CInt(SDatas(2))
                End If
                ' Slash-separated text is read month first: parts are month/day/year, and the year
                ' part is trimmed to four characters like the dash case.
                Return New Date(Ano, CInt(SDatas(0)), CInt(SDatas(1)))
            End If
        End Try
    End Function

    Friend Shared Function CDateddMMyyyy(Data As Date) As String
        ' Day and month are zero-padded to two digits, the year is written as is: day 5 of month 3
        ' gives "05-03-" followed by the year.
        Return IIf(Data.Day < 10, "0", "") & Data.Day & "-" & IIf(Data.Month < 10, "0", "") & Data.Month & "-" & Data.Year
    End Function

    Friend Shared Function ENumero(ByVal Tecla As Integer) As Boolean
        ' The result starts True, so Enter and Esc exit early as accepted and the empty cases
        ' below also keep True.
        ENumero = True
        Select Case Tecla
            Case 13, 27 ' se for o ENTER ou SAIR
                Exit Function
            ' These empty cases fall out of the Select with the preset True.
            Case 8 To 10 ' se for o BACKSPACE OU CAPS ou SHIFT
            Case 44, 46 'virgula e ponto
            Case 48 To 57 ' se for um numero
            Case Else ' caso contrario
                Return False
        End Select
    End Function

    Friend Shared Function VerificaCampoKeyPressDecimais(ByVal caracter As Integer, ByVal Txt As TextBox) As Integer
        ' A return of 0 tells the caller to drop the key; any other value is the character to
        ' insert.
        If Not ENumero(caracter) Then Return 0
        'Obriga a substituir o ponto por virgula
        If caracter = 46 Then
            caracter = 44
        End If
        'Só passar 1 virgula
        If caracter = 44 AndAlso (InStr(1, Txt.Text, ",") > 0) Then
            Return 0
        End If
        Return caracter
    End Function

    Friend Shared Function VerificaCampoKeyPressInteiros(ByVal caracter As Integer) As Integer
        ' Same filter as ENumero but also drops comma and period, leaving digits and the control
        ' keys it lets through.
        If Not ENumero(caracter) Or Chr(caracter) = "," Or Chr(caracter) = "." Then Return 0
        Return caracter
    End Function

    ''' <summary>
    ''' Takes an Integer, so values below 100000000 have fewer than nine digits and are rejected at
    ''' once.
    ''' </summary>
    Friend Shared Function ValidaNIF(NIF As Integer) As Boolean
        If Len(CStr(NIF)) <> 9 Then Return False
        Dim Soma, i, Digito As Integer
        Soma = 0 : Digito = 0
        Dim Ultimo = CInt(Microsoft.VisualBasic.Right(NIF, 1))
        Dim CadeiaNIF As String = NIF
        ' Weights 2 to 9 are applied to the first eight digits from the left. For 123456789:
        ' 1*2+2*3+3*4+4*5+5*6+6*7+7*8+8*9 = 240, and 240 Mod 11 is 9, matching the last digit, so
        ' it returns True.
        For i = 2 To 9 Step 1
            Soma += i * CInt(Mid(CadeiaNIF, i - 1, 1))
        Next
        Digito = Soma Mod 11
        ' A remainder of 10 cannot match a single digit, so in that case only a last digit of 0 is
        ' accepted.
        If Digito = 10 Then
            If Ultimo = 0 Then
                Return True
            Else
                Return False
            End If
        End If
        If Ultimo = Digito Then
            Return True
        Else
            Return False
        End If
    End Function


#Region "Configuration App.Config"
    Public Shared Sub UpdateConfig(ByVal strKey As String, ByVal strValue As String)
        ' Opens the web application's config file. Save with Modified writes only the changed
        ' settings. RefreshSection makes the next AppSettings read see the new value rather than
        ' the cached one.
        Dim config As Configuration = System.Web.Configuration.WebConfigurationManager.OpenWebConfiguration("~")
        ' Adds the key when absent, otherwise overwrites its value, so the call works for both new
        ' and existing settings.
        If config.AppSettings.Settings(strKey) Is Nothing Then
            config.AppSettings.Settings.Add(strKey, strValue)
        Else
            config.AppSettings.Settings(strKey).Value = strValue
        End If
        config.Save(ConfigurationSaveMode.Modified)
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

#End Region


    ''' <summary>
    ''' Builds a long Portuguese date such as "sexta-feira, 5 de Março de" followed by the year; the
    ''' weekday is lowercase, the month capitalised and the day unpadded.
    ''' </summary>
    Public Shared Function ConstroiDataExtenso(ByVal Data As Date, ByVal ColocaDiaSemana As Boolean) As String
        Dim DataExtenso As String
        Dim diaSemana As String = ""
        Dim dia As Integer = 0
        Dim mes As String = ""
        Dim ano As Integer = 0

        Select Case Data.DayOfWeek
            Case DayOfWeek.Sunday
                diaSemana = "domingo"
            Case DayOfWeek.Monday
                diaSemana = "segunda-feira"
            Case DayOfWeek.Tuesday
                diaSemana = "terça-feira"
            Case DayOfWeek.Wednesday
                diaSemana = "quarta-feira"
            Case DayOfWeek.Thursday
                diaSemana = "quinta-feira"
            Case DayOfWeek.Friday
                diaSemana = "sexta-feira"
            Case DayOfWeek.Saturday
                diaSemana = "sábado"
        End Select

        dia = Data.Day
        Select Case Data.Month
            Case 1
                mes = "Janeiro"
            Case 2
                mes = "Fevereiro"
            Case 3
                mes = "Março"
            Case 4
                mes = "Abril"
            Case 5
                mes = "Maio"
            Case 6
                mes = "Junho"
            Case 7
                mes = "Julho"
            Case 8
                mes = "Agosto"
            Case 9
                mes = "Setembro"
            Case 10
                mes = "Outubro"
            Case 11
                mes = "Novembro"
            Case 12
                mes = "Dezembro"
        End Select

        ano = Data.Year
        If ColocaDiaSemana Then
            ' The weekday prefix and comma are only added when ColocaDiaSemana is True.
            DataExtenso = diaSemana + ", " & dia & " de " & mes & " de " & ano
        Else
            DataExtenso = dia & " de " & mes & " de " & ano
        End If
        Return DataExtenso
    End Function

    Public Shared Function FazTexto(Txt As String) As String
        ' Closes the surrounding single-quoted literal and concatenates chr() calls for quotes and
        ' line breaks, so O'Neil becomes O' + chr(39) + 'Neil. Apostrophes are replaced first;
        ' done later, the apostrophes inside the inserted chr(34) and chr(10) fragments would be
        ' replaced again.
        Return Replace(Replace(Replace(Txt, "'", "' + chr(39) + '"), """", "' + chr(34) + '"), vbNewLine, "' + chr(10) + chr(13) + '")
    End Function

    Public Shared Function DaNomeMes(ByVal Mes As Integer, ByVal Abreviatura As Boolean) As String
        ' Any month outside 1 to 12 returns an empty string.
        DaNomeMes = ""
        Select Case Mes
            Case 1
                If Abreviatura Then DaNomeMes = "Jan." Else DaNomeMes = "Janeiro"
            Case 2
                If Abreviatura Then DaNomeMes = "Fev." Else DaNomeMes = "Fevereiro"
            Case 3
                If Abreviatura Then DaNomeMes = "Mar." Else DaNomeMes = "Março"
            Case 4
                If Abreviatura Then DaNomeMes = "Abr." Else DaNomeMes = "Abril"
            Case 5
                If Abreviatura Then DaNomeMes = "Mai." Else DaNomeMes = "Maio"
            Case 6
                If Abreviatura Then DaNomeMes = "Jun." Else DaNomeMes = "Junho"
            Case 7
                If Abreviatura Then DaNomeMes = "Jul." Else DaNomeMes = "Julho"
            Case 8
                If Abreviatura Then DaNomeMes = "Ago." Else DaNomeMes = "Agosto"
            Case 9
                If Abreviatura Then DaNomeMes = "Set." Else DaNomeMes = "Setembro"
            Case 10
                If Abreviatura Then DaNomeMes = "Out." Else DaNomeMes = "Outubro"
            Case 11
                If Abreviatura Then DaNomeMes = "Nov." Else DaNomeMes = "Novembro"
            Case 12
                If Abreviatura Then DaNomeMes = "Dez." Else DaNomeMes = "Dezembro"
            Case Else
                DaNomeMes = ""
        End Select
    End Function
    
    Public Shared Function DaDiaSemana(ByVal Data As Date, ByVal Abreviatura As Boolean) As String
        ' Full names are lowercase and match ConstroiDataExtenso; abbreviations are capitalised
        ' without a dot.
        DaDiaSemana = ""
        Select Case Data.DayOfWeek
            Case DayOfWeek.Sunday
                If Abreviatura Then DaDiaSemana = "Dom" Else DaDiaSemana = "domingo"
            Case DayOfWeek.Monday
                If Abreviatura Then DaDiaSemana = "Seg" Else DaDiaSemana = "segunda-feira"
            Case DayOfWeek.Tuesday
                If Abreviatura Then DaDiaSemana = "Ter" Else DaDiaSemana = "terça-feira"
            Case DayOfWeek.Wednesday
                If Abreviatura Then DaDiaSemana = "Qua" Else DaDiaSemana = "quarta-feira"
            Case DayOfWeek.Thursday
                If Abreviatura Then DaDiaSemana = "Qui" Else DaDiaSemana = "quinta-feira"
            Case DayOfWeek.Friday
                If Abreviatura Then DaDiaSemana = "Sex" Else DaDiaSemana = "sexta-feira"
            Case DayOfWeek.Saturday
                If Abreviatura Then DaDiaSemana = "Sáb" Else DaDiaSemana = "sábado"
        End Select
    End Function

    Public Shared Function PositiveDecimal() As TextBoxValidation
        Dim errorMessage As String = "Este campo espera um número decimal maior ou igual a zero."
        ' Digits with at most one comma-separated fractional part: "12" and "12,5" match, "12,"
        ' and ",5" do not.
        Return GenericValidator("[0-9]+(,[0-9]+){0,1}", errorMessage, ",0-9")
    End Function

    Public Shared Function PositiveInteger() As TextBoxValidation
        Dim errorMessage As String = "Este campo espera um número inteiro maior ou igual a zero."
        Return GenericValidator("[0-9]+", errorMessage, "0-9")
    End Function

    Public Shared Function NumeroBI() As TextBoxValidation
        Dim errorMessage As String = "Este campo espera um número com 7 ou 8 digitos."
        ' Accepts exactly seven or eight digits.
        Return GenericValidator("[0-9]{7,8}", errorMessage, ",0-9")
    End Function


    Private Shared Function GenericValidator(regex As String, errorMessage As String, allowedChars As String) As TextBoxValidation
        ' The regex is wrapped in ^ and $ inside a JavaScript expression, so the whole value must
        ' match, not just part of it.
        Dim condition As String = String.Format("String(value).match(/^{0}$/)", regex) ' returns null if it does not match the regex

        Return New TextBoxValidation(condition, errorMessage, allowedChars)
    End Function

    Private Shared Function GenericValidator(regex As String, errorMessage As String) As TextBoxValidation
        ' Overload with no allowed-character list, passed on as an empty string.
        Return GenericValidator(regex, errorMessage, "")
    End Function

    'WebGUI VERSION
    Public Shared Function GetVWGBaseURL(ByRef myForm As Gizmox.WebGUI.Forms.Control) As String
        ' Port is always written explicitly, even the default one.
        Dim uri As New Uri(myForm.Context.HttpContext.Request.Url.ToString())
        ' Appends the directory of the request path, then collapses doubled slashes left by the
        ' two appended separators.
        Return uri.Scheme & "://" & uri.Host & ":" & uri.Port & Replace((IO.Path.GetDirectoryName(uri.AbsolutePath) + "/") & "/", "//", "/")
    End Function

    Public Shared Function GetPhysicalWebPath_SemControloGizmox() As String
        ' Derives the site root from the bin folder without a WebGUI control: strips "\bin\" or a
        ' trailing "\bin", appends a backslash and collapses doubled backslashes.
        Return Replace(Replace(Replace(HttpRuntime.BinDirectory, "\bin\", "\"), "\bin", "\") & "\", "\\", "\")
    End Function

    Public Shared Function GetPhysicalWebPath(ByRef myForm As Gizmox.WebGUI.Forms.Control) As String
        ' MapPath may already end with a backslash; appending one and collapsing "\\" guarantees
        ' exactly one trailing separator.
        Return Replace(myForm.Context.Server.MapPath(myForm.Context.HttpContext.Request.ApplicationPath) & "\", "\\", "\")
    End Function

    Public Shared Function GetPhysicalWebPathPastaTemporaria(ByRef myForm As Gizmox.WebGUI.Forms.Control, ByVal IDUtilizador As Integer) As String
        Dim Caminho As String
        Caminho = myForm.Context.Server.MapPath(myForm.Context.HttpContext.Request.ApplicationPath)
        Caminho = Caminho & "\"
        Caminho = Replace(Caminho, "\\", "\")
        ' The Integer is used as a Boolean: any non-zero user id gives a per-user folder
        ' Temp\<id>\, zero gives the shared Temp\. Missing folders are created, so the returned
        ' path always exists.
        If IDUtilizador Then
            If Not Directory.Exists(Caminho & "Temp") Then
                Directory.CreateDirectory(Caminho & "Temp")
            End If
            If Not Directory.Exists(Caminho & "Temp\" & IDUtilizador) Then
                Directory.CreateDirectory(Caminho & "Temp\" & IDUtilizador)
            End If
            Caminho = Caminho & "Temp\" & IDUtilizador & "\"
        Else
            If Not Directory.Exists(Caminho & "Temp") Then
                Directory.CreateDirectory(Caminho & "Temp")
            End If
            Caminho = Caminho & "Temp\"
        End If
        Return Caminho
    End Function

    Public Shared Function GetPhysicalPath(ByRef myForm As Gizmox.WebGUI.Forms.Control, ByVal myFolder As String, ByVal myFilename As String, Optional ByVal myCustomRootPath As String = Nothing) As String

        ' Without a custom root, the folder and file are appended to the physical site root, so
        ' myFolder must carry its own separators; with one, the combined virtual path is mapped by
        ' the server.
        If myCustomRootPath Is Nothing Then
            Return GetPhysicalWebPath(myForm) & myFolder & myFilename
        Else
            Return myForm.Context.Server.MapPath(myCustomRootPath & myFolder & myFilename)
        End If

    End Function

    'ASPNET VERSION
    Public Shared Function GetASPNETBaseURL(ByRef myContext As HttpContext) As String
        'GET ApplicationPath(without scripts path)
        With myContext.Request
            Dim uri As New Uri(.Url.ToString)
            Dim appPath As String = .ApplicationPath
            ' ApplicationPath is "/" at the site root and has no trailing slash otherwise, so the
            ' result always ends in exactly one "/".
            If Not appPath.EndsWith("/") Then appPath += "/"
            Return uri.Scheme & "://" & uri.Host & ":" & uri.Port & appPath

        End With
    End Function

    ''' <summary>
    ''' Convenience overload that reaches the HttpContext through the WebGUI control.
    ''' </summary>
    Public Shared Function GetASPNETBaseURL(ByRef myForm As Gizmox.WebGUI.Forms.Control) As String
        Return GetASPNETBaseURL(myForm.Context.HttpContext)
    End Function

    Public Shared Sub DestroiControlosPainel(PA As Gizmox.WebGUI.Forms.Panel)
        For Each ctrl As Control In PA.Controls
            ctrl.Dispose()
        Next
        ' After disposing each child, Clear removes the references so the panel is empty for new
        ' controls.
        PA.Controls.Clear()
    End Sub

    Public Shared Function JuntarVariosPDFsNumSo(ByVal Ctrl As Gizmox.WebGUI.Forms.Control, ByVal ListaPDFs As List(Of IO.Stream)) As Byte()
        Dim Resultado As PdfSharp.Pdf.PdfDocument = New PdfSharp.Pdf.PdfDocument()
        For Each Hola In ListaPDFs
            ' Import mode is what allows pages of this document to be added to another one;
            ' documents are merged in list order, pages in their original order.
            Dim PDFi As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(Hola, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            For Each Pag As PdfSharp.Pdf.PdfPage In PDFi.Pages
                Resultado.AddPage(Pag)
            Next
        Next
        Dim Out As IO.MemoryStream = New IO.MemoryStream()
        ' False keeps the MemoryStream open so its bytes can be read back.
        Resultado.Save(Out, False)
        Return Out.ToArray
    End Function

    Friend Shared Sub PreencheComboAnoLectivo(ByVal cmb As ComboBox, Optional AcrescentaNovoAno As Boolean = False)
        Dim AnoLectivoServ As New AnoLectivoService
        Dim AnoMaisAlto As Integer
        Dim Ds As DataSet = New DataSet
        Ds = AnoLectivoServ.DaListaAnosLectivos(UserHelper.IDDaEscola)
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("Ano", GetType(Integer))
        dt.Columns.Add("AnoTexto", GetType(String))
        ' Each AcceptChanges leaves the rows in the Unchanged state.
        dt.AcceptChanges()
        For Each AnoRw As DataRow In Ds.Tables(0).Rows
            dt.Rows.Add(AnoRw(TelsaTraDAL.DAL.AnoLectivo.Columns.Ano), AnoRw(TelsaTraDAL.DAL.AnoLectivo.Columns.AnoLectivoX))
            dt.AcceptChanges()
            ' Holds the year of the last row read, so it is the highest year only if the service
            ' returns years in ascending order; an empty list leaves 0.
            AnoMaisAlto = AnoRw.Try(TelsaTraDAL.DAL.AnoLectivo.Columns.Ano, 0)
        Next
        If AcrescentaNovoAno Then
            ' Adds the next school year after that one, labelled with its number, a slash and the
            ' last two digits of the year after: 2023 adds 2024 with text "2024/25".
            dt.Rows.Add(AnoMaisAlto + 1, AnoMaisAlto + 1 & "/" & Mid(AnoMaisAlto + 2, 3, 2))
            dt.AcceptChanges()
        End If
        ' The table goes to Gui.FillCombo with the AnoTexto and Ano column names.
        Gui.FillCombo(cmb, dt, "AnoTexto", "Ano")
    End Sub

    Public Shared Function ConstroiVersaoDoPrograma(ByVal Major As Integer, ByVal Minor As Integer, ByVal ComPonto As Boolean) As String
        Dim txtMajor As String
        Dim txtMinor As String
        Dim VersaoTexto As String
        Dim VersaoComPonto As String
        txtMajor = Major
        txtMinor = ""
        ' Minor is zero-padded to three digits; a minor of four or more digits matches no case and
        ' leaves txtMinor empty.
        Select Case Len(CStr(Minor))
            Case 1
                txtMinor = "00" & Minor
            Case 2
                txtMinor = "0" & Minor
            Case 3
                txtMinor = Minor
        End Select
        If ComPonto Then
            ' With major 2 and minor 5, the dotted form is "2.005" and the plain form "2005".
            VersaoComPonto = txtMajor & "." & txtMinor
            Return VersaoComPonto
        Else
            VersaoTexto = txtMajor & txtMinor
            Return VersaoTexto
        End If
    End Function

    Public Shared Function ConvertImageToByteArray(ByVal imageToConvert As Drawing.Image, ByVal formatOfImage As Drawing.Imaging.ImageFormat) As Byte()
        Dim byteArray As Byte() = Nothing
        Try
            Using stream As New MemoryStream()
                imageToConvert.Save(stream, formatOfImage)
                byteArray = stream.ToArray()
            End Using
        Catch ex As Exception
            ' The exception is rethrown unchanged, so callers see the original failure; Using
            ' still disposes the stream.
            Throw
        End Try
        Return byteArray
    End Function

    Public Shared Function ConvertByteArrayToImage(ByVal byteArrayIn As Byte()) As Image
        If byteArrayIn Is Nothing Then
            Return Nothing
        Else
            ' The MemoryStream is left open because Image.FromStream needs its stream for the life
            ' of the image.
            Return Drawing.Image.FromStream(New MemoryStream(byteArrayIn))
        End If

    End Function

    Public Shared Function StreamToByteArray(ByRef stream As IO.Stream) As Byte()
        ' Streams longer than Int32.MaxValue bytes make Convert.ToInt32 throw OverflowException.
        Dim length As Integer = Convert.ToInt32(stream.Length)
        Dim bytes As Byte() = New Byte(length - 1) {}
        ' Reads from the current position in a single Read call, and the caller's stream is closed
        ' afterwards.
        stream.Read(bytes, 0, length)
        stream.Close()
        Return bytes
    End Function

    Public Shared Function DaMinorVersion(ByVal MinorV As String) As String
        ' String version of the padding in ConstroiVersaoDoPrograma: lengths of three or more, and
        ' an empty string, come back unchanged.
        Select Case Len(MinorV)
            Case 1
                Return "00" & MinorV
            Case 2
                Return "0" & MinorV
            Case Else
                Return MinorV
        End Select
    End Function

    Public Shared Function VerificaDataEntreLimites(Data As Date, LimiteInferior As Date, LimiteSuperior As Date, MostraMensagem As Boolean) As Boolean
        ' Both limits are inclusive: a date equal to either bound is valid.
        If Data < LimiteInferior Or Data > LimiteSuperior Then
            If MostraMensagem Then
                MyMsg.W("Data inválida.")
            End If
            Return False
        End If
        Return True
    End Function

    Public Shared Function VerificaHouveErrosActualizacao() As String
        ' Esta é para verificar se houve erros ao importar os dados para a versão actual

        Dim VersaoActual As String = Utils.ConstroiVersaoDoPrograma(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, True)
        ' Version 3.12 becomes "3.012" and then the file name "Erros_Actualizacao_3_012.pdf".
        Dim ficheirobase As String = "Erros_Actualizacao_" & Replace(VersaoActual, ".", "_") & ".pdf"

        Dim FicheiroPhy As String

        ' A throwaway control gives GetPhysicalWebPath access to the current request context.
        Dim temp As Control = New UserControl

        FicheiroPhy = Utils.GetPhysicalWebPath(temp) & ficheirobase
        ' Returns the full path when the error report for the running version exists, otherwise an
        ' empty string.
        If IO.File.Exists(FicheiroPhy) Then
            Return FicheiroPhy

        End If

        Return ""

    End Function

    Friend Shared Function BuilStackTraceString(exc As Exception) As String
        ' The exception must have been thrown, since StackTrace is Nothing on one that was only
        ' created and ToString would then fail.
        Return exc.Message.ToString & vbCrLf & vbCrLf & exc.StackTrace.ToString
    End Function

    Public Shared Function GetValoresReduzTurma() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Key", GetType(Integer))
        dt.Columns.Add("Value", GetType(String))
        ' Fixed Key/Value choices for a three-state combo: 0, 1 and 2.
        dt.Rows.Add(0, "Não")
        dt.Rows.Add(1, "Sim")
        dt.Rows.Add(2, "Não Aplicavel")
        Return dt
    End Function



    Public Shared Function GetOSInfo() As String
        Dim result As String = ""
        Try
            ' Any WMI failure is swallowed and leaves the result empty.
            Dim objOS As New ManagementObjectSearcher("SELECT Caption FROM Win32_OperatingSystem")
            For Each row In objOS.Get
                ' If several rows come back, the last non-null caption wins.
                If row("Caption") IsNot Nothing Then
                    result = row("Caption")
                End If
            Next
        Catch
        End Try
        Return result.Trim
    End Function

    Public Shared Function GetMemoryInfo() As MemoryInfo
        Dim minfo As New MemoryInfo

        Try
            Dim q As New SelectQuery("Win32_ComputerSystem")
            Dim scope As New ManagementScope("\\" & Environment.MachineName & "\root\CIMV2")
            Dim search As New ManagementObjectSearcher(scope, q)
            ' The query is replaced before Get runs, so only Win32_OperatingSystem is read, on the
            ' local machine.
            q = New SelectQuery("Win32_OperatingSystem")
            search.Query = q
            For Each myManagementObject As ManagementObject In search.Get
                ' All four values come from the operating-system object; on any WMI error they
                ' stay 0.
                minfo.TotalPhysicalMemory = myManagementObject.Properties("TotalVisibleMemorySize").Value
                minfo.FreePhysicalMemory = myManagementObject.Properties("FreePhysicalMemory").Value
                minfo.FreeVirtualMemory = myManagementObject.Properties("FreeVirtualMemory").Value
                minfo.TotalVirtualMemorySize = myManagementObject.Properties("TotalVirtualMemorySize").Value
            Next
        Catch
        End Try
        Return minfo
    End Function

    ''' <summary>
    ''' Plain holder for the four WMI memory figures, in the units WMI reports.
    ''' </summary>
    Public Class MemoryInfo

        Public Property TotalPhysicalMemory As Long
        Public Property FreePhysicalMemory As Long
        Public Property FreeVirtualMemory As Long
        Public Property TotalVirtualMemorySize As Long
    End Class

    Public Shared Function BIValido(bi As String, digito As Integer, validarDigito As Boolean) As Boolean
        Dim NIFutilizador As GalmelioServices.GLOBAL_.UtilService = New GalmelioServices.GLOBAL_.UtilService

        Dim biTrimado = Trim(bi)

        ' Uses the trimmed text for the length and numeric checks: eight or nine digits that parse
        ' as an Integer.
        If biTrimado.Length < 8 OrElse biTrimado.Length > 9 OrElse biTrimado = "" OrElse Not ENumero(biTrimado) Then
            Return False
        ElseIf validarDigito Then
            ' The digit check receives the original untrimmed text, not biTrimado.
            Return NIFutilizador.DaDigitoBI(bi) = digito
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' String overload used by BIValido: True when the text parses as an Integer in the current
    ''' culture.
    ''' </summary>
    Public Shared Function ENumero(ByVal texto As String, Optional ByVal mostraMensagem As Boolean = False) As Boolean
        Dim value As Integer

        Dim resultado As Boolean = Integer.TryParse(texto, value)

        If resultado Then
            Return True
        ElseIf Trim(texto) = "" Then
            Return False
        Else
            If mostraMensagem Then
                MyMsg.W("Neste campo só são permitidos números.")
            End If

            Return False
        End If

    End Function
End Class
