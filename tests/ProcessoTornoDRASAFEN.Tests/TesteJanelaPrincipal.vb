''' <summary>
''' Tests of the main window, each run through NaTela on the shared UI thread after PrepararBancos
''' points the program at fresh databases. Most tests open the window through AbrirPrincipal, which
''' fills the login dialog as admin. They then click controls found by name and assert on
''' visibility, widths, texts and the recorded message boxes. Effects that can arrive on later ticks
''' or input events are awaited with Esperar rather than asserted at once. The drag test sends real
''' pointer events with xdotool from a worker thread while the UI thread pumps messages.
''' </summary>
Public Class TesteJanelaPrincipal

    <Fact>
    Public Sub LoginCanceladoRecusaAcessoEEncerra()
        NaTela(Sub()
                   ' PrepararBancos runs first so the static access flags, connection strings and
                   ' Mensagens start empty and fresh in every test.
                   PrepararBancos()
                   Dim principal As New Form1()
                   ' The login dialog opens during Show, and the handler cancels it once Atender's
                   ' timer hands it over.
                   Respondendo(Sub() principal.Show(), Sub(f) Clicar(Controle(Of Button)(f, "btnCancelar")))
                   Assert.False(ControleAcesso.pAcessoPermitido)
                   ' A refused login may either dispose or just hide the window, so both count,
                   ' polled for up to 15 seconds.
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
                   ' The clock must read as hh:mm:ss, for example 14:05:09. The date label is only
                   ' checked for " de " and the current year.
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
                   ' The width is polled instead of checked at once, so a collapse that reaches 60
                   ' on some later tick still passes.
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
                   ' Unlike the menu, the button swap is asserted right after the click, so it
                   ' must happen inside the Click handling itself.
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
                   ' Mensagens keeps every answered box in order, so three clicks must give
                   ' exactly three identical notices.
                   Assert.Equal({"Não disponível no momento", "Não disponível no momento", "Não disponível no momento"}, Mensagens)
                   ' None of these entries may embed a form in PanelMeio.
                   Assert.Null(Controle(Of Panel)(principal, "PanelMeio").Controls.OfType(Of Form).FirstOrDefault())
               End Sub)
    End Sub

    <Fact>
    Public Sub ArrastarPelaBarraDeTituloMoveAJanelaComOPonteiro()
        NaTela(Sub()
                   PrepararBancos()
                   ' The bare login form's handler closes it in Finally, so ShowDialog returns
                   ' even when the drag assertion fails. Respondendo then rethrows that failure.
                   Respondendo(Sub() Call New FormLogin().ShowDialog(),
                               Sub(f)
                                   Try
                                       ArrastarPor(Controle(Of Control)(f, "BarraTitulo"))
                                   Finally
                                       f.Close()
                                   End Try
                               End Sub)
                   ArrastarPor(Controle(Of Control)(AbrirPrincipal(), "PanelBarraTitulo"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Drags the window by barra as a user does, with xdotool on another thread while the UI thread
    ''' takes the events: the window follows the pointer's travel after the first move with the left
    ''' button held; a move with no button held then leaves it where it is.
    ''' </summary>
    Private Shared Sub ArrastarPor(barra As Control)
        Dim janela = barra.FindForm()
        Dim ultimoPonto As Point
        ' Each move's screen point is kept so the buttonless move below can be proven delivered.
        AddHandler barra.MouseMove, Sub(s, e) ultimoPonto = barra.PointToScreen(e.Location)
        ' The press is at (20,10) on the bar, a move of 5,5 starts the drag, and the release is
        ' 95,55 from the press. The window follows only the travel after that first move: 95-5 =
        ' 90 across and 55-5 = 50 down.
        Dim destino = janela.Location + New Size(90, 50)
        Dim ponto = barra.PointToScreen(New Point(20, 10))
        ' xdotool runs on a worker because the UI thread must keep pumping inside Esperar to
        ' receive the mouse events it generates.
        Dim arraste = Task.Run(Sub()
                                   Xdotool($"mousemove --sync {ponto.X} {ponto.Y} mousedown 1 mousemove --sync {ponto.X + 5} {ponto.Y + 5}")
                                   ' Gives the UI thread time to take the first move, which starts the drag.
                                   Threading.Thread.Sleep(500)
                                   Xdotool($"mousemove --sync {ponto.X + 95} {ponto.Y + 55} sleep 0.3 mouseup 1")
                               End Sub)
        Assert.True(Esperar(Function() arraste.IsCompleted AndAlso janela.Location = destino), "A janela ficou em " & janela.Location.ToString())

        ' This point is 25 further across and 10 further down than the release point.
        Dim solto = New Point(ponto.X + 120, ponto.Y + 60)
        Dim semBotao = Task.Run(Sub() Xdotool($"mousemove --sync {solto.X} {solto.Y}"))
        ' Waiting until ultimoPonto equals the new point shows the buttonless move was handled
        ' before the position is checked.
        Assert.True(Esperar(Function() semBotao.IsCompleted AndAlso ultimoPonto = solto))
        Assert.Equal(destino, janela.Location)
        Assert.True(janela.Visible)
    End Sub
End Class
