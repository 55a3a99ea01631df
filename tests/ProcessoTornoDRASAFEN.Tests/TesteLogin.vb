Imports System.Reflection

''' <summary>
''' Each test fills FormLogin inside a Respondendo handler, because ShowDialog blocks until the form
''' closes; results are read after it returns.
''' </summary>
Public Class TesteLogin

    Private Shared Sub TeclarEnter(caixa As TextBox)
        ' Invoking the protected OnKeyPress raises KeyPress as an Enter key would, with no real
        ' keyboard.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(caixa, {New KeyPressEventArgs(ChrW(Keys.Enter))})
    End Sub

    <Fact>
    Public Sub EnterPassaParaASenhaEEntraComOUsuario()
        NaTela(Sub()
                   PrepararBancos()
                   Dim login As New FormLogin()
                   Dim focoNaSenha As Boolean
                   Respondendo(Sub() login.ShowDialog(),
                               Sub(f)
                                   Dim txtSenha = Controle(Of TextBox)(f, "txtSenha")
                                   Controle(Of TextBox)(f, "txtLogin").Text = "admin"
                                   txtSenha.Text = "segredo"
                                   TeclarEnter(Controle(Of TextBox)(f, "txtLogin"))
                                   ' Focus is read between the two Enter presses: the first one
                                   ' must move focus from the login box to the password box.
                                   focoNaSenha = f.ActiveControl Is txtSenha
                                   TeclarEnter(txtSenha)
                               End Sub)
                   Assert.True(focoNaSenha)
                   Assert.False(login.Visible)
                   Assert.Empty(Mensagens)
                   Assert.True(ControleAcesso.pAcessoPermitido)
                   ' Id 1 is expected for admin, the first row PrepararBancos inserts, with name
                   ' Ana Souza and administrator flag S.
                   Assert.Equal(1, ControleAcesso.pIdUsuario)
                   Assert.Equal("admin", ControleAcesso.pNomeUsuario)
                   Assert.Equal("Ana Souza", ControleAcesso.pNome)
                   Assert.True(ControleAcesso.pAdministrador)
               End Sub)
    End Sub

    ''' <summary>
    ''' The cases are a wrong password, the inactive user pedro with his correct password, and an
    ''' unknown login; each must give exactly its own message.
    ''' </summary>
    <Theory>
    <InlineData("admin", "errada", "Senha incorreta.")>
    <InlineData("pedro", "outra", "O usuário está Desativado.")>
    <InlineData("ninguem", "segredo", "Usuário não encontrado.")>
    Public Sub LoginRecusadoAvisaEMantemAcessoNegado(usuario As String, senha As String, mensagem As String)
        NaTela(Sub()
                   PrepararBancos()
                   Dim continuaAberto As Boolean
                   Respondendo(Sub() Call New FormLogin().ShowDialog(),
                               Sub(f)
                                   Controle(Of TextBox)(f, "txtLogin").Text = usuario
                                   Controle(Of TextBox)(f, "txtSenha").Text = senha
                                   Clicar(Controle(Of Button)(f, "btnLogin"))
                                   ' Visibility is read before closing, and the handler must close
                                   ' the form itself or ShowDialog would never return.
                                   continuaAberto = f.Visible
                                   f.Close()
                               End Sub)
                   Assert.Equal({mensagem}, Mensagens)
                   Assert.True(continuaAberto)
                   Assert.False(ControleAcesso.pAcessoPermitido)
               End Sub)
    End Sub
End Class
