' Supplies shared helpers for a Gizmox WebGUI front end: database resource handles that serve a
' school's logo images, lookups that turn enum values into their DescriptionAttribute text,
' validation and list-binding helpers for grids, text boxes and combo boxes, and a typed wrapper
' over the ASP.NET session for report parameters. Each logo handle receives the school id as a
' string qualifier through its base constructor and parses it back when asked for a reader.
' EnumHelper's list builders all go through GetDescription, so its not-found rule applies to them.
' Every ReportingHelper property reads and writes through the same two session helpers.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports Gizmox.WebGUI.Forms
Imports System.ComponentModel
Imports RecorrenteService.DALDTOs
Imports System.Web
Imports Gizmox.WebGUI.Common.Resources
Imports RecorrenteService.Services
Imports System.Data.SqlClient

''' <summary>
''' Hands the base class a MySQL connection built from the Imagens connection string, but
''' GetDataReader ignores that connection and gets its reader from ImagensService, keyed by the
''' school id held in the qualifier.
''' </summary>
Public Class DBFileResourceHandleLogotipoFSE
    Inherits DatabaseResourceHandle

    ''' <summary>
    ''' Created in both constructors, so GetDataReader can rely on it whichever constructor ran.
    ''' </summary>
    Private ServicoImagens As ImagensService

    ''' <summary>
    ''' Passes nothing to the base constructor, so no school id is stored here; only the integer
    ''' constructor sets the qualifier that GetDataReader parses.
    ''' </summary>
    Public Sub New()
        ServicoImagens = New ImagensService()
    End Sub

    ''' <summary>
    ''' The id is stored as text because the base handle keeps its qualifier as a string; for
    ''' example 42 becomes "42", and GetDataReader turns it back into 42.
    ''' </summary>
    Public Sub New(ByVal IdEscola As Integer)
        MyBase.New(IdEscola.ToString())
        ServicoImagens = New ImagensService()
    End Sub

    ''' <summary>
    ''' Builds a new connection on each call from the Imagens provider string, the same string the
    ''' other two logo handles use.
    ''' </summary>
    Protected Overrides Function GetConnection() As IDbConnection
        Return New MySqlConnector.MySqlConnection(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Imagens)
    End Function

    ''' <summary>
    ''' The connection argument is not used. CInt turns the qualifier back into the school id and
    ''' throws InvalidCastException for empty or non-numeric text, before the service is reached.
    ''' </summary>
    Protected Overrides Function GetDataReader(ByVal connection As IDbConnection, ByVal qualifier As String) As IDataReader
        Return ServicoImagens.DaFotoLogotipoFundoSocialEuropeu(CInt(qualifier))
    End Function

    ''' <summary>
    ''' Switched off here, as in the other two logo handles.
    ''' </summary>
    Protected Overrides ReadOnly Property UseAuthentication() As Boolean
        Get
            Return False
        End Get
    End Property

End Class
''' <summary>
''' Same shape as DBFileResourceHandleLogotipoFSE; only the ImagensService call in GetDataReader
''' differs, so a change to the connection or authentication handling has to be repeated in all
''' three handles.
''' </summary>
Public Class DBFileResourceHandleLogotipoME
    Inherits DatabaseResourceHandle

    Private ServicoImagens As ImagensService

    Public Sub New()
        ServicoImagens = New ImagensService()
    End Sub

    Public Sub New(ByVal IdEscola As Integer)
        MyBase.New(IdEscola.ToString())
        ServicoImagens = New ImagensService()
    End Sub

    Protected Overrides Function GetConnection() As IDbConnection
        Return New MySqlConnector.MySqlConnection(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Imagens)
    End Function

    ''' <summary>
    ''' Parses the qualifier with CInt just as the FSE handle does, so a non-numeric qualifier
    ''' throws before the service is called.
    ''' </summary>
    Protected Overrides Function GetDataReader(ByVal connection As IDbConnection, ByVal qualifier As String) As IDataReader
        Return ServicoImagens.DaFotoLogotipoMinisterioEducacao(CInt(qualifier))
    End Function

    Protected Overrides ReadOnly Property UseAuthentication() As Boolean
        Get
            Return False
        End Get
    End Property

End Class
''' <summary>
''' Third copy of the logo handle pattern; it differs from the other two only in the service method
''' its reader comes from.
''' </summary>
Public Class DBFileResourceHandleLogotipoMinTrabalho
    Inherits DatabaseResourceHandle

    Private ServicoImagens As ImagensService

    Public Sub New()
        ServicoImagens = New ImagensService()
    End Sub

    Public Sub New(ByVal IdEscola As Integer)
        MyBase.New(IdEscola.ToString())
        ServicoImagens = New ImagensService()
    End Sub

    Protected Overrides Function GetConnection() As IDbConnection
        Return New MySqlConnector.MySqlConnection(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Imagens)
    End Function

    ''' <summary>
    ''' Same qualifier parsing and failure rule as the other logo handles.
    ''' </summary>
    Protected Overrides Function GetDataReader(ByVal connection As IDbConnection, ByVal qualifier As String) As IDataReader
        Return ServicoImagens.DaFotoLogotipoMinisterioTrabalho(CInt(qualifier))
    End Function

    Protected Overrides ReadOnly Property UseAuthentication() As Boolean
        Get
            Return False
        End Get
    End Property

End Class
''' <summary>
''' Maps enum members to the text of their DescriptionAttribute and falls back to the member name;
''' the list builders below depend on GetDescription, so they share its exception for values that
''' have no member.
''' </summary>
Public Class EnumHelper

    ''' <summary>
    ''' Placeholders inside NOT_FOUND. VALUE_TOKEN is replaced before VALUE_TYPE_TOKEN, which is
    ''' harmless because neither token's text contains the other.
    ''' </summary>
    Private Const VALUE_TOKEN As String = "VALUE_TOKEN"
    Private Const VALUE_TYPE_TOKEN As String = "VALUE_TYPE_TOKEN"
    Private Const NOT_FOUND As String = "O valor VALUE_TOKEN não existe na enumeração VALUE_TYPE_TOKEN."

    ''' <summary>
    ''' Devolve a Descrição dando uma Enumeração como parametro
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDescription(ByVal value As [Enum]) As String
        Dim fieldInfo As System.Reflection.FieldInfo
        Dim aDescAttributes() As DescriptionAttribute
        Dim Desc As String

        'get the field for the current enum value
        fieldInfo = value.GetType().GetField(value.ToString())

        ' GetField finds a field only when ToString yields a single member name. An undefined
        ' value, such as 5 in an enum with only 1 and 2, gives "5"; no field matches, and the
        ' message reads "O valor 5 não existe na enumeração" followed by the enum's type name.
        ' Combined flag values that format as "A, B" fail the same way.
        If fieldInfo Is Nothing Then
            Throw New ArgumentOutOfRangeException(NOT_FOUND.Replace(VALUE_TOKEN, value.ToString()).Replace(VALUE_TYPE_TOKEN, value.GetType().ToString()))
        End If

        'fetch the first custom attribute of the field
        aDescAttributes = fieldInfo.GetCustomAttributes(GetType(DescriptionAttribute), False)

        'if we have descriptions, take the first description
        If aDescAttributes.Length > 0 Then
            ' Only DescriptionAttribute was requested, with inherit set to False, so index 0 is
            ' the first such attribute declared on the member itself.
            Desc = aDescAttributes(0).Description
        Else 'else, go to default behavior
            ' A member without the attribute yields its own name; for example, an undecorated
            ' member Pendente returns "Pendente".
            Desc = value.ToString()
        End If

        Return Desc
    End Function


    ''' <summary>
    ''' Devolve a Descrição de uma enumeração específica
    ''' Exemplo: GetDescriptionById(GetType(CodigoDisciplinas), aluno.EscolaOrigem.HistoricoAnterior.Disciplinas_por_Estudar(0).ID_CodigoDisciplina)
    ''' </summary>
    ''' <param name="EnumType"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDescriptionById(ByVal EnumType As Type, ByVal value As Integer) As String
        ' Rejects numbers that have no named member before conversion, so GetDescription always
        ' receives a value whose ToString is a name. Enum.IsDefined also throws ArgumentException
        ' if EnumType is not an enum or its underlying type is not Integer, because the value is
        ' passed as an Integer.
        If [Enum].IsDefined(EnumType, value) = False Then
            Throw New ArgumentOutOfRangeException(NOT_FOUND.Replace(VALUE_TOKEN, value.ToString()).Replace(VALUE_TYPE_TOKEN, EnumType.ToString()))
        End If

        ' ToObject produces a value of the enum type, which GetDescription needs in order to reach
        ' the member through reflection.
        Return GetDescription([Enum].ToObject(EnumType, value))
    End Function

    ''' <summary>
    ''' Descriptions come in Enum.GetValues order, which sorts members by their unsigned numeric
    ''' value, not by declaration order; an enum with no members yields an empty array.
    ''' </summary>
    Public Shared Function AsArray(ByVal EnumType As Type) As String()

        ' An upper bound of -1 declares an empty array; the loop grows it by one slot per member,
        ' so its final length equals the member count.
        Dim List(-1) As String
        Dim i As Integer = 0

        For Each value As Integer In [Enum].GetValues(EnumType)
            Array.Resize(List, i + 1)
            Dim e As [Enum] = [Enum].ToObject(EnumType, value)
            List(i) = GetDescription(e)
            i += 1
        Next

        Return List
    End Function

    ''' <summary>
    ''' Keys are the numeric values and values are the descriptions. GetValues returns one entry per
    ''' member name, so if two members share a number, Add throws ArgumentException on the second
    ''' one.
    ''' </summary>
    Public Shared Function AsDictionary(ByVal EnumType As Type) As Dictionary(Of Integer, String)
        Dim retval As New Dictionary(Of Integer, String)

        For Each value As Integer In [Enum].GetValues(EnumType)
            Dim e As [Enum] = [Enum].ToObject(EnumType, value)
            retval.Add(value, GetDescription(e))
        Next

        Return retval

    End Function

End Class
''' <summary>
''' Each CheckWith overload clears the control's error before testing and sets errorStr only on
''' failure, so callers can rerun it on every edit and the message disappears once the input passes.
''' </summary>
Public Class Gui
    ''' <summary>
    ''' Validator callback for the CheckWith overloads; they pass it the control's text as a String,
    ''' never the typed cell or selected value.
    ''' </summary>
    Friend Delegate Function Validates(ByVal value As Object) As Boolean


    ''' <summary>
    ''' Quando as colunas de uma DataGridView são alteradas comparadas com a enumeração, 
    ''' esta checagem serve para identificar que tal é ocorreu, causando um exceção de modo a forçar 
    ''' a actualização da enumeração, ou então falhará sem se saber porquê.
    ''' </summary>
    ''' <param name="grid"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Friend Shared Sub VerifyGridColAgainstEnum(ByVal grid As DataGridView, ByVal e As [Enum])
        Dim bDiff As Boolean = False
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("A enumeração das colunas não está sincronizada com a DataGridView.")
        sb.AppendLine("Confirme que a ordem e os nomes na enumeração são os mesmos das colunas da DataGridView.")

        ' The column at Index i must be named like the enum member whose value is i, so the enum
        ' must number its members 0, 1, 2 and so on in column order. For example, columns Nome and
        ' Idade match an enum with Nome = 0 and Idade = 1, whereas Idade = 0 and Nome = 1 adds two
        ' mismatch lines and throws. Only the type of e is used, and enum members beyond the
        ' column count are never checked.
        For Each col As DataGridViewColumn In grid.Columns
            ' When no member has this index, GetName returns Nothing, which VB's <> treats as an
            ' empty string, so only a column with an empty Name would pass.
            If col.Name <> [Enum].GetName(e.GetType, col.Index) Then
                bDiff = True
                sb.AppendLine("Valor encontrado: " & [Enum].GetName(e.GetType, col.Index) & ", valor esperado: " & col.Name)
            End If
        Next

        ' All mismatches are gathered before throwing, so one exception lists every column that
        ' needs correcting.
        If bDiff Then
            Throw New FormatException(sb.ToString())
        End If

    End Sub

    Friend Shared Sub AddApagarToolTipToButtonCell(ByVal gridCell As DataGridViewCell)
        AddToolTipToGridCell(gridCell, "Apagar Registo")
    End Sub


    Friend Shared Sub AddToolTipToGridCell(ByVal gridCell As DataGridViewCell, ByVal toolTip As String)
        gridCell.ToolTipText = toolTip
    End Sub

    ''' <summary>
    ''' Regex.Match succeeds if the pattern matches anywhere in the text, so only anchored patterns
    ''' (^...$) check the whole value; for example, \d+ accepts "ab12". The cell's formatted text is
    ''' tested, and a Nothing FormattedValue makes ToString throw NullReferenceException.
    ''' </summary>
    Friend Shared Function CheckWith(ByVal gridCell As DataGridViewCell, ByVal theRegEx As System.Text.RegularExpressions.Regex, ByVal errorStr As String) As Boolean
        gridCell.ErrorText = String.Empty
        Dim chk As Text.RegularExpressions.Match = theRegEx.Match(gridCell.FormattedValue.ToString)

        If Not chk.Success Then
            gridCell.ErrorText = errorStr
        End If
        Return chk.Success
    End Function


    ''' <summary>
    ''' Same matching rule as the cell overload, but the message goes to the ErrorProvider, which is
    ''' first reset with an empty string so an earlier failure does not linger.
    ''' </summary>
    Friend Shared Function CheckWith(ByVal theField As Gizmox.WebGUI.Forms.TextBox, ByVal theRegEx As System.Text.RegularExpressions.Regex, ByVal errorStr As String, ByVal provider As ErrorProvider) As Boolean
        provider.SetError(theField, String.Empty)
        Dim chk As Text.RegularExpressions.Match = theRegEx.Match(theField.Text)

        If Not chk.Success Then
            provider.SetError(theField, errorStr)
        End If
        Return chk.Success
    End Function
    ''' <summary>
    ''' The validator alone decides; it receives theField.Text unchanged, so empty text is judged by
    ''' the delegate rather than rejected here.
    ''' </summary>
    Friend Shared Function CheckWith(ByVal theField As Gizmox.WebGUI.Forms.TextBox, ByVal theValidator As Validates, ByVal errorStr As String, ByVal provider As ErrorProvider) As Boolean
        provider.SetError(theField, String.Empty)
        Dim chk As Boolean = theValidator.Invoke(theField.Text)

        If Not chk Then
            provider.SetError(theField, errorStr)
        End If
        Return chk
    End Function
    ''' <summary>
    ''' Validates the combo's Text, meaning what is displayed or typed, not SelectedValue; a
    ''' validator that needs the bound key has to look it up itself.
    ''' </summary>
    Friend Shared Function CheckWith(ByVal theField As Gizmox.WebGUI.Forms.ComboBox, ByVal theValidator As Validates, ByVal errorStr As String, ByVal provider As ErrorProvider) As Boolean
        provider.SetError(theField, String.Empty)
        Dim chk As Boolean = theValidator.Invoke(theField.Text)

        If Not chk Then
            provider.SetError(theField, errorStr)
        End If
        Return chk
    End Function
    ''' <summary>
    ''' FormattedValue is converted to text before the validator sees it, so numeric or date cells
    ''' arrive as their display strings, and a Nothing value throws on ToString.
    ''' </summary>
    Friend Shared Function CheckWith(ByVal theCell As Gizmox.WebGUI.Forms.DataGridViewCell, ByVal theValidator As Validates, ByVal errorStr As String) As Boolean
        theCell.ErrorText = String.Empty
        Dim chk As Boolean = theValidator.Invoke(theCell.FormattedValue.ToString)

        If Not chk Then
            theCell.ErrorText = errorStr
        End If
        Return chk
    End Function


    ''' <summary>
    ''' Binds only the first table of the DataSet, and with no tables sets DataSource to Nothing,
    ''' which empties the list. A Nothing or empty valueField leaves ValueMember as it was, so the
    ''' combo keeps whatever value member it already had.
    ''' </summary>
    Friend Shared Sub FillCombo(ByVal myCombo As ComboBox, ByVal myDataSet As DataSet, ByVal displayField As String, ByVal valueField As String)

        If myCombo Is Nothing Then
            Throw New ArgumentNullException("myCombo", "No ComboBox assigned.")
        End If

        If myDataSet Is Nothing Then
            Throw New ArgumentNullException("myDataSet", "No Data to fill the ComboBox.")
        End If

        If String.IsNullOrEmpty(displayField) Then
            Throw New ArgumentNullException("displayField", "No field to list in the ComboBox.")
        End If

        ' Display and value members are assigned before DataSource in every FillCombo overload, so
        ' the names are in place when the list is attached.
        myCombo.DisplayMember = displayField
        If Not String.IsNullOrEmpty(valueField) Then myCombo.ValueMember = valueField
        If myDataSet.Tables.Count > 0 Then
            myCombo.DataSource = myDataSet.Tables(0)
        Else
            myCombo.DataSource = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The view itself becomes the DataSource, so its current sort and row filter decide what the
    ''' combo lists and in what order.
    ''' </summary>
    Friend Shared Sub FillCombo(ByVal myCombo As ComboBox, ByVal myDataView As DataView, ByVal displayField As String, ByVal valueField As String)

        If myCombo Is Nothing Then
            Throw New ArgumentNullException("myCombo", "No ComboBox assigned.")
        End If

        If myDataView Is Nothing Then
            Throw New ArgumentNullException("myDataView", "No Data to fill the ComboBox.")
        End If

        If String.IsNullOrEmpty(displayField) Then
            Throw New ArgumentNullException("displayField", "No field to list in the ComboBox.")
        End If

        myCombo.DisplayMember = displayField
        If Not String.IsNullOrEmpty(valueField) Then myCombo.ValueMember = valueField
        myCombo.DataSource = myDataView

    End Sub
    ''' <summary>
    ''' Accepts any object as the source. Arguments statically typed as DataSet or DataView resolve
    ''' to the more specific overloads above, so this one binds what it receives as is, with no
    ''' table selection.
    ''' </summary>
    Friend Shared Sub FillCombo(ByVal myCombo As ComboBox, ByVal myCollection As Object, ByVal displayField As String, ByVal valueField As String)

        If myCombo Is Nothing Then
            Throw New ArgumentNullException("myCombo", "No ComboBox assigned.")
        End If

        If myCollection Is Nothing Then
            Throw New ArgumentNullException("myCollection", "No Data to fill the ComboBox.")
        End If

        If String.IsNullOrEmpty(displayField) Then
            Throw New ArgumentNullException("displayField", "No field to list in the ComboBox.")
        End If

        myCombo.DisplayMember = displayField
        If Not String.IsNullOrEmpty(valueField) Then myCombo.ValueMember = valueField
        myCombo.DataSource = myCollection

    End Sub

    ''' <summary>
    ''' Com isto preenche as combos dentro de uma dataView
    ''' </summary>
    ''' <param name="myCombo"></param>
    ''' <param name="myCollection"></param>
    ''' <param name="displayField"></param>
    ''' <param name="valueField"></param>
    ''' <remarks></remarks>
    Friend Shared Sub FillCombo(ByRef myCombo As DataGridViewComboBoxColumn, ByVal myCollection As Object, ByVal displayField As String, ByVal valueField As String)

        ' Binding on the column sets the list for the column as a whole, while the cell overload
        ' below binds a single cell; the argument checks are the same as in the other overloads.
        If myCombo Is Nothing Then
            Throw New ArgumentNullException("myCombo", "No ComboBox assigned.")
        End If

        If myCollection Is Nothing Then
            Throw New ArgumentNullException("myCollection", "No Data to fill the ComboBox.")
        End If

        If String.IsNullOrEmpty(displayField) Then
            Throw New ArgumentNullException("displayField", "No field to list in the ComboBox.")
        End If

        myCombo.DisplayMember = displayField
        If Not String.IsNullOrEmpty(valueField) Then myCombo.ValueMember = valueField
        myCombo.DataSource = myCollection

    End Sub

    ''' <summary>
    ''' Para preencher as combos dentro de uma dataView
    ''' </summary>
    ''' <param name="myCombo">DataGridViewComboBoxCell</param>
    ''' <param name="myCollection">Objecto</param>
    ''' <param name="displayField">String</param>
    ''' <param name="valueField">String</param>
    ''' <remarks></remarks>
    Friend Shared Sub FillCombo(ByVal myCombo As DataGridViewComboBoxCell, ByVal myCollection As Object, ByVal displayField As String, ByVal valueField As String)

        If myCombo Is Nothing Then
            Throw New ArgumentNullException("myCombo", "No ComboBox assigned.")
        End If

        If myCollection Is Nothing Then
            Throw New ArgumentNullException("myCollection", "No Data to fill the ComboBox.")
        End If

        If String.IsNullOrEmpty(displayField) Then
            Throw New ArgumentNullException("displayField", "No field to list in the ComboBox.")
        End If

        ' Only this cell receives the list, so different rows of one combo column can offer
        ' different choices.
        myCombo.DisplayMember = displayField
        If Not String.IsNullOrEmpty(valueField) Then myCombo.ValueMember = valueField
        myCombo.DataSource = myCollection

    End Sub

End Class
''' <summary>
''' Session-scoped store for report parameters. Each property uses its own name as the key under the
''' current_Session_ prefix, so values last across requests of the same session and are shared by
''' every screen in it. Unset Integers read as 0, most Strings as "", DateTime as MinValue and
''' objects as Nothing, so an unset value cannot be told apart from a stored default.
''' </summary>
Public Class ReportingHelper

    Private Const keyPrefix As String = "current_Session_"

    ''' <summary>
    ''' Needs HttpContext.Current with a session; outside a request HttpContext.Current is Nothing,
    ''' and this throws NullReferenceException. CType throws InvalidCastException if a different
    ''' type was stored under the key, for example a String under an Integer property's key.
    ''' </summary>
    Private Shared Function S_Get(Of T)(key As String, ifNothing As T) As T
        Dim val = HttpContext.Current.Session(keyPrefix & key)
        If val Is Nothing Then Return ifNothing
        Return CType(val, T)
    End Function

    ''' <summary>
    ''' Storing Nothing makes later reads return the property's default, because S_Get treats a
    ''' missing entry and a Nothing entry alike.
    ''' </summary>
    Private Shared Sub S_Set(Of T)(key As String, value As T)
        HttpContext.Current.Session(keyPrefix & key) = value
    End Sub

    ''' <summary>
    ''' Each key repeats the property name as a literal string, so renaming a property without its
    ''' key string keeps reading and writing the old key.
    ''' </summary>
    Public Shared Property Reporting_PK_Habilitacao() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_PK_Habilitacao", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_PK_Habilitacao", value)
        End Set
    End Property
    Public Shared Property Reporting_FK_Turma() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Turma", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Turma", value)
        End Set
    End Property
    Public Shared Property Reporting_FK_Curso() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Curso", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Curso", value)
        End Set
    End Property

    Public Shared Property Reporting_Nome_Turma() As String
        Get
            Return S_Get(Of String)("Reporting_Nome_Turma", "")
        End Get
        Set(ByVal value As String)
            S_Set("Reporting_Nome_Turma", value)
        End Set
    End Property
    Public Shared Property Reporting_FK_Aluno() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Aluno", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Aluno", value)
        End Set
    End Property

    Public Shared Property Reporting_ModuloAvaliacoes() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_ModuloAvaliacoes", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_ModuloAvaliacoes", value)
        End Set
    End Property
    Public Shared Property Reporting_FK_Matricula() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Matricula", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Matricula", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_Disciplina() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Disciplina", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Disciplina", value)
        End Set
    End Property
    Public Shared Property Reporting_FK_OfertaTurno() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_OfertaTurno", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_OfertaTurno", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_Professor() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Professor", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Professor", value)
        End Set
    End Property

    Public Shared Property Reporting_Nome_Professor() As String
        Get
            Return S_Get(Of String)("Reporting_Nome_Professor", "")
        End Get
        Set(ByVal value As String)
            S_Set("Reporting_Nome_Professor", value)
        End Set
    End Property

    Public Shared Property Reporting_IDCargo_Professor() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_IDCargo_Professor", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_IDCargo_Professor", value)
        End Set
    End Property

    Public Shared Property Reporting_Nome_CargoProfessor() As String
        Get
            Return S_Get(Of String)("Reporting_Nome_CargoProfessor", "")
        End Get
        Set(ByVal value As String)
            S_Set("Reporting_Nome_CargoProfessor", value)
        End Set
    End Property

    Public Shared Property Reporting_Cursos_IDCurso() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_Cursos_IDCurso", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_Cursos_IDCurso", value)
        End Set
    End Property

    Public Shared Property Reporting_Cursos_IDDisciplina_Seleccionada() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_Cursos_IDDisciplina_Seleccionada", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_Cursos_IDDisciplina_Seleccionada", value)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to "0" rather than "" as the other String properties do, so an unset name reads as
    ''' the text 0.
    ''' </summary>
    Public Shared Property Reporting_Cursos_NomeDisciplina_Seleccionada() As String
        Get
            Return S_Get(Of String)("Reporting_Cursos_NomeDisciplina_Seleccionada", "0")
        End Get
        Set(ByVal value As String)
            S_Set("Reporting_Cursos_NomeDisciplina_Seleccionada", value)
        End Set
    End Property
    Public Shared Property Reporting_Cursos_IDMatriz_Seleccionada() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_Cursos_IDMatriz_Seleccionada", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_Cursos_IDMatriz_Seleccionada", value)
        End Set
    End Property

    Public Shared Property Reporting_Actas_IDActaSeleccionadaDT() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_Actas_IDActaSeleccionadaDT", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_Actas_IDActaSeleccionadaDT", value)
        End Set
    End Property
    Public Shared Property Reporting_Actas_IDActaSeleccionadaDC() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_Actas_IDActaSeleccionadaDC", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_Actas_IDActaSeleccionadaDC", value)
        End Set
    End Property

    ''' <summary>
    ''' An unset flag reads as False, which cannot be told apart from an explicit False.
    ''' </summary>
    Public Shared Property Reporting_Actas_ActaDireccaoTurma() As Boolean
        Get
            Return S_Get(Of Boolean)("Reporting_Actas_ActaDireccaoTurma", False)
        End Get
        Set(ByVal value As Boolean)
            S_Set("Reporting_Actas_ActaDireccaoTurma", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_EmpresaSeleccionada() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_EmpresaSeleccionada", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_EmpresaSeleccionada", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_MatriculaAlunoFCT_MenuAssiduidade() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_MatriculaAlunoFCT_MenuAssiduidade", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_MatriculaAlunoFCT_MenuAssiduidade", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_MatriculaAlunoFCT() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_MatriculaAlunoFCT", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_MatriculaAlunoFCT", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_Modulo_Aval_Classificacoes() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Modulo_Aval_Classificacoes", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Modulo_Aval_Classificacoes", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_Disciplina_ParaFaltas() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Disciplina_ParaFaltas", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Disciplina_ParaFaltas", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_OfertaTurno_ParaFaltas() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_OfertaTurno_ParaFaltas", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_OfertaTurno_ParaFaltas", value)
        End Set
    End Property

    ''' <summary>
    ''' DateTime.MinValue stands for unset, so callers deriving a week from this date must test for
    ''' it first.
    ''' </summary>
    Public Shared Property Reporting_Horarios_UmaDataSemana() As DateTime
        Get
            Return S_Get(Of DateTime)("Reporting_Horarios_UmaDataSemana", DateTime.MinValue)
        End Get
        Set(ByVal value As DateTime)
            S_Set("Reporting_Horarios_UmaDataSemana", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_Modulo_EpocaRecuperacao() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Modulo_EpocaRecuperacao", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Modulo_EpocaRecuperacao", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_Disciplina_EpocaRecuperacao() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Disciplina_EpocaRecuperacao", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Disciplina_EpocaRecuperacao", value)
        End Set
    End Property

    Public Shared Property Reporting_FK_Disciplina_CalendarioEpocaRecuperacao() As Integer
        Get
            Return S_Get(Of Integer)("Reporting_FK_Disciplina_CalendarioEpocaRecuperacao", 0)
        End Get
        Set(ByVal value As Integer)
            S_Set("Reporting_FK_Disciplina_CalendarioEpocaRecuperacao", value)
        End Set
    End Property

    ''' <summary>
    ''' Reads Nothing when unset, so callers must check before using any member of the result.
    ''' </summary>
    Public Shared Property Reporting_DisciplinaDaTurma() As DTODisciplinasDaTurma
        Get
            Return S_Get(Of DTODisciplinasDaTurma)("Reporting_DisciplinaDaTurma", Nothing)
        End Get
        Set(ByVal value As DTODisciplinasDaTurma)
            S_Set("Reporting_DisciplinaDaTurma", value)
        End Set
    End Property

    Public Shared Property Reporting_ExameRecuperacaoParaImpressao() As DTOExamesRecuperacaoDisciplina
        Get
            Return S_Get(Of DTOExamesRecuperacaoDisciplina)("Reporting_ExameRecuperacaoParaImpressao", Nothing)
        End Get
        Set(ByVal value As DTOExamesRecuperacaoDisciplina)
            S_Set("Reporting_ExameRecuperacaoParaImpressao", value)
        End Set
    End Property

    Public Shared Property Reporting_NomeDisciplinaExame() As String
        Get
            Return S_Get(Of String)("Reporting_NomeDisciplinaExame", "")
        End Get
        Set(ByVal value As String)
            S_Set("Reporting_NomeDisciplinaExame", value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing until filters are stored, so code reading its rows or columns must check for that
    ''' first.
    ''' </summary>
    Public Shared Property Reporting_Filtros() As DataTable
        Get
            Return S_Get(Of DataTable)("Reporting_Filtros", Nothing)
        End Get
        Set(ByVal value As DataTable)
            S_Set("Reporting_Filtros", value)
        End Set
    End Property
End Class
