Imports System.Reflection
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing

Friend Class Utils


    ''' <summary>
    ''' Copia os valores das propriedades do objeto de para os de para.
    ''' Se de tiver uma propriedade que para não tem, - ignora-se.
    ''' Se para tiver uma propriedade que de não tem,- ignora-se.
    ''' Só são percorridas as propriedades que tanto o objeto de como para têm.
    ''' </summary>
    ''' <typeparam name="T">O tipo do objeto de</typeparam>
    ''' <typeparam name="TT">O tipo dos objetos de para</typeparam>
    ''' <param name="de">O objeto onde serão sacados os valores para preencher os objetos de para</param>
    ''' <param name="para">Lista de objetos para preencher</param>
    ''' <param name="dataToSkip">Dados a não tratar. Ex se no objeto de há uma prop User < de tipo Nullable(Of Int) > 
    '''  e queremos manter essa propriedade no objeto de para, as props de User não vão ser tratadas.</param>
    Public Shared Sub FillPropertiesValues(Of T, TT)(de As T, para As IEnumerable(Of TT), _
                                                     Optional dataToSkip As IEnumerable(Of Tuple(Of Type, Object)) = Nothing)
        ' An empty list must return before First, which would throw on an empty sequence.
        If para.Count = 0 Then Exit Sub
        ' ToDictionary throws ArgumentException if two public properties of de share a name.
        Dim propsDe = de.GetType.GetProperties.ToDictionary(Function(k) k.Name, Function(v) v)
        ' Names are read from the first item only. Every later item is expected to have the
        ' same properties.
        Dim nomesPropsPara = para.First.GetType.GetProperties.Select(Function(x) x.Name)
        For Each itm In para
            For Each propDe In propsDe.Where(Function(x) nomesPropsPara.Contains(x.Key))
                ' The checks use de's PropertyInfo. SetValue uses the item's own property
                ' of the same name.
                If Not propDe.Value.CanRead Then Continue For
                If Not propDe.Value.CanWrite Then Continue For
                Dim valor = propDe.Value.GetValue(de, Nothing)
                ' Nothing is never copied, so the target keeps its own value.
                If valor Is Nothing Then Continue For
                ' se estiver em dataToSkip não processar
                If dataToSkip IsNot Nothing Then
                    ' A boxed Nullable carries its underlying type. For example, with
                    ' dataToSkip = {(GetType(Integer), 0)}, an Integer? holding 0 is left
                    ' unset on every item. Only the first tuple for a type is compared.
                    Dim tipoValor = valor.GetType
                    Dim ignorar = dataToSkip.FirstOrDefault(Function(x) x.Item1 Is tipoValor)
                    If ignorar IsNot Nothing AndAlso Object.Equals(valor, ignorar.Item2) Then Continue For
                End If
                Dim propPara = itm.GetType.GetProperty(propDe.Key)
                If propPara Is Nothing OrElse Not propPara.CanWrite Then Continue For
                propPara.SetValue(itm, valor, Nothing)

            Next
        Next
    End Sub

    Public Shared Function ExtractProps(Of T)(obj As T) As Dictionary(Of String, PropertyInfo)
        Return obj.GetType.GetProperties.ToDictionary(Function(k) k.Name, Function(v) v)
    End Function

    ''' <summary>
    ''' Reads DadosComuns.Escola, so it must be loaded before any report is filled.
    ''' </summary>
    Public Shared Sub SetDadosComuns(rpt As Report)
        '' isto é válido para todos
        SetDadosComuns(rpt.Items)
    End Sub

    Private Shared Sub SetDadosComuns(items As IEnumerable(Of ReportItemBase))
        For Each itm In items
            SetDadosComuns(itm)
        Next

    End Sub
    Private Shared Sub SetDadosComuns(item As ReportItemBase)
        ' Only leaf items are matched by name. A container is walked, never filled.
        If item.Items.Count = 0 Then
            'SetPic  --> item - muda Value
            '' isto é válido para todos
            Dim trabExiste As Boolean = False
            ' When both So* logos exist, the combined ministry pictures show and the So*
            ' pictures hide. Otherwise the reverse happens.
            If DadosComuns.Escola.LogotipoSoMinisterioEducacao IsNot Nothing _
                And DadosComuns.Escola.LogotipoSoMinisterioTrabalho IsNot Nothing Then
                trabExiste = True
            End If

            Select Case item.Name
                Case "txtNomeEscola"
                    ToTxt(item).Value = DadosComuns.Escola.Nome
                Case "pbLogoEsquerda"
                    Dim pic = ToPic(item)
                    pic.Value = DadosComuns.Escola.ImagemEsquerda
                Case "pbLogoDireita"
                    Dim pic = ToPic(item)
                    pic.Value = DadosComuns.Escola.ImagemDireita
                Case "txtEmpresa"
                    ToTxt(item).Value = DadosComuns.Escola.Empresa
                Case "txtEscolaLicenciada"
                    ToTxt(item).Value = DadosComuns.Escola.EscolaLicenciada
                Case "pbLogoRodape"
                    Dim pic = ToPic(item)
                    pic.Value = DadosComuns.Escola.ImagemRodape
                Case "pbLogoMinTrabalho"
                    Dim pic = ToPic(item)
                    pic.Visible = trabExiste
                    pic.Value = DadosComuns.Escola.MinisterioTrabalho
                Case "pbLogoSoMinTrabalho"
                    Dim pic = ToPic(item)
                    pic.Visible = Not trabExiste
                    pic.Value = DadosComuns.Escola.SoMinisterioTrabalho
                Case "pbLogoMinEducacao"
                    Dim pic = ToPic(item)
                    pic.Visible = trabExiste
                    pic.Value = DadosComuns.Escola.MinisterioEducacao
                Case "pbLogoSoMinEducacao"
                    Dim pic = ToPic(item)
                    pic.Visible = Not trabExiste
                    pic.Value = DadosComuns.Escola.SoMinisterioEducacao
                ' Only the sizing changes here. The picture's value stays as designed.
                Case "POPH" '' ES
                    Dim pic = ToPic(item)
                    pic.Sizing = ImageSizeMode.Stretch

            End Select
        Else
            SetDadosComuns(item.Items)
        End If
    End Sub

    ''' <summary>
    ''' DirectCast throws InvalidCastException if a control with a matching name is of another
    ''' type.
    ''' </summary>
    Private Shared Function ToTxt(item As ReportItemBase) As TextBox
        Return DirectCast(item, TextBox)
    End Function
    Private Shared Function ToPic(item As ReportItemBase) As PictureBox
        Return DirectCast(item, PictureBox)
    End Function

End Class
