Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Runs the program's forms on a thread of their own, answers the dialogs they show and makes
''' the test databases from the schema files in Banco/.
''' </summary>
Friend Module Tela
    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Public Mensagens As New List(Of String)

    ''' <summary>
    ''' Mono's Windows Forms posts every continuation to the thread that first made a control, so
    ''' all the tests share one UI thread, as the program has. Its timer answers every modal form
    ''' shown there, so that no dialog is left waiting.
    ''' </summary>
    Private ReadOnly Fila As New BlockingCollection(Of Action)()
    Private ReadOnly LinhaDaTela As Thread = IniciarLinhaDaTela()
    Private Preencher As Action(Of Form)
    Private Resposta As String = "OK"
    Private FalhaAoPreencher As ExceptionDispatchInfo
    Private ReadOnly Vistos As New HashSet(Of Form)

    Private Function IniciarLinhaDaTela() As Thread
        Dim linha As New Thread(Sub()
                                    Dim relogio As New System.Windows.Forms.Timer() With {.Interval = 50}
                                    AddHandler relogio.Tick, AddressOf Atender
                                    relogio.Start()
                                    For Each tarefa In Fila.GetConsumingEnumerable()
                                        tarefa()
                                    Next
                                End Sub) With {.IsBackground = True}
        linha.SetApartmentState(ApartmentState.STA)
        linha.Start()
        Return linha
    End Function

    ''' <summary>
    ''' A message box is recorded in Mensagens and closed with the button Resposta (or its only
    ''' button); any other modal form is handed once to Preencher, or closed when there is none.
    ''' </summary>
    Private Sub Atender(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Not Vistos.Add(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Mensagens.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                Dim botoes = f.Controls.OfType(Of Button)()
                Clicar(If(botoes.FirstOrDefault(Function(b) b.Text = Resposta), botoes.Single()))
            Else
                Dim tratar = If(Preencher, Sub(formulario As Form) formulario.Close())
                f.BeginInvoke(Sub()
                                  Try
                                      tratar(f)
                                  Catch ex As Exception
                                      FalhaAoPreencher = ExceptionDispatchInfo.Capture(ex)
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs corpo on the UI thread, closes every form it left open and rethrows its failure.
    ''' </summary>
    Public Sub NaTela(corpo As Action)
        Dim falha As ExceptionDispatchInfo = Nothing
        Using feito As New ManualResetEventSlim()
            Fila.Add(Sub()
                         Try
                             corpo()
                         Catch ex As Exception
                             falha = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             For Each f In Application.OpenForms.Cast(Of Form).OrderBy(Function(x) x.TopLevel).ToList()
                                 f.Close()
                                 f.Dispose()
                             Next
                             ' Takes the quit message that Application.Exit leaves for the next loop.
                             Application.DoEvents()
                             feito.Set()
                         End Try
                     End Sub)
            feito.Wait()
        End Using
        If falha IsNot Nothing Then falha.Throw()
    End Sub

    ''' <summary>
    ''' Runs acao with its message boxes answered by resposta and its other modal forms handed to
    ''' preencher, and rethrows what preencher threw.
    ''' </summary>
    Public Sub Respondendo(acao As Action, Optional preencher As Action(Of Form) = Nothing, Optional resposta As String = "OK")
        Tela.Preencher = preencher
        Tela.Resposta = resposta
        FalhaAoPreencher = Nothing
        Try
            acao()
        Finally
            Tela.Preencher = Nothing
            Tela.Resposta = "OK"
        End Try
        If FalhaAoPreencher IsNot Nothing Then FalhaAoPreencher.Throw()
    End Sub

    ''' <summary>Pumps the UI thread's messages until condicao holds, for 15 seconds at most.</summary>
    Public Function Esperar(condicao As Func(Of Boolean)) As Boolean
        Dim relogio = Stopwatch.StartNew()
        While Not condicao() AndAlso relogio.Elapsed.TotalSeconds < 15
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return condicao()
    End Function

    Public Function Controle(Of T As Control)(pai As Control, nome As String) As T
        Return DirectCast(pai.Controls.Find(nome, True).Single(), T)
    End Function

    ''' <summary>Raises Click as a mouse click would, also on controls that aren't buttons.</summary>
    Public Sub Clicar(alvo As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(alvo, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs xdotool, which drives the X display as a user's mouse and keyboard do.</summary>
    Public Function Xdotool(argumentos As String) As String
        Using processo = Process.Start(New ProcessStartInfo("xdotool", argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim saida = processo.StandardOutput.ReadToEnd()
            processo.WaitForExit()
            Return saida.Trim()
        End Using
    End Function

    Public BancoUsuarios As String

    ''' <summary>
    ''' Points the program at new test databases: the active user admin (password segredo, name
    ''' Ana Souza), the inactive user pedro (password outra) and the given Torno rows.
    ''' </summary>
    Public Function PrepararBancos(ParamArray torno As String()) As String
        BancoUsuarios = NovoBanco("Usuarios",
            "INSERT INTO Usuarios (login, senha, nome, ativo, administrador) VALUES " &
            "('admin', '" & SenhaCriptografada("segredo") & "', 'Ana Souza', 'S', 'S'), ('pedro', '" & SenhaCriptografada("outra") & "', 'Pedro Lima', 'N', 'N')")
        ControleAcesso.conn = "Provider=Microsoft.Jet.OleDb.4.0; Data Source=" & BancoUsuarios & ";Jet OLEDB:Database Password=x"
        Dim bancoTorno = NovoBanco("Cadastro de Castanhas Torno", torno)
        ConexaoTorno.connT = "Provider=Microsoft.Jet.OleDb.4.0; Data Source=" & bancoTorno & ";Jet OLEDB:Database Password=x"
        ConexaoTorno.pasta = Path.GetDirectoryName(bancoTorno)
        ConexaoTorno.nomeBanco = Path.GetFileName(bancoTorno)
        ConexaoTorno.tID = 0
        ControleAcesso.pAcessoPermitido = False
        ControleAcesso.pNome = Nothing
        Mensagens.Clear()
        Return bancoTorno
    End Function

    Private Function NovoBanco(esquema As String, ParamArray comandos As String()) As String
        Dim arquivo = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        Dim textoEsquema = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Banco", esquema & ".sql"))
        For Each texto In comandos.Prepend(textoEsquema)
            Executar(arquivo, texto)
        Next
        Return arquivo
    End Function

    ''' <summary>Runs the SQL texto on the database file and returns its first value.</summary>
    Public Function Executar(arquivo As String, texto As String) As Object
        Using conexao As New SqliteConnection("Data Source=" & arquivo)
            conexao.Open()
            Using comando As New SqliteCommand(texto, conexao)
                Return comando.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Function SenhaCriptografada(senha As String) As String
        Using hash = SHA256.Create()
            Return Convert.ToBase64String(hash.ComputeHash(Encoding.UTF8.GetBytes(senha)))
        End Using
    End Function

    ''' <summary>Opens the main window as the program does, logging in as admin.</summary>
    Public Function AbrirPrincipal() As Form1
        Dim principal As New Form1()
        Respondendo(Sub() principal.Show(),
                    Sub(f)
                        Controle(Of TextBox)(f, "txtLogin").Text = "admin"
                        Controle(Of TextBox)(f, "txtSenha").Text = "segredo"
                        Clicar(Controle(Of Button)(f, "btnLogin"))
                    End Sub)
        Return principal
    End Function
End Module
