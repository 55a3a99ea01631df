Imports System.IO

''' <summary>
''' Application.Restart starts the running process again, which here would be the test host, so
''' logging out is tried on the program itself, driven through its windows with xdotool.
''' </summary>
Public Class TesteLogout

    Private Shared Function Janela(titulo As String) As String
        Dim relogio = Stopwatch.StartNew()
        Dim achada = ""
        While achada = "" AndAlso relogio.Elapsed.TotalSeconds < 30
            Threading.Thread.Sleep(200)
            achada = Xdotool("search --onlyvisible --name """ & titulo & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
        End While
        Assert.False(String.IsNullOrEmpty(achada), "Nenhuma janela " & titulo)
        Return achada
    End Function

    <Fact>
    Public Sub LogoutConfirmadoReiniciaNoLogin()
        Dim banco = PrepararBancos()
        Dim pasta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(pasta, "Banco"))
        For Each arquivo In Directory.GetFiles(Path.GetDirectoryName(GetType(Form1).Assembly.Location))
            File.Copy(arquivo, Path.Combine(pasta, Path.GetFileName(arquivo)))
        Next
        File.Copy(BancoUsuarios, Path.Combine(pasta, "Banco", "Usuarios.accdb"))
        File.Copy(banco, Path.Combine(pasta, "Banco", "Cadastro de Castanhas Torno.accdb"))
        Dim programa = Path.Combine(pasta, "ProcessoTornoDRASAFEN.exe")
        Dim primeiro = Process.Start(New ProcessStartInfo("mono", """" & programa & """") With {.UseShellExecute = False})
        Try
            Xdotool("windowfocus --sync " & Janela("Login de Usuario"))
            Xdotool("type --delay 20 admin")
            Xdotool("key Return")
            Xdotool("type --delay 20 segredo")
            Xdotool("key Return")
            ' Mono gives each control a window of its own, named by its text: this is lblStatus.
            Xdotool("mousemove --sync --window " & Janela("logado") & " 110 38 click 1")
            Xdotool("windowfocus --sync " & Janela("de Logout"))
            Xdotool("key Return")
            Assert.True(primeiro.WaitForExit(30000))
            Janela("Login de Usuario")
        Finally
            Process.Start("pkill", "-f """ & programa & """").WaitForExit()
        End Try
    End Sub
End Class
