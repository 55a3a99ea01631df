Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text

Public Class FormLogin
    ' Constantes para representar os valores de Ativo e Inativo
    Private Const ATIVO As String = "S"
    Private Const INATIVO As String = "N"

    Private Sub BarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles BarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        ' Capture is released first so the system command sent next can take over the mouse and
        ' move the form while the left button is held down.
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub txtLogin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLogin.KeyPress
        ' Enter in the login box only moves focus to the password box. It never submits the form.
        If e.KeyChar = Chr(Keys.Enter) Then
            txtSenha.Select()
        End If
    End Sub

    Private Sub txtSenha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSenha.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ' PerformClick runs the same btnLogin_Click path as a mouse click, so validation
            ' happens in one place.
            btnLogin.PerformClick()
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        ' The form closes only after a successful validation. On any failure it stays open for
        ' another attempt, and the caller reads the outcome from the p* variables set in
        ' ValidarUsuario.
        If Not ValidarUsuario() Then Return
        Close()
    End Sub

    ''' <summary>
    ''' Returns True only when a row matches the login, its ativo flag is ATIVO and the hashes
    ''' match. Every other outcome, including an exception, shows a message and returns False.
    ''' </summary>
    Private Function ValidarUsuario() As Boolean
        Dim sql As String = "SELECT * FROM Usuarios WHERE Login=@login"
        Dim resultado As Boolean = False

        Dim login As String = txtLogin.Text
        ' The typed password is hashed before the lookup. The senha column must therefore hold the
        ' Base64 SHA-256 text produced by CriptografarSenhaSHA256.
        Dim senha As String = CriptografarSenhaSHA256(txtSenha.Text)
        Try
            Using connn As New OleDbConnection(conn)
                connn.Open()
                Using comando As New OleDbCommand(sql, connn)
                    ' OleDb binds parameters by position, not by name, so this single value fills
                    ' the one placeholder in sql.
                    comando.Parameters.AddWithValue("@login", login)

                    Using reader As OleDbDataReader = comando.ExecuteReader()
                        If reader.HasRows Then
                            ' Only the first returned row is examined, even if several rows share
                            ' the login.
                            If reader.Read() Then
                                ' Verifica se o usuário está ativo antes de verificar a senha
                                If reader("ativo").ToString() = ATIVO Then
                                    Dim senhaArmazenada As String = reader("senha").ToString()
                                    ' Verifica a senha usando a função VerificarSenha
                                    If VerificarSenha(senha, senhaArmazenada) Then
                                        ' These shared values are assigned only on success. A
                                        ' failed attempt leaves them as they were.
                                        pIdUsuario = CInt(reader("id"))
                                        pNomeUsuario = CStr(reader("login"))
                                        pNome = CStr(reader("nome"))
                                        pAdministrador = reader("administrador").ToString() = ATIVO
                                        pAcessoPermitido = True
                                        resultado = True
                                    Else
                                        MsgBox("Senha incorreta.", MsgBoxStyle.Exclamation, sistema)
                                    End If
                                Else
                                    MsgBox("O usuário está Desativado.", MsgBoxStyle.Exclamation, sistema)
                                End If
                            End If
                        Else
                            MsgBox("Usuário não encontrado.", MsgBoxStyle.Exclamation, sistema)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Falha: " & ex.Message, MsgBoxStyle.Exclamation, sistema)
        End Try
        Return resultado
    End Function

    Private Function VerificarSenha(senhaDigitada As String, senhaArmazenada As String) As Boolean
        ' Ordinal comparison is case-sensitive, which Base64 text requires: "abc=" and "ABC="
        ' encode different bytes.
        Return String.Equals(senhaDigitada, senhaArmazenada, StringComparison.Ordinal)
    End Function

    Private Function CriptografarSenhaSHA256(senha As String) As String
        Dim sha256 As New SHA256CryptoServiceProvider()
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(senha)
        bytes = sha256.ComputeHash(bytes)
        ' SHA-256 always yields 32 bytes, so the result is always 44 Base64 characters ending in
        ' "=".
        Dim senhaCriptografada As String = Convert.ToBase64String(bytes)
        Return senhaCriptografada
    End Function

    ''' <summary>
    ''' Dragging this label moves the form the same way the title bar does.
    ''' </summary>
    Private Sub label6_MouseMove(sender As Object, e As MouseEventArgs) Handles label6.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub BtnFechar_Click(sender As Object, e As EventArgs) Handles BtnFechar.Click
        Close()
    End Sub
    Private Sub FormLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Focus starts in the login box so the user can type at once.
        txtLogin.Select()
    End Sub

    ' Importe os métodos necessários para mover o formulário
    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    ''' <summary>
    ''' Declared as a Sub, so the value SendMessage returns is discarded.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

End Class
