''' <summary>
''' Checks on the UI thread that the users button opens exactly one users form in the middle panel,
''' that the form lists logins with no password column, and that closing the form changes the
''' button's color.
''' </summary>
Public Class TesteUsuarios

    <Fact>
    Public Sub ListaOsUsuariosSemSenhaEFecharDevolveACorDoBotao()
        NaTela(Sub()
                   PrepararBancos()
                   Dim principal = AbrirPrincipal()
                   Dim botao = Controle(Of Button)(principal, "btnVerUser")
                   Clicar(botao)
                   ' Single fails the test unless the click placed exactly one users form in the
                   ' panel.
                   Dim usuarios = Controle(Of Panel)(principal, "PanelMeio").Controls.OfType(Of FormUsuarios).Single()
                   Dim grade = Controle(Of DataGridView)(usuarios, "DatagridViewUsuarios")
                   Dim logins = grade.Rows.Cast(Of DataGridViewRow).Select(Function(linha) CStr(linha.Cells("login").Value))
                   ' Order matters, because Assert.Equal compares the logins element by element.
                   Assert.Equal({"admin", "pedro"}, logins)
                   Assert.DoesNotContain(grade.Columns.Cast(Of DataGridViewColumn), Function(coluna) coluna.Name.ToLower() = "senha")
                   Assert.Equal(Color.FromArgb(145, 110, 21).ToArgb(), botao.BackColor.ToArgb())
                   Clicar(Controle(Of Button)(usuarios, "BtnFechar"))
                   Assert.Equal(Color.FromArgb(51, 51, 51).ToArgb(), botao.BackColor.ToArgb())
               End Sub)
    End Sub
End Class
