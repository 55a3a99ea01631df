''' <summary>
''' Tests of the lathe register opened from the main window: its list, the search, and the new, edit
''' and delete forms. AbrirConsulta logs in, opens the list inside PanelMeio and waits for its first
''' two loads, so later assertions see a settled grid. The tests change the database file directly
''' with Executar and wait for the periodic reload to show the change. Modal forms are filled in
''' Respondendo handlers. Each message box text is checked in order through Mensagens, and the file
''' is read back to confirm what was written.
''' </summary>
Public Class TesteTorno

    ''' <summary>Opens the lathe list from the main window's menu and waits for its loads.</summary>
    Private Shared Function AbrirConsulta(linhas As Integer) As DataGridView
        Dim principal = AbrirPrincipal()
        Clicar(Controle(Of Button)(principal, "btnConsultarTorno"))
        Dim consulta = Controle(Of Panel)(principal, "PanelMeio").Controls.OfType(Of FormConsultaTorno).Single()
        Dim grade = Controle(Of DataGridView)(consulta, "DatagridViewConsultaTorno")
        ' Load and the first tick of the 10 s timer each load the list once.
        Dim cargas = If(grade.DataSource Is Nothing, 0, 1)
        AddHandler grade.DataSourceChanged, Sub() cargas += 1
        ' The row count must also match the seeded rows, for example 2 for two inserts, before the
        ' grid is handed back.
        Assert.True(Esperar(Function() cargas = 2 AndAlso grade.Rows.Count = linhas))
        Return grade
    End Function

    Private Shared Function Itens(grade As DataGridView) As IEnumerable(Of String)
        ' ToList takes a snapshot, so a later reload cannot change what an assertion is comparing.
        Return grade.Rows.Cast(Of DataGridViewRow).Select(Function(linha) CStr(linha.Cells("Item").Value)).ToList()
    End Function

    Private Shared Sub Selecionar(grade As DataGridView, item As String)
        ' Setting CurrentCell selects the row as a click would. Single fails if the item is absent
        ' or repeated.
        grade.CurrentCell = grade.Rows.Cast(Of DataGridViewRow).Single(Function(linha) CStr(linha.Cells("Item").Value) = item).Cells("Item")
    End Sub

    <Fact>
    Public Sub ListaPorItemEAtualizaQuandoOBancoMuda()
        NaTela(Sub()
                   ' B200 is inserted before A100, so the expected order shows that the list sorts
                   ' by Item.
                   Dim banco = PrepararBancos("INSERT INTO Torno (Item, OP, [COD NORMELIN]) VALUES ('B200', '10', 'N1'), ('A100', '20', 'N2')")
                   Dim grade = AbrirConsulta(2)
                   Assert.Equal({"A100", "B200"}, Itens(grade))
                   ' Código must be hidden. PRESSAO PLACA keeps its column name but shows a
                   ' different header.
                   Assert.False(grade.Columns("Código").Visible)
                   Assert.Equal("N2", grade.Rows(0).Cells("COD NORMELIN").Value)
                   Assert.Equal("Pressao da Placa", grade.Columns("PRESSAO PLACA").HeaderText)
                   ' As text, 0050 sorts before A100, and nothing here touches the grid, so only
                   ' the timed reload can bring the row in.
                   Executar(banco, "INSERT INTO Torno (Item, OP) VALUES ('0050', '5')")
                   Assert.True(Esperar(Function() Itens(grade).SequenceEqual({"0050", "A100", "B200"})))
                   Assert.Empty(Mensagens)
               End Sub)
    End Sub

    <Fact>
    Public Sub PesquisaFiltraComAspasEPorcentoLiterais()
        NaTela(Sub()
                   ' The OBS values make % and quotes meaningful: 50% must match only "50% mais",
                   ' not "500 pecas", so % is taken as a literal character.
                   Dim banco = PrepararBancos("INSERT INTO Torno (Item, OP, OBS) VALUES ('A100', '1', '50% mais'), ('B200', '2', '500 pecas'), ('C300', '3', 'd''agua')")
                   Dim grade = AbrirConsulta(3)
                   Dim pesquisa = Controle(Of TextBox)(grade.FindForm(), "txtPesquisa")
                   pesquisa.Text = "50%"
                   ' Filtering must already have happened when Text is set, since this is asserted
                   ' with no wait.
                   Assert.Equal({"A100"}, Itens(grade))
                   pesquisa.Text = "d'ag"
                   Assert.Equal({"C300"}, Itens(grade))
                   ' The reload that a change in the database brings keeps the search.
                   Executar(banco, "INSERT INTO Torno (Item, OP, OBS) VALUES ('D400', '4', 'd''agua fria'), ('E500', '5', 'seco')")
                   ' D400 also contains d'ag but E500 does not, so 2 rows remain. On failure the
                   ' message lists the items shown.
                   Assert.True(Esperar(Function() grade.Rows.Count = 2), String.Join(",", Itens(grade)))
                   Assert.Equal({"C300", "D400"}, Itens(grade))
                   pesquisa.Text = "[*"
                   ' Brackets and asterisks are taken literally too, so this text matches no row.
                   Assert.Empty(Itens(grade))
                   pesquisa.Text = ""
                   ' Clearing the search brings back all five rows in item order.
                   Assert.Equal({"A100", "B200", "C300", "D400", "E500"}, Itens(grade))
               End Sub)
    End Sub

    <Fact>
    Public Sub CadastroExigeItemEOperacaoEGravaComOResponsavel()
        NaTela(Sub()
                   Dim banco = PrepararBancos("INSERT INTO Torno (Item, OP) VALUES ('A100', '20')")
                   Dim grade = AbrirConsulta(1)
                   Respondendo(Sub() Clicar(Controle(Of Button)(grade.FindForm(), "btnNovo")),
                               Sub(f)
                                   Dim cadastrar = Controle(Of Button)(f, "btnCadastrar")
                                   ' The first click, with every box empty, must stop at the
                                   ' missing item. The second click, with only Item set, must stop
                                   ' at the missing operation.
                                   Clicar(cadastrar)
                                   Controle(Of TextBox)(f, "txtItem").Text = "D400"
                                   Clicar(cadastrar)
                                   Controle(Of TextBox)(f, "txtOP").Text = "30"
                                   Controle(Of TextBox)(f, "txtCodNormelin").Text = "N9"
                                   ' An insert that the database refuses leaves the form open with what was typed.
                                   Executar(banco, "CREATE TRIGGER recusa BEFORE INSERT ON Torno BEGIN SELECT RAISE(ABORT, 'recusado'); END")
                                   Clicar(cadastrar)
                                   ' The form stays open with D400 still typed after the refused
                                   ' insert, and the final click then succeeds once the trigger is
                                   ' dropped.
                                   Assert.True(f.Visible)
                                   Assert.Equal("D400", Controle(Of TextBox)(f, "txtItem").Text)
                                   Executar(banco, "DROP TRIGGER recusa")
                                   Clicar(cadastrar)
                               End Sub)
                   ' The third text is SQLite's message for RAISE(ABORT) after an ERRO: prefix.
                   ' The success message appears only once, for the last click.
                   Assert.Equal({"Informe o item.", "Informe a operacao.", "ERRO: Abort due to constraint violation" & vbCrLf & "recusado", "Dados inseridos com sucesso!"}, Mensagens)
                   Assert.True(Esperar(Function() grade.Rows.Count = 2))
                   ' RESP must hold the logged-in user's name, which no box on the form supplies.
                   Assert.Equal("Ana Souza|N9|30", Executar(banco, "SELECT RESP || '|' || [COD NORMELIN] || '|' || OP FROM Torno WHERE Item = 'D400'"))
                   ' Only the first 10 characters are compared, so a time part may follow the
                   ' day/month/year date.
                   Assert.Equal(Date.Now.ToString("dd/MM/yyyy"), CStr(Executar(banco, "SELECT DATA FROM Torno WHERE Item = 'D400'")).Substring(0, 10))
               End Sub)
    End Sub

    <Fact>
    Public Sub EdicaoCarregaORegistroSelecionadoEGravaAAlteracao()
        NaTela(Sub()
                   ' Both rows start with RESP Outro, so the edit shows RESP replaced on the
                   ' edited row and kept on the other one.
                   Dim banco = PrepararBancos("INSERT INTO Torno (Item, OP, [COD NORMELIN], RESP) VALUES ('A100', '20', 'N2', 'Outro'), ('B200', '10', 'N1', 'Outro')")
                   Dim grade = AbrirConsulta(2)
                   Selecionar(grade, "B200")
                   Dim carregado As String = Nothing
                   Respondendo(Sub() Clicar(Controle(Of Button)(grade.FindForm(), "btnEditar")),
                               Sub(f)
                                   Dim txtItem = Controle(Of TextBox)(f, "txtItem")
                                   ' This is read before any change, to prove the form was loaded
                                   ' from the selected row, B200 with N1.
                                   carregado = txtItem.Text & "|" & Controle(Of TextBox)(f, "txtCodNormelin").Text
                                   txtItem.Text = ""
                                   ' With Item blanked, the edit must refuse with the same
                                   ' validation message as a new record.
                                   Clicar(Controle(Of Button)(f, "btnCadastrar"))
                                   txtItem.Text = "B200"
                                   Controle(Of TextBox)(f, "txtOP").Text = "99"
                                   Clicar(Controle(Of Button)(f, "btnCadastrar"))
                               End Sub)
                   Assert.Equal("B200|N1", carregado)
                   Assert.Equal({"Informe o item.", "Torno editado com sucesso."}, Mensagens)
                   Assert.Equal("99|Ana Souza", Executar(banco, "SELECT OP || '|' || RESP FROM Torno WHERE Item = 'B200'"))
                   ' A100 is unchanged, so the update touched only the selected row.
                   Assert.Equal("20|Outro", Executar(banco, "SELECT OP || '|' || RESP FROM Torno WHERE Item = 'A100'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ApagarRemoveORegistroSelecionadoAposConfirmacao()
        NaTela(Sub()
                   Dim banco = PrepararBancos("INSERT INTO Torno (Item, OP) VALUES ('A100', '20'), ('B200', '10')")
                   Dim grade = AbrirConsulta(2)
                   Selecionar(grade, "B200")
                   ' Yes answers the confirmation box. Every other box has a single button, which
                   ' Atender clicks instead.
                   Respondendo(Sub() Clicar(Controle(Of Button)(grade.FindForm(), "btnApagar")), resposta:="Yes")
                   Assert.Equal({"Tem certeza de que deseja apagar?", "Item apagado com sucesso!"}, Mensagens)
                   ' The file is checked before the grid: group_concat over the whole table shows
                   ' that only A100 is left.
                   Assert.Equal("A100", Executar(banco, "SELECT group_concat(Item) FROM Torno"))
                   Assert.True(Esperar(Function() Itens(grade).SequenceEqual({"A100"})))
               End Sub)
    End Sub

    <Fact>
    Public Sub SemSelecaoEditarEApagarAvisam()
        NaTela(Sub()
                   PrepararBancos()
                   ' AbrirConsulta(0) waits for an empty list, so no row is current when the
                   ' buttons are clicked.
                   Dim consulta = AbrirConsulta(0).FindForm()
                   Clicar(Controle(Of Button)(consulta, "btnEditar"))
                   Clicar(Controle(Of Button)(consulta, "btnApagar"))
                   Assert.Equal({"Selecione um item para editar.", "Selecione um item para apagar."}, Mensagens)
               End Sub)
    End Sub
End Class
