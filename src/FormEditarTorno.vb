' Edits one Torno record in a borderless window. On Load, the record whose id is in
' ConexaoTorno.tID is read into the text boxes. On save, Item and OP are checked first. Then a
' parameterized UPDATE writes the boxes back, stamped with the current time and
' ControleAcesso.pNome, and the consult form held in formConsultaTorno is told to show again. Both
' the load and the save open their own connection from ConexaoTorno.connT and close it in Finally.
' The window is dragged through the Win32 calls.
Imports System.Data.OleDb

Public Class FormEditarTorno
    ''' <summary>
    ''' Consult form shown again after a save; the caller must assign it before the save button is
    ''' used, since btnCadastrar_Click dereferences it without a null check.
    ''' </summary>
    Public formConsultaTorno As FormConsultaTorno

    ''' ... Barra de titulo ... ''
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    ''' <summary>
    ''' Releasing capture and sending WM_SYSCOMMAND with the move-by-caption code hands the drag to
    ''' Windows, so the form moves with the mouse; only the left button starts it.
    ''' </summary>
    Private Sub BarraTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub EditarTorno()
        Dim conn As OleDbConnection = Nothing
        ' DATA is always overwritten with the save time, formatted as day/month/year and 24-hour
        ' time; the loaded value in txtData is not written back.
        Dim dataAtual As String = DateTime.Now.ToString("dd/MM/yyyy HH:mm")
        Try
            conn = New OleDbConnection(ConexaoTorno.connT)
            conn.Open()

            Dim sql = "UPDATE Torno SET Item=@item, OP=@op, [Ø]=@diametro, Pega=@pega, [PRESSAO PLACA]=@pressaoPlaca, [RPM MÁX]=@rpmMax, PESO=@peso, [Nº MAQ]=@nMaquina, ESPECIAL=@especial, COMPONENTES=@componentes, PONTO=@ponto, [PRESSAO PONTO]=@pressaoPonto, DATA=@data, RESP=@resp, OBS=@obs, MAQ=@maquina, [COD NORMELIN]=@codNormelin WHERE Código=@codigo"
            Using cmd As New OleDbCommand(sql, conn)
                cmd.Parameters.AddWithValue("@item", Me.txtItem.Text)
                cmd.Parameters.AddWithValue("@op", Me.txtOP.Text)
                cmd.Parameters.AddWithValue("@diametro", Me.txtDiametro.Text)
                cmd.Parameters.AddWithValue("@pega", Me.txtPega.Text)
                cmd.Parameters.AddWithValue("@pressaoPlaca", Me.txtPressaoPlaca.Text)
                cmd.Parameters.AddWithValue("@rpmMax", Me.txtRPM.Text)
                cmd.Parameters.AddWithValue("@peso", Me.txtPeso.Text)
                cmd.Parameters.AddWithValue("@nMaquina", Me.txtNMaquina.Text)
                cmd.Parameters.AddWithValue("@especial", Me.txtEspecial.Text)
                cmd.Parameters.AddWithValue("@componentes", Me.txtComponentes.Text)
                cmd.Parameters.AddWithValue("@ponto", Me.txtPonto.Text)
                cmd.Parameters.AddWithValue("@pressaoPonto", Me.txtPressaoPonto.Text)
                cmd.Parameters.AddWithValue("@data", dataAtual)
                ' RESP comes from the logged-in user, not from txtResp, so the loaded responsible
                ' is replaced on every save.
                cmd.Parameters.AddWithValue("@resp", ControleAcesso.pNome)
                cmd.Parameters.AddWithValue("@obs", Me.txtObs.Text)
                cmd.Parameters.AddWithValue("@maquina", Me.txtTipoMaquina.Text)
                cmd.Parameters.AddWithValue("@codNormelin", Me.txtCodNormelin.Text)
                ' CLng throws on an empty or non-numeric id, for example after a failed load; the
                ' Catch then shows the message and nothing is updated.
                cmd.Parameters.AddWithValue("@codigo", CLng(Me.txtid.Text))
                cmd.ExecuteNonQuery()
            End Using
            MsgBox("Torno editado com sucesso.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            ' Fields are cleared and the form closed only on success; on failure they stay filled
            ' so the user can retry.
            LimparCampos()
            Me.Close()
        Catch ex As Exception
            MsgBox("Falha ao editar torno: " & ex.Message)
        Finally
            ' conn is Nothing if the connection constructor threw, hence the check.
            If conn IsNot Nothing Then conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills every text box, including txtid, from the row with Código equal to id; a NULL column
    ''' becomes "". If no row matches, the boxes keep their designer values and no message appears.
    ''' </summary>
    Private Sub CarregaTornoID(id As Long)
        Dim conn As OleDbConnection = Nothing

        Try
            conn = New OleDbConnection(ConexaoTorno.connT)
            conn.Open()

            Dim sql As String = "SELECT [Código], Item, OP, [Ø], Pega, [PRESSAO PLACA], [RPM MÁX], PESO, [Nº MAQ], ESPECIAL,COMPONENTES, PONTO, [PRESSAO PONTO], DATA, RESP, OBS, MAQ, [COD NORMELIN]  FROM Torno WHERE [Código]=@id"
            Using cmd As New OleDbCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", id)
                Using dr As OleDbDataReader = cmd.ExecuteReader
                    If dr.HasRows Then
                        ' Only the first row returned is read.
                        If dr.HasRows AndAlso dr.Read Then
                            txtid.Text = If(dr.IsDBNull(dr.GetOrdinal("Código")), "", dr("Código").ToString)
                            txtItem.Text = If(dr.IsDBNull(dr.GetOrdinal("Item")), "", dr("Item").ToString)
                            txtOP.Text = If(dr.IsDBNull(dr.GetOrdinal("OP")), "", dr("OP").ToString)
                            txtDiametro.Text = If(dr.IsDBNull(dr.GetOrdinal("Ø")), "", dr("Ø").ToString)
                            txtPega.Text = If(dr.IsDBNull(dr.GetOrdinal("Pega")), "", dr("Pega").ToString)
                            txtPressaoPlaca.Text = If(dr.IsDBNull(dr.GetOrdinal("PRESSAO PLACA")), "", dr("PRESSAO PLACA").ToString)
                            txtRPM.Text = If(dr.IsDBNull(dr.GetOrdinal("RPM MÁX")), "", dr("RPM MÁX").ToString)
                            txtPeso.Text = If(dr.IsDBNull(dr.GetOrdinal("PESO")), "", dr("PESO").ToString)
                            txtNMaquina.Text = If(dr.IsDBNull(dr.GetOrdinal("Nº MAQ")), "", dr("Nº MAQ").ToString)
                            txtEspecial.Text = If(dr.IsDBNull(dr.GetOrdinal("ESPECIAL")), "", dr("ESPECIAL").ToString)
                            txtComponentes.Text = If(dr.IsDBNull(dr.GetOrdinal("COMPONENTES")), "", dr("COMPONENTES").ToString)
                            txtPonto.Text = If(dr.IsDBNull(dr.GetOrdinal("PONTO")), "", dr("PONTO").ToString)
                            txtPressaoPonto.Text = If(dr.IsDBNull(dr.GetOrdinal("PRESSAO PONTO")), "", dr("PRESSAO PONTO").ToString)
                            txtData.Text = If(dr.IsDBNull(dr.GetOrdinal("DATA")), "", dr("DATA").ToString)
                            txtResp.Text = If(dr.IsDBNull(dr.GetOrdinal("RESP")), "", dr("RESP").ToString)
                            txtObs.Text = If(dr.IsDBNull(dr.GetOrdinal("OBS")), "", dr("OBS").ToString)
                            txtTipoMaquina.Text = If(dr.IsDBNull(dr.GetOrdinal("MAQ")), "", dr("MAQ").ToString)
                            txtCodNormelin.Text = If(dr.IsDBNull(dr.GetOrdinal("COD NORMELIN")), "", dr("COD NORMELIN").ToString)
                        End If
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' On failure the form still opens, with txtid unset, so a later save fails at the CLng
            ' conversion.
            MsgBox("Falha ao carregar: " & ex.Message)
        Finally
            If conn IsNot Nothing Then conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks Item, then OP. The first empty one gets a message and the focus, and False is
    ''' returned. Spaces count as filled, and no other field is checked.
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
        If ValidarForm() = True Then
            EditarTorno()
            ' Runs whether or not the update succeeded, and after EditarTorno may already have
            ' closed this form; the field is still readable then.
            Me.formConsultaTorno.MostrarForm()
        End If
    End Sub

    ''' <summary>
    ''' txtid is not cleared, only the data fields.
    ''' </summary>
    Private Sub LimparCampos()
        txtItem.Text = ""
        txtOP.Text = ""
        txtDiametro.Text = ""
        txtPega.Text = ""
        txtPressaoPlaca.Text = ""
        txtRPM.Text = ""
        txtPeso.Text = ""
        txtNMaquina.Text = ""
        txtEspecial.Text = ""
        txtComponentes.Text = ""
        txtPonto.Text = ""
        txtPressaoPonto.Text = ""
        txtData.Text = ""
        txtResp.Text = ""
        txtObs.Text = ""
        txtTipoMaquina.Text = ""
        txtCodNormelin.Text = ""
    End Sub

    Private Sub FormEditarTorno_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ConexaoTorno.tID must be set before this form is shown, because it selects the record to
        ' load.
        CarregaTornoID(ConexaoTorno.tID)
    End Sub

    ''' <summary>
    ''' Gives label6 the same drag behaviour as the title bar.
    ''' </summary>
    Private Sub label6_MouseMove(sender As Object, e As MouseEventArgs) Handles label6.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
End Class
