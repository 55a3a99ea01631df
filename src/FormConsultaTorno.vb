' Shows the rows of the Torno table from an OleDb database in a grid, with a text search, delete,
' and buttons that open the create and edit dialogs. A thread-pool timer checks the database
' file's last write time every 10 seconds and, when it changes, posts MostrarForm back to the UI
' thread through the context captured in the constructor. MostrarForm fills a DataTable off the UI
' thread, binds it, then reapplies the column layout and the current search text. The grid's cell
' events store the chosen row's "Código" in tID, which the edit and delete actions read.
Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Imports System.Threading
Imports Processo_Torno_DRASAFEN.ConexaoTorno
Public Class FormConsultaTorno
    ''' <summary>
    ''' Starts at the default DateTime, so the first check normally finds a difference and triggers
    ''' a reload.
    ''' </summary>
    Private lastModified As DateTime
    Private timer As Threading.Timer
    ''' <summary>
    ''' Captured after InitializeComponent has created controls, so timer callbacks can post UI work
    ''' back to the thread that built the form.
    ''' </summary>
    Private contexto As SynchronizationContext

    Public Sub New()
        InitializeComponent()
        contexto = SynchronizationContext.Current
        ' A due time of zero fires the first check at once, and Load also calls MostrarForm, so
        ' the grid can be filled twice at startup.
        timer = New Threading.Timer(AddressOf VerificarAlteracoes, Nothing, TimeSpan.Zero, TimeSpan.FromSeconds(10))

    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so it never touches controls directly and hands the reload to
    ''' the captured context instead.
    ''' </summary>
    Private Sub VerificarAlteracoes(state As Object)
        Try
            Dim arquivo = System.IO.Path.Combine(pasta, nomeBanco)
            If String.IsNullOrEmpty(arquivo) Then
                Return
            End If

            Dim data = System.IO.File.GetLastWriteTime(arquivo)
            ' Post returns without waiting, so lastModified is updated before the queued reload
            ' actually runs.
            If data <> lastModified Then
                contexto.Post(Sub() MostrarForm(), Nothing)
                lastModified = data
            End If
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar alterações no banco de dados: " & ex.Message)
        End Try
    End Sub

    Private Sub FormConsultaTorno_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing stops future ticks, but a callback already in progress can still post a
        ' reload.
        timer.Dispose()
    End Sub
    Private Sub BtnFechar_Click(sender As Object, e As EventArgs) Handles BtnFechar.Click
        Close()
    End Sub

    Private Sub FormConsultaTorno_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MostrarForm()
        ' MostrarForm returns at its first Await, so this runs before the new table is bound.
        DatagridViewConsultaTorno.ClearSelection()
    End Sub
    ''' <summary>
    ''' Columns are looked up by name in the table that MostrarForm has just bound, so it must run
    ''' after binding, and any renamed column fails inside MostrarForm's Try.
    ''' </summary>
    Private Sub ConfiguraDatagridview()
        With DatagridViewConsultaTorno
            ' Configurar o estilo padrão para todas as células
            .DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 9.75!)
            .DefaultCellStyle.ForeColor = Color.White
            .DefaultCellStyle.BackColor = Color.FromArgb(30, 30, 30)

            .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(30, 30, 30)

            ' Ajustar tamanho das colunas
            .Columns("Código").Visible = False
            .Columns("Item").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns("Item").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Item").Width = 70
            .Columns("Ø").Width = 60
            .Columns("Ø").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns("Ø").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Pega").Width = 60
            .Columns("Pega").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns("Pega").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("PRESSAO PLACA").Width = 60
            .Columns("PRESSAO PLACA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("PRESSAO PLACA").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("PRESSAO PLACA").HeaderText = "Pressao da Placa"

            .Columns("RPM MÁX").Width = 40
            .Columns("RPM MÁX").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("RPM MÁX").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("RPM MÁX").HeaderText = "RPM Max"

            .Columns("PESO").Width = 50
            .Columns("PESO").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("PESO").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("PESO").HeaderText = "Peso"

            .Columns("Nº MAQ").Width = 50
            .Columns("Nº MAQ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Nº MAQ").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Nº MAQ").HeaderText = "Numero Maq."

            ' Remover os cabeçalhos de linha
            .RowHeadersVisible = False

            ' Redimensionar os cabeçalhos para se ajustar ao texto
            .AutoResizeColumnHeadersHeight()

        End With
    End Sub
    Private Sub txtPesquisa_TextChanged(sender As Object, e As EventArgs) Handles txtPesquisa.TextChanged
        ' Before the first load there is no table yet; MostrarForm applies the search once it has one.
        If DatagridViewConsultaTorno.DataSource Is Nothing Then Return
        ' Trimming makes a search of only spaces act like an empty search and clear the filter.
        Dim filtro As String = txtPesquisa.Text.Trim()
        If String.IsNullOrEmpty(filtro) Then
            ' Se o campo de pesquisa estiver vazio, remove o filtro
            CType(DatagridViewConsultaTorno.DataSource, DataTable).DefaultView.RowFilter = ""
        Else
            ' Cria um filtro para procurar em todas as colunas de texto do DataGridView
            Dim filtroColunas As String = ""
            ' Doubles single quotes so the text stays inside the expression's string literal, for
            ' example O'Neil becomes O''Neil.
            Dim filtroIgual As String = filtro.Replace("'", "''")
            Dim filtroLike As String = ""
            For Each caractere As Char In filtroIgual
                ' Brackets make LIKE wildcards match literally, so a search for 50% becomes the
                ' pattern %50[%]%.
                If "[]*%".IndexOf(caractere) >= 0 Then
                    filtroLike &= "[" & caractere & "]"
                Else
                    filtroLike &= caractere
                End If
            Next
            ' Every string-typed column gets a LIKE clause and an equality clause, joined with OR;
            ' with no string columns the filter stays empty and every row is shown.
            For Each coluna As DataGridViewColumn In DatagridViewConsultaTorno.Columns
                If coluna.ValueType Is GetType(String) Then
                    If filtroColunas <> "" Then filtroColunas &= " OR "
                    filtroColunas &= "[" & coluna.Name & "] LIKE '%" & filtroLike & "%' OR [" & coluna.Name & "] = '" & filtroIgual & "'"
                End If
            Next
            ' Aplica o filtro criado
            CType(DatagridViewConsultaTorno.DataSource, DataTable).DefaultView.RowFilter = filtroColunas
        End If
    End Sub
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click

        ' tID is set only by the cell events below, so a value above zero means some row was
        ' entered or clicked.
        If tID > 0 Then
            Dim frmEditarTorno As New FormEditarTorno
            frmEditarTorno.formConsultaTorno = Me ' Passa a referência do form de consulta
            ' ShowDialog blocks until the dialog closes, and the dialog has this form's reference
            ' for any refresh it does.
            frmEditarTorno.ShowDialog()
        Else
            MessageBox.Show("Selecione um item para editar.")
        End If
    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Dim frmCadastroTorno As New FormCadastroTorno
        frmCadastroTorno.formConsultaTorno = Me
        frmCadastroTorno.ShowDialog()
    End Sub
    Private Sub DatagridViewConsultaTorno_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DatagridViewConsultaTorno.CellEnter
        If e.RowIndex >= 0 Then
            ' Reads the hidden "Código" column; CInt throws on a DBNull value.
            tID = CInt(DatagridViewConsultaTorno.Rows(e.RowIndex).Cells("Código").Value)
        End If
    End Sub
    Private Sub DatagridViewConsultaTorno_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DatagridViewConsultaTorno.CellMouseClick
        If e.RowIndex >= 0 Then
            ' Duplicates the CellEnter update so that a click on the row the cursor is already in
            ' still sets tID.
            tID = CInt(DatagridViewConsultaTorno.Rows(e.RowIndex).Cells("Código").Value)
        End If
    End Sub
    Private Sub DatagridViewConsultaTorno_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DatagridViewConsultaTorno.CellDoubleClick
        ' Double-click reuses the edit handler, including its check that tID is above zero.
        btnEditar_Click(sender, e)
    End Sub
    Private Sub DatagridViewConsultaTorno_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DatagridViewConsultaTorno.CellClick
        If e.RowIndex >= 0 Then
            ' Clears the selection first so only the clicked row remains selected.
            Me.DatagridViewConsultaTorno.ClearSelection()
            Me.DatagridViewConsultaTorno.Rows(e.RowIndex).Selected = True
        End If
    End Sub
    Private Sub btnApagar_Click(sender As Object, e As EventArgs) Handles btnApagar.Click
        If tID > 0 Then
            Dim resposta = MessageBox.Show("Tem certeza de que deseja apagar?", "Confirmação", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If resposta = DialogResult.Yes Then
                ' ApagarItem handles its own errors, so the reload runs whether or not the delete
                ' succeeded.
                ApagarItem(tID)
                MostrarForm()
            End If
        Else
            MessageBox.Show("Selecione um item para apagar.")
        End If
    End Sub
    Private Sub ApagarItem(id As Long)
        ' OleDb binds parameters by position, not by name, so @id only marks the single
        ' placeholder that the one added parameter fills.
        Dim sql As String = "DELETE FROM Torno WHERE [Código] = @id"
        Using conn As New OleDbConnection(connT)
            Try
                conn.Open()
                Using cmd As New OleDbCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@id", id)
                    cmd.ExecuteNonQuery()
                End Using
                MessageBox.Show("Item apagado com sucesso!")
            Catch ex As Exception
                MessageBox.Show("Erro ao apagar o item: " & ex.Message)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Async Sub, so callers cannot await it and every error is reported here. The connection opens
    ''' asynchronously, Fill runs on the thread pool, and the code after each Await resumes on the
    ''' calling UI thread.
    ''' </summary>
    Public Async Sub MostrarForm()
        Try
            Using conn As New OleDbConnection(connT)
                Await conn.OpenAsync()
                Dim sql As String = "SELECT [Código], Item, OP, [Ø], Pega, [PRESSAO PLACA], [RPM MÁX], PESO, [Nº MAQ], ESPECIAL, COMPONENTES, PONTO, [PRESSAO PONTO], DATA, RESP, OBS, MAQ, [COD NORMELIN] FROM Torno ORDER BY Item"

                Using adapter As New OleDbDataAdapter(sql, conn)
                    Using dataTable As New DataTable()
                        ' Running Fill through Task.Run keeps the UI thread responsive while the
                        ' query reads the table.
                        Await Task.Run(Sub()
                                           adapter.Fill(dataTable)
                                       End Sub)
                        ' Binding happens after the Await, back on the UI thread, which the grid
                        ' needs.
                        DatagridViewConsultaTorno.DataSource = dataTable

                        ' The grid's columns come from the bound table, so the layout has to be
                        ' reapplied after every reload.
                        ConfiguraDatagridview()
                        ' Applies the search box's text to the new table.
                        txtPesquisa_TextChanged(txtPesquisa, EventArgs.Empty)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Falha ao carregar: " & ex.Message)
        End Try
    End Sub
End Class
