Imports System.Drawing
Imports Gizmox.WebGUI.Forms
Imports MySqlConnector

' The maker's login highlights module (GalmelioDestaques): two highlight texts per school year and program,
' kept in the table Destaques of the program's database, shown on the logon form and edited by the administrator.
Namespace GalmelioDestaques

    ''' <summary>
    ''' Reads, shows and edits two numbered login highlights for each school year and program,
    ''' stored in the MySQL table Destaques. MenuDestaquesVM.Ler loads the rows. MostraMensagemLogin
    ''' places numbers 1 and 2 into a LoginFooter, which VisualizarDestaqueLogin renders as
    ''' title-and-text paragraphs. MenuDestaques lets the administrator edit both highlights and
    ''' saves each through MenuDestaquesVM.Gravar, which replaces the row by deleting and then
    ''' inserting it. DBFileResourceHandler serves a stored file's bytes by name from Ficheiros, and
    ''' SplashLoader fills picture boxes with blank bitmaps.
    ''' </summary>
    Public Class Destaque
        ''' <summary>
        ''' The highlight's slot. The footer and the edit screen use only 1 and 2 and ignore any
        ''' other number.
        ''' </summary>
        Public Property Numero As Integer
        Public Property Titulo As String = ""
        Public Property Texto As String = ""
        Public Property Ativo As Boolean
    End Class

    Public Class MenuDestaquesVM
        ''' <summary>
        ''' Always holds two highlights. A slot with no row keeps its default Destaque, which has
        ''' Ativo False, so the panel shows nothing for it.
        ''' </summary>
        Public Class LoginFooter
            Public Property Key As String
            Public Property CorFundo As Color
            Public Property CorTitulo As Color
            Public Property destaque1 As New Destaque With {.Numero = 1}
            Public Property destaque2 As New Destaque With {.Numero = 2}
        End Class

        ''' <summary>The active highlights of the school year for the program; none when the table can't be read.</summary>
        Public Shared Function MostraMensagemLogin(anoLetivo As Integer, aplicacao As String, corFundo As Color, corTitulo As Color,
                                                   cnnStr As String, cnnFicheiros As String) As LoginFooter
            ' Key is the program name plus "_Logotipo", so "Agenda" gives "Agenda_Logotipo".
            Dim f As New LoginFooter With {.Key = aplicacao & "_Logotipo", .CorFundo = corFundo, .CorTitulo = corTitulo}
            For Each d In Ler(anoLetivo, aplicacao, cnnStr)
                ' Rows numbered other than 1 or 2 are dropped. If a number appears twice, the row
                ' read last wins.
                If d.Numero = 1 Then f.destaque1 = d Else If d.Numero = 2 Then f.destaque2 = d
            Next
            Return f
        End Function

        Friend Shared Function Ler(anoLetivo As Integer, aplicacao As String, cnnStr As String) As List(Of Destaque)
            Dim l As New List(Of Destaque)
            Try
                Using cn As New MySqlConnection(cnnStr), cmd = cn.CreateCommand()
                    cn.Open()
                    ' Both filters are parameters. Nothing in this query limits the result to one
                    ' row per number.
                    cmd.CommandText = "SELECT Numero, Titulo, Texto, Ativo FROM Destaques WHERE AnoLetivo = @ano AND Aplicacao = @app"
                    cmd.Parameters.AddWithValue("@ano", anoLetivo)
                    cmd.Parameters.AddWithValue("@app", aplicacao)
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            ' A NULL Titulo or Texto comes back as an empty string through
                            ' DBNull.ToString. A NULL Numero or Ativo fails the CInt or CBool
                            ' cast, and the catch below does not cover that failure.
                            l.Add(New Destaque With {.Numero = CInt(r(0)), .Titulo = r(1).ToString(), .Texto = r(2).ToString(), .Ativo = CBool(r(3))})
                        End While
                    End Using
                End Using
            Catch ex As Exception When TypeOf ex Is MySqlException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is InvalidOperationException
            End Try
            ' After a MySQL, argument or invalid-operation error, the rows already read are still
            ' returned, and with no rows the list is empty. Other exceptions reach the caller.
            Return l
        End Function

        ''' <summary>
        ''' There is no catch here, so connection and SQL errors go to the caller.
        ''' </summary>
        Friend Shared Sub Gravar(anoLetivo As Integer, aplicacao As String, d As Destaque, cnnStr As String)
            Using cn As New MySqlConnection(cnnStr), cmd = cn.CreateCommand()
                cn.Open()
                ' Deleting the slot's row before inserting leaves one row for that year, program
                ' and number, whether or not one existed before.
                cmd.CommandText = "DELETE FROM Destaques WHERE AnoLetivo = @ano AND Aplicacao = @app AND Numero = @num; " &
                                  "INSERT INTO Destaques (AnoLetivo, Aplicacao, Numero, Titulo, Texto, Ativo) VALUES (@ano, @app, @num, @tit, @txt, @ativo)"
                cmd.Parameters.AddWithValue("@ano", anoLetivo)
                cmd.Parameters.AddWithValue("@app", aplicacao)
                cmd.Parameters.AddWithValue("@num", d.Numero)
                cmd.Parameters.AddWithValue("@tit", d.Titulo)
                cmd.Parameters.AddWithValue("@txt", d.Texto)
                cmd.Parameters.AddWithValue("@ativo", d.Ativo)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    ''' <summary>The logon form's panel with the active highlights.</summary>
    Public Class VisualizarDestaqueLogin
        Inherits UserControl
        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Fill, .Name = "lblDestaques"}
        Public Sub New()
            Controls.Add(lbl)
        End Sub
        ''' <summary>
        ''' Active highlights become a title line followed by their text, and two active highlights
        ''' are separated by a blank line. With none active, the label is emptied.
        ''' </summary>
        Public Overridable Sub PopulateForm(data As MenuDestaquesVM.LoginFooter)
            BackColor = data.CorFundo
            lbl.ForeColor = Color.White
            lbl.Text = String.Join(Environment.NewLine & Environment.NewLine,
                {data.destaque1, data.destaque2}.Where(Function(d) d.Ativo).Select(Function(d) d.Titulo & Environment.NewLine & d.Texto))
        End Sub
    End Class

    ''' <summary>The logon form's panel shown when no highlight is active.</summary>
    Public Class VisualizarLoginDefault
        Inherits VisualizarDestaqueLogin
        ''' <summary>
        ''' Only the background is set, so the label keeps whatever text it already had.
        ''' </summary>
        Public Overrides Sub PopulateForm(data As MenuDestaquesVM.LoginFooter)
            BackColor = data.CorFundo
        End Sub
    End Class

    Namespace Destaques
        ''' <summary>The program's button styles (CustomTemplate names) for the highlights screen's buttons.</summary>
        Public Class Styler
            ''' <summary>
            ''' Each property holds a CustomTemplate name. MenuDestaques.PopulateForm copies
            ''' BtGravar onto the save button, and BaseStyle later calls the styler method with that
            ''' name.
            ''' </summary>
            Public Property BtGravar As String
            Public Property BtNovoLogotipo As String
            Public Property BtApagarLogotipo As String
            Public Property BtPrevisualizar As String
        End Class
    End Namespace

    ''' <summary>The administrator's screen: the two highlights of the school year, saved with Gravar.</summary>
    Public Class MenuDestaques
        Inherits UserControl
        ''' <summary>
        ''' PopulateForm sets these fields and Gravar reads them, so PopulateForm must run before
        ''' the save button is used.
        ''' </summary>
        Private _ano As Integer, _app As String, _cnn As String, _gravou As Action
        ''' <summary>
        ''' Index i of the three arrays belongs to highlight number i + 1.
        ''' </summary>
        Private ReadOnly _titulos As TextBox() = {New TextBox, New TextBox}
        Private ReadOnly _textos As TextBox() = {New TextBox With {.Multiline = True, .Height = 60}, New TextBox With {.Multiline = True, .Height = 60}}
        Private ReadOnly _ativos As CheckBox() = {New CheckBox With {.Text = "Ativo"}, New CheckBox With {.Text = "Ativo"}}
        Private ReadOnly btGravar As New Button With {.Text = "Gravar", .Name = "btGravar"}

        Public Sub New()
            Dim p As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = System.Windows.Forms.FlowDirection.TopDown}
            For i = 0 To 1
                p.Controls.Add(New Label With {.Text = $"Destaque {i + 1}"})
                _titulos(i).Name = $"txtTitulo{i + 1}" : _textos(i).Name = $"txtTexto{i + 1}" : _ativos(i).Name = $"ckbAtivo{i + 1}"
                p.Controls.AddRange({_titulos(i), _textos(i), _ativos(i)})
            Next
            p.Controls.Add(btGravar)
            Controls.Add(p)
            Height = 300
            AddHandler btGravar.Click, AddressOf Gravar
        End Sub

        Public Sub PopulateForm(anoLetivo As Integer, aplicacao As String, corFundo As Color, corTitulo As Color, styler As Destaques.Styler,
                                cnnStr As String, cnnMain As String, utilizador As String, gravou As Action)
            _ano = anoLetivo : _app = aplicacao : _cnn = cnnStr : _gravou = gravou
            ' With no styler, the button keeps its current template.
            If styler IsNot Nothing Then btGravar.CustomTemplate = styler.BtGravar
            For Each d In MenuDestaquesVM.Ler(anoLetivo, aplicacao, cnnStr)
                ' Numbers outside 1 to 2 are skipped so the array index stays in range. The fields
                ' of a slot with no row keep what they held.
                If d.Numero < 1 OrElse d.Numero > 2 Then Continue For
                _titulos(d.Numero - 1).Text = d.Titulo : _textos(d.Numero - 1).Text = d.Texto : _ativos(d.Numero - 1).Checked = d.Ativo
            Next
        End Sub

        ''' <summary>
        ''' Both slots are written every time, each through its own connection. If the second write
        ''' throws, the first is already saved and _gravou is not called.
        ''' </summary>
        Private Sub Gravar(sender As Object, e As EventArgs)
            For i = 0 To 1
                MenuDestaquesVM.Gravar(_ano, _app, New Destaque With {.Numero = i + 1, .Titulo = _titulos(i).Text, .Texto = _textos(i).Text, .Ativo = _ativos(i).Checked}, _cnn)
            Next
            _gravou?.Invoke()
        End Sub
    End Class

    ''' <summary>The logon form's splash of a program: its title picture and the school's logo (blank placeholders).</summary>
    Public Class SplashLoader
        Public ReadOnly Property Aplicacao As GalmelioMais.Core.Shared.AppItem
        Public Sub New(aplicacao As GalmelioMais.Core.Shared.AppItem)
            Me.Aplicacao = aplicacao
        End Sub
        Public Sub SetSplash(titulo As PictureBox, logotipo As PictureBox)
            For Each pb In {titulo, logotipo}
                ' Each box gets a fresh blank bitmap of its own size. The size is at least 1×1 so
                ' that a box with zero width or height still gets an image.
                If pb IsNot Nothing Then pb.Image = New Bitmap(Math.Max(1, pb.Width), Math.Max(1, pb.Height))
            Next
        End Sub
    End Class

    ''' <summary>A file of the Ficheiros table (column Ficheiro, by Nome) as a resource, e.g. the school's logo.</summary>
    Public Class DBFileResourceHandler
        Inherits Gizmox.WebGUI.Common.Resources.ResourceHandle
        Private ReadOnly _cnn As String
        Public Sub New(nome As String, cnnStr As String)
            ' Name is the resource handle's name. GetBytes uses it as the lookup key in Ficheiros.
            Name = nome : _cnn = cnnStr
        End Sub
        Public Overrides Function GetBytes() As Byte()
            Using cn As New MySqlConnection(_cnn), cmd = cn.CreateCommand()
                cn.Open()
                cmd.CommandText = "SELECT Ficheiro FROM Ficheiros WHERE Ficheiro IS NOT NULL AND Nome = @nome"
                cmd.Parameters.AddWithValue("@nome", Name)
                ' ExecuteScalar reads the first column of the first row. With no matching row, or
                ' with a value that is not a byte array, the result is Nothing.
                Return TryCast(cmd.ExecuteScalar(), Byte())
            End Using
        End Function
    End Class

End Namespace
