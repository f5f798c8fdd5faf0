' Lets the user enter or edit one behaviour record: date, time, a grade from 1 to 6 and a free
' text. Assigning Dados fills the controls through PopulateMyself. BtGravar_Click checks the
' fields, copies them back into the same record, saves it with ComportamentosLoader, closes the
' form and then raises GravouDados. WarningOnDirty is bound to the save button on Load, and its
' warnings are switched off while PopulateMyself fills the fields. Picking a grade tints pictGrau
' in a shade of blue.
Imports Gizmox.WebGUI.Forms

Public Class JComportamento

    Public Event GravouDados()

    ''' <summary>
    ''' Starts as an empty record, so saving still works if Dados is never assigned.
    ''' </summary>
    Dim _Dados As DadosComportamento = New DadosComportamento
    Dim dirtyWarning As WarningOnDirty = New WarningOnDirty

    ''' <summary>
    ''' Write-only, and each assignment repopulates the controls at once, so the form's controls
    ''' must already exist when it is set.
    ''' </summary>
    Public WriteOnly Property Dados() As DadosComportamento
        Set(ByVal value As DadosComportamento)
            _Dados = value
            PopulateMyself()
        End Set
    End Property

    ''' <summary>
    ''' Builds the six grades, with each ID matching its display text. It then clears the selection
    ''' and the swatch, so no grade looks chosen until the record or the user picks one.
    ''' </summary>
    Private Sub PreencheComboGraus()
        Dim Sqltable As DataTable = New DataTable

        Sqltable.Columns.Add("ID", GetType(System.Int32))
        Sqltable.Columns.Add("Grau", GetType(System.String))

        Sqltable.Rows.Add(1, "1")
        Sqltable.Rows.Add(2, "2")
        Sqltable.Rows.Add(3, "3")
        Sqltable.Rows.Add(4, "4")
        Sqltable.Rows.Add(5, "5")
        Sqltable.Rows.Add(6, "6")

        CmbGrauComportamento.DisplayMember = "Grau"
        CmbGrauComportamento.ValueMember = "ID"
        CmbGrauComportamento.DataSource = Sqltable.DefaultView
        CmbGrauComportamento.SelectedItem = Nothing
        pictGrau.BackColor = System.Drawing.Color.Empty
    End Sub

    Private Sub PopulateMyself()
        Me.Cursor = Cursors.WaitCursor

        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        PreencheComboGraus()

        ' With a Nothing record the fields stay blank, but the warnings below are still turned
        ' back on.
        If Not _Dados Is Nothing Then
            txtDataComp.Text = CDateddMMyyyy(_Dados.Data)
            txtHoraComp.Text = _Dados.Hora

            ' Setting SelectedValue raises SelectedValueChanged, which colours the swatch; for
            ' example, grade 3 gives SteelBlue.
            CmbGrauComportamento.SelectedValue = _Dados.GrauComportamento

            TxtComportamento.Text = _Dados.Texto

            ' Appends the student's name to the existing caption, so assigning Dados a second time
            ' adds a second name.
            Me.Text = Me.Text & " (" & New RecorrenteService.Services.MatriculaService().DaNomeAlunoComProcesso(_Dados.FK_Matricula) & ")"
        End If

        dirtyWarning.SetWarningsToEnableTo(True)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Dispose()
        MyBase.Close()
    End Sub

    ''' <summary>
    ''' Ignores a cleared selection. Values outside 1 to 6 give a transparent swatch.
    ''' </summary>
    Private Sub cmbGrau_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGrauComportamento.SelectedValueChanged
        If Not CmbGrauComportamento.SelectedValue Is Nothing Then

            pictGrau.BackColor = System.Drawing.Color.Empty

            Select Case CType(CmbGrauComportamento.SelectedValue, Integer)
                Case 1
                    pictGrau.BackColor = System.Drawing.Color.LightSteelBlue
                Case 2
                    pictGrau.BackColor = System.Drawing.Color.CornflowerBlue
                Case 3
                    pictGrau.BackColor = System.Drawing.Color.SteelBlue
                Case 4
                    pictGrau.BackColor = System.Drawing.Color.RoyalBlue
                Case 5
                    pictGrau.BackColor = System.Drawing.Color.MediumBlue
                Case 6
                    pictGrau.BackColor = System.Drawing.Color.MidnightBlue
                Case Else
                    pictGrau.BackColor = System.Drawing.Color.Transparent

            End Select

        End If
    End Sub

    Private Sub BtGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGravar.Click
        Dim strErrorMessage As String = ""

        ' "  -  -" here and "  :" below are the text of an empty masked date or time field.
        If txtDataComp.Text = "  -  -" Or Trim(txtDataComp.Text) = "" Then
            strErrorMessage = "Data inválida"
        ElseIf Not ValidaDatasCaixas("", txtDataComp, False) Then
            strErrorMessage = "Data inválida"
        End If

        If txtHoraComp.Text = "  :" Or Trim(txtHoraComp.Text) = "" Then
            strErrorMessage = strErrorMessage & vbNewLine & "Hora inválida"
        ElseIf Not ValidaHorasCaixas("", txtHoraComp, False) Then
            strErrorMessage = strErrorMessage & vbNewLine & "Hora inválida"
        End If

        If CmbGrauComportamento.SelectedValue Is Nothing Then
            strErrorMessage = strErrorMessage & vbNewLine & "Grau inválido"
        End If

        If Trim(TxtComportamento.Text) = "" Then
            strErrorMessage = strErrorMessage & vbNewLine & "Não indicou o Comportamento"
        End If


        ' The four checks run independently and build one combined message, so every failure shows
        ' in a single box and nothing is saved until all four pass.
        If Trim(strErrorMessage) <> "" Then
            MessageBox.Show(strErrorMessage, "Validação de Campos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The form only reaches this point after every check has passed, and it writes into the
        ' same object the caller passed in.
        _Dados.Data = CDateMinha(txtDataComp.Text)
        _Dados.Hora = txtHoraComp.Text

        ' SelectedValue is the grade's ID column value, from 1 to 6.
        _Dados.GrauComportamento = CmbGrauComportamento.SelectedValue

        _Dados.Texto = TxtComportamento.Text

        Dim loader As ComportamentosLoader = New ComportamentosLoader()
        loader.Save(_Dados)
        ' The form is disposed and closed before GravouDados is raised, and the event fires only
        ' after a save.
        MyBase.Dispose()
        MyBase.Close()
        RaiseEvent GravouDados()
    End Sub

    ''' <summary>
    ''' Dirty tracking is set up on Load, so the save button is registered as the warning control
    ''' before any edits.
    ''' </summary>
    Private Sub JComportamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub
End Class
