' A borderless Windows Forms dialog collects the fields of one Torno record and inserts them as a
' new row through OleDb. The title bar and label6 both let the user drag the window. On Cadastrar,
' ValidarForm runs first, then SalvarTorno, and then the linked consultation form's MostrarForm is
' called. The date and the responsible name are filled in by the code, not typed by the user.
Imports System.Data.OleDb

Public Class FormCadastroTorno

    ''' <summary>
    ''' Releasing mouse capture before the move message lets Windows take over the drag.
    ''' </summary>
    <Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(hWnd As System.IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)
    End Sub

    ''' <summary>
    ''' This must be assigned before Cadastrar is clicked, because btnCadastrar_Click calls
    ''' MostrarForm on it without checking for Nothing.
    ''' </summary>
    Public formConsultaTorno As FormConsultaTorno 'Variavel para conter obj do form principal

    ''' <summary>
    ''' Drags the form only while the left button is held over the bar.
    ''' </summary>
    Private Sub BarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles BarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        ' &H112 is WM_SYSCOMMAND and &HF012 asks for a window move, so the form follows the mouse
        ' as if its caption were grabbed.
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    ''' <summary>
    ''' Button1 and Cancelar both close the dialog without saving anything.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All seventeen boxes are cleared, including txtData and txtResp, which SalvarTorno never
    ''' reads.
    ''' </summary>
    Private Sub LimparCampos()
        Me.txtItem.Text = ""
        Me.txtOP.Text = ""
        Me.txtDiametro.Text = ""
        Me.txtPega.Text = ""
        Me.txtPressaoPlaca.Text = ""
        Me.txtRPM.Text = ""
        Me.txtPeso.Text = ""
        Me.txtNMaquina.Text = ""
        Me.txtEspecial.Text = ""
        Me.txtComponentes.Text = ""
        Me.txtPonto.Text = ""
        Me.txtPressaoPonto.Text = ""
        Me.txtData.Text = ""
        Me.txtResp.Text = ""
        Me.txtObs.Text = ""
        Me.txtTipoMaquina.Text = ""
        Me.txtCodNormelin.Text = ""
    End Sub

    ''' <summary>
    ''' label6 acts as a second drag handle, using the same logic as the title bar.
    ''' </summary>
    Private Sub label6_MouseMove(sender As Object, e As MouseEventArgs) Handles label6.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    ''' <summary>
    ''' Only item and OP are required, and they are checked in that order; the first empty one gets
    ''' a message and the focus. Text made of spaces counts as filled.
    ''' </summary>
    Private Function ValidarForm() As Boolean

        If txtItem.Text = "" Then
            MsgBox("Informe o item.")
            txtItem.Focus()
            Return False
        ElseIf txtOP.Text = "" Then
            MsgBox("Informe a operacao.")
            txtOP.Focus()
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub btnCadastrar_Click(sender As Object, e As EventArgs) Handles btnCadastrar.Click
        If ValidarForm() Then
            SalvarTorno()
            ' This runs whether the insert succeeded or failed, because SalvarTorno shows its own
            ' errors and returns nothing.
            formConsultaTorno.MostrarForm()
        End If

    End Sub

    Private Sub SalvarTorno()
        ' OleDb binds parameters by position and ignores their names, so the AddWithValue calls
        ' below must follow the order of the VALUES list.
        Dim SQL_INSERT As String = "INSERT INTO Torno " &
                               "(Item, OP, [Ø], Pega, [PRESSAO PLACA], [RPM MÁX], PESO, [Nº MAQ], ESPECIAL, " &
                               "COMPONENTES, PONTO, [PRESSAO PONTO], DATA, RESP, OBS, MAQ, [COD NORMELIN]) " &
                               "VALUES (@Item, @OP, @Diametro, @Pega, @PressaoPlaca, @RPM, @Peso, " &
                               "@NMaquina, @Especial, @Componentes, @Ponto, @PressaoPonto, @Data, " &
                               "@Resp, @Obs, @Maquina, @CodNormelin)"
        ' The date is stored as text in day/month/year hour:minute form with a 24-hour clock.
        Dim dataAtual As String = DateTime.Now.ToString("dd/MM/yyyy HH:mm")

        Using conn As New OleDbConnection(ConexaoTorno.connT)
            Try
                conn.Open()

                Using cmd As New OleDbCommand(SQL_INSERT, conn)
                    cmd.Parameters.AddWithValue("@Item", txtItem.Text)
                    cmd.Parameters.AddWithValue("@OP", txtOP.Text)
                    cmd.Parameters.AddWithValue("@Diametro", txtDiametro.Text)
                    cmd.Parameters.AddWithValue("@Pega", txtPega.Text)
                    cmd.Parameters.AddWithValue("@PressaoPlaca", txtPressaoPlaca.Text)
                    cmd.Parameters.AddWithValue("@RPM", txtRPM.Text)
                    cmd.Parameters.AddWithValue("@Peso", txtPeso.Text)
                    cmd.Parameters.AddWithValue("@NMaquina", txtNMaquina.Text)
                    cmd.Parameters.AddWithValue("@Especial", txtEspecial.Text)
                    cmd.Parameters.AddWithValue("@Componentes", txtComponentes.Text)
                    cmd.Parameters.AddWithValue("@Ponto", txtPonto.Text)
                    cmd.Parameters.AddWithValue("@PressaoPonto", txtPressaoPonto.Text)
                    cmd.Parameters.AddWithValue("@Data", dataAtual)
                    ' The responsible name comes from ControleAcesso.pNome, not from the txtResp
                    ' box.
                    cmd.Parameters.AddWithValue("@Resp", ControleAcesso.pNome)
                    cmd.Parameters.AddWithValue("@Obs", txtObs.Text)
                    ' txtTipoMaquina fills the MAQ column, while txtNMaquina fills [Nº MAQ].
                    cmd.Parameters.AddWithValue("@Maquina", txtTipoMaquina.Text)
                    cmd.Parameters.AddWithValue("@CodNormelin", txtCodNormelin.Text)
                    cmd.ExecuteNonQuery()
                End Using

                conn.Close()
                MessageBox.Show("Dados inseridos com sucesso!")
                LimparCampos()
                ' The dialog closes only on success; any exception skips these steps.
                Me.Close()

            Catch ex As Exception
                ' The form stays open with the entered values.
                MessageBox.Show("ERRO: " & ex.Message)
            End Try
        End Using
    End Sub

End Class
