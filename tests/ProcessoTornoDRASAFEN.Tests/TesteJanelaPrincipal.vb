Imports System.Reflection

Public Class TesteJanelaPrincipal

    <Fact>
    Public Sub LoginCanceladoRecusaAcessoEEncerra()
        NaTela(Sub()
                   PrepararBancos()
                   Dim principal As New Form1()
                   Respondendo(Sub() principal.Show(), Sub(f) Clicar(Controle(Of Button)(f, "btnCancelar")))
                   Assert.False(ControleAcesso.pAcessoPermitido)
                   Assert.True(Esperar(Function() principal.IsDisposed OrElse Not principal.Visible))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginValidoMostraJanelaComNomeERelogio()
        NaTela(Sub()
                   PrepararBancos()
                   Dim principal = AbrirPrincipal()
                   Assert.True(principal.Visible)
                   Assert.True(ControleAcesso.pAcessoPermitido)
                   Assert.Contains("Ana Souza", Controle(Of Control)(principal, "lblStatus").Text)
                   Assert.Matches("^\d\d:\d\d:\d\d$", Controle(Of Label)(principal, "lblHora").Text)
                   Assert.Contains(" de " & Date.Now.Year, Controle(Of Label)(principal, "lblDiaSemana").Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub MenuRecolheA60EVoltaA220()
        NaTela(Sub()
                   PrepararBancos()
                   Dim principal = AbrirPrincipal()
                   Dim menu = Controle(Of Panel)(principal, "PanelMenu")
                   Clicar(Controle(Of Control)(principal, "btnMenu"))
                   Assert.True(Esperar(Function() menu.Width = 60))
                   Clicar(Controle(Of Control)(principal, "btnMenu"))
                   Assert.True(Esperar(Function() menu.Width = 220))
               End Sub)
    End Sub

    <Fact>
    Public Sub MaximizarERestaurarTrocamOsBotoes()
        NaTela(Sub()
                   PrepararBancos()
                   Dim principal = AbrirPrincipal()
                   Dim maximizar = Controle(Of Control)(principal, "btnMaximizar")
                   Dim restaurar = Controle(Of Control)(principal, "btnRestaurar")
                   Clicar(maximizar)
                   Assert.True(restaurar.Visible)
                   Assert.False(maximizar.Visible)
                   Clicar(restaurar)
                   Assert.True(maximizar.Visible)
                   Assert.False(restaurar.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub EntradasIndisponiveisMostramAviso()
        NaTela(Sub()
                   PrepararBancos()
                   Dim principal = AbrirPrincipal()
                   For Each nome In {"btnConsultarDRASAFEN", "btnCadastroTorno", "btnCadastroDRASAFEN"}
                       Clicar(Controle(Of Control)(principal, nome))
                   Next
                   Assert.Equal({"Não disponível no momento", "Não disponível no momento", "Não disponível no momento"}, Mensagens)
                   Assert.Null(Controle(Of Panel)(principal, "PanelMeio").Controls.OfType(Of Form).FirstOrDefault())
               End Sub)
    End Sub

    <Fact>
    Public Sub ArrastarPelaBarraDeTituloNaoFechaAJanela()
        NaTela(Sub()
                   PrepararBancos()
                   Dim moverMouse = GetType(Control).GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic)
                   Dim arraste As New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0)
                   Dim login As New FormLogin()
                   Respondendo(Sub() login.ShowDialog(),
                               Sub(f)
                                   moverMouse.Invoke(Controle(Of Control)(f, "BarraTitulo"), {arraste})
                                   Assert.True(f.Visible)
                                   f.Close()
                               End Sub)
                   Dim principal = AbrirPrincipal()
                   moverMouse.Invoke(Controle(Of Control)(principal, "PanelBarraTitulo"), {arraste})
                   Assert.True(principal.Visible)
               End Sub)
    End Sub
End Class
