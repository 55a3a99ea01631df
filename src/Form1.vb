Imports System.Runtime.InteropServices

Public Class Form1
    Private activeButton As Button


    '-----------------------------------------------BARRA TITULO PERSONALIZADA E ARRASTAVEL------------------------------------------------------------------
    <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        ' The panel holds mouse capture while pressed. Releasing it first lets the window take the
        ' message below and have the system carry on the drag.
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    '-----------------------------------------------MENU RETRÁTIL--------------------------------------------------------------------------------------------
    Private Sub AbrirFormNoPanel(FormFilho As Object)
        If Me.PanelMeio.Controls.Count > 0 Then
            Me.PanelMeio.Controls.RemoveAt(0)
        End If
        Dim form As Form = TryCast(FormFilho, Form)
        form.TopLevel = False
        form.FormBorderStyle = FormBorderStyle.None
        form.Dock = DockStyle.Fill
        PanelMeio.Controls.Add(form)
        PanelMeio.Tag = form
        form.Show()
    End Sub

    Private Sub tmOCULTAR_Tick(sender As Object, e As EventArgs) Handles tmOCULTAR.Tick
        If Me.PanelMenu.Width <= 60 Then
            Me.tmOCULTAR.Enabled = False
        Else
            ' At 5 pixels per tick and the 15 ms interval set in the designer, collapsing 220 to
            ' 60 takes 32 ticks, about 0.5 s.
            Me.PanelMenu.Width = Me.PanelMenu.Width - 5
        End If
    End Sub

    Private Sub tmMOSTRAR_Tick(sender As Object, e As EventArgs) Handles tmMOSTRAR.Tick
        If Me.PanelMenu.Width >= 220 Then
            Me.tmMOSTRAR.Enabled = False
        Else
            Me.PanelMenu.Width = Me.PanelMenu.Width + 5
        End If
    End Sub

    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnMenu.Click
        ' Only the exact widths 220 and 60 start a timer, so clicks during an animation are
        ' ignored. This relies on the 160-pixel gap being a multiple of the 5-pixel step. With a
        ' step that doesn't divide 160, the width never lands on either value and the menu stops
        ' responding.
        If Me.PanelMenu.Width = 220 Then
            Me.tmOCULTAR.Enabled = True
        ElseIf Me.PanelMenu.Width = 60 Then
            Me.tmMOSTRAR.Enabled = True
        End If
    End Sub

    '-----------------------------------------------BOTÕES NORMAIS DA BARRA PERSONALIZADA--------------------------------------------------------------------
    Private Sub btnRestaurar_Click(sender As Object, e As EventArgs) Handles btnRestaurar.Click
        Me.WindowState = FormWindowState.Normal
        btnRestaurar.Visible = False
        btnMaximizar.Visible = True
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    '-----------------------------------------------FORMULARIO DO MENU---------------------------------------------------------------------------------------
    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Atualiza a posição do Label centralizado horizontalmente
        label6.Left = CInt((Me.ClientSize.Width - label6.Width) / 2)
    End Sub

    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar.Click
        btnMaximizar.Visible = False
        btnRestaurar.Visible = True
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        ' Exit closes every open form, including child screens in PanelMeio.
        Application.Exit()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using loginForm As New FormLogin()
            ' ShowDialog blocks until the login form closes. Only then are ControleAcesso.pNome
            ' and pAcessoPermitido read.
            loginForm.ShowDialog()

            lblStatus.Text = "Você está logado: " & vbCrLf & ControleAcesso.pNome

            ' Exibe a data e hora atual imediatamente ao carregar o formulário
            Timer1.Start()
            ' Timer1's interval isn't set in the designer, so it uses the default 100 ms. The
            ' first Tick comes only after that, so the labels are filled right away here.
            AtualizarDataHora()

            ' Verifica se o acesso foi permitido após o login
            If Not ControleAcesso.pAcessoPermitido Then
                Application.Exit()
                'OBS: Usuários não logados não terão acesso ao sistema.
            End If
        End Using
    End Sub
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Drops the reference to the highlighted button while the form closes.
        activeButton = Nothing
    End Sub


    '-----------------------------------------------FORMULARIO DO MENU MUDANÇA DE COR BTN ATIVO--------------------------------------------------------

    Private Sub ActivateButton(clickedButton As Button)
        'Função para mudar a cor do botão de acordo com sua ativação
        ' Se o botão ativo não for nulo, restaure sua cor original
        If activeButton IsNot Nothing Then
            ' 51,51,51 must match the menu buttons' BackColor in the designer. 145,110,21 matches
            ' their MouseDownBackColor and the accent strips.
            activeButton.BackColor = Color.FromArgb(51, 51, 51)
        End If

        ' Define o botão clicado como o botão ativo
        activeButton = clickedButton

        ' Altera a cor do botão clicado para indicar que está ativo
        activeButton.BackColor = Color.FromArgb(145, 110, 21)
    End Sub

    '-----------------------------------------------FORMULARIO DO MENU MUDANÇA ABERTURA DE FORMULARIOS (MENU) PARA A TELA PRINCIPAL---------------------------------

    Private Sub btnConsultarTorno_Click(sender As Object, e As EventArgs) Handles btnConsultarTorno.Click
        ActivateButton(btnConsultarTorno)

        Dim formFilho = New FormConsultaTorno()
        formFilho.TopLevel = False
        formFilho.FormBorderStyle = FormBorderStyle.None
        formFilho.Dock = DockStyle.Fill
        ' Clear also removes lblHora and lblDiaSemana, which the designer placed on PanelMeio.
        ' Timer1 still updates them while they are off the panel; closing the child puts them back.
        PanelMeio.Controls.Clear()
        PanelMeio.Controls.Add(formFilho)
        formFilho.Show()
        ' The handler goes on this instance only. Closing the child returns whatever button is
        ' active at that moment to the normal colour.
        AddHandler formFilho.FormClosed, AddressOf FormConsultaTornoClosed
    End Sub

    Private Sub btnVerUser_Click(sender As Object, e As EventArgs) Handles btnVerUser.Click
        ActivateButton(btnVerUser)

        Dim formFilho = New FormUsuarios()
        formFilho.TopLevel = False
        formFilho.FormBorderStyle = FormBorderStyle.None
        formFilho.Dock = DockStyle.Fill
        PanelMeio.Controls.Clear()
        PanelMeio.Controls.Add(formFilho)
        formFilho.Show()
        AddHandler formFilho.FormClosed, AddressOf FormUsuariosClosed
    End Sub

    '-----------------------------------------------FORMS EM ESPERA PARA IMPLEMENTARMOS FUTURAMENTE----------------------------------------------------------

    Private Sub btnConsultarDRASAFEN_Click(sender As Object, e As EventArgs) Handles btnConsultarDRASAFEN.Click
        ' These menu entries only show a notice and open no screen.
        MsgBox("Não disponível no momento")
    End Sub

    Private Sub btnCadastroTorno_Click(sender As Object, e As EventArgs) Handles btnCadastroTorno.Click
        MsgBox("Não disponível no momento")
    End Sub

    Private Sub btnCadastroDRASAFEN_Click(sender As Object, e As EventArgs) Handles btnCadastroDRASAFEN.Click
        MsgBox("Não disponível no momento")
    End Sub

    '-----------------------------------------------MUDANÇA DE COR DO BOTÃO "PAI" APÓS FECHAMENTO DE FORMS FILHOS DA TELA PRINCIPAL------------------------

    Private Sub FormConsultaTornoClosed(sender As Object, e As FormClosedEventArgs)
        ' Restaura a cor original do botão quando o formulário filho é fechado
        If activeButton IsNot Nothing Then
            activeButton.BackColor = Color.FromArgb(51, 51, 51)
        End If
        ' Puts back the clock that opening the child took off the panel.
        PanelMeio.Controls.AddRange({lblHora, lblDiaSemana})
    End Sub
    Private Sub FormUsuariosClosed(sender As Object, e As FormClosedEventArgs)
        ' Restaura a cor original do botão quando o formulário filho é fechado
        If activeButton IsNot Nothing Then
            activeButton.BackColor = Color.FromArgb(51, 51, 51)
        End If
        ' Puts back the clock that opening the child took off the panel.
        PanelMeio.Controls.AddRange({lblHora, lblDiaSemana})
    End Sub

    '-----------------------------------------------BOTÃO ESTATICO PERSONALIZADO LOGOFF/LED--------------------------------------------------------------------
    Private Sub label6_MouseMove(sender As Object, e As MouseEventArgs) Handles label6.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        ' Same drag as the title bar. Keep these message values identical to
        ' PanelBarraTitulo_MouseMove so both areas move the window alike.
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub label6_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles label6.MouseDoubleClick
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub lblStatus_Click(sender As Object, e As EventArgs) Handles lblStatus.Click
        Dim result As DialogResult = MessageBox.Show("Deseja realmente fazer logout?", "Confirmação de Logout", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            Me.Close()
            ' Restart launches a new instance, which runs Form1_Load and so shows the login again.
            Application.Restart()
            ' Restart da aplicação para logout
        End If
    End Sub

    '-----------------------------------BOTÃO ESTATICO PERSONALIZADO HORARIO(DIA_DA_SEMANA LEVEMENTE TRUCADO)----------------------------------------------------
    Private Sub AtualizarDataHora()
        ' Atualiza o texto dos labels com a data e hora atual
        Dim dataHoraAtual As DateTime = DateTime.Now

        ' Formato para a hora
        Dim horaFormatada As String = dataHoraAtual.ToString("HH:mm:ss")
        lblHora.Text = horaFormatada

        ' Formato para o dia da semana e a data
        Dim diaSemanaEData As String = dataHoraAtual.ToString("dddd, d 'de' MMMM 'de' yyyy", New System.Globalization.CultureInfo("pt-BR"))
        lblDiaSemana.Text = diaSemanaEData
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        AtualizarDataHora()
    End Sub

End Class
