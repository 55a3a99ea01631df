Imports System.Data.OleDb

''' <summary>
''' Lista os usuários da tabela Usuarios, sem a coluna senha. Aberto por Form1.btnVerUser dentro de PanelMeio.
''' </summary>
Public Class FormUsuarios
    Private Sub BtnFechar_Click(sender As Object, e As EventArgs) Handles BtnFechar.Click
        Close()
    End Sub

    Private Sub FormUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MostrarUsuarios()
        DatagridViewUsuarios.ClearSelection()
    End Sub

    Private Sub MostrarUsuarios()
        ' A senha nunca é lida para a lista.
        Dim sql As String = "SELECT id, login, nome, ativo, administrador FROM Usuarios ORDER BY login"
        Try
            Using connn As New OleDbConnection(conn)
                connn.Open()
                Using adapter As New OleDbDataAdapter(sql, connn)
                    Dim tabela As New DataTable()
                    adapter.Fill(tabela)
                    DatagridViewUsuarios.DataSource = tabela
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Falha ao carregar: " & ex.Message)
        End Try
    End Sub
End Class
