' Holds the signed-in user's identity and access flags as global state, plus connection settings
' for the user database in the Banco folder.
Imports System.IO

Module ControleAcesso
    Public pIdUsuario As Integer
    Public pNomeUsuario As String
    Public pAdministrador As Boolean

    Public pNome As String
    Public pID As Long

    Public sistema As String = "Controle de Acesso"
    Dim pasta As String = Path.Combine(Application.StartupPath, "Banco")
    Dim nomeBanco As String = "Usuarios.accdb"
    Dim caminhoBanco As String = Path.Combine(pasta, nomeBanco)
    Dim senha As String = "DB_PASSWORD_USUARIOS"
    ''' <summary>
    ''' Field initializers run in the order they are written, so pasta and caminhoBanco are already
    ''' set when this string is built.
    ''' </summary>
    Public conn As String = "Provider=Microsoft.Jet.OleDb.4.0; Data Source=" & caminhoBanco & ";Jet OLEDB:Database Password=" & senha

    Public pAcessoPermitido = False

End Module
