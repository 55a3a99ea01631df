' Shared settings for opening the Access database kept in the Banco folder beside the executable.
Imports System.IO

Module ConexaoTorno
    Public pasta As String = Path.Combine(Application.StartupPath, "Banco")
    Public nomeBanco As String = "Cadastro de Castanhas Torno.accdb"

    Dim senha As String = "DB_PASSWORD_CASTANHAS"
    ''' <summary>
    ''' Built once when the module loads, so later changes to pasta or nomeBanco do not update it.
    ''' </summary>
    Public connT As String = "Provider=Microsoft.Jet.OleDb.4.0; Data Source=" & Path.Combine(pasta, nomeBanco) & ";Jet OLEDB:Database Password=" & senha
    Public tID As Long

End Module
