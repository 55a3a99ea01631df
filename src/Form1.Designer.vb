<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.tmMOSTRAR = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMeio = New System.Windows.Forms.Panel()
        Me.lblDiaSemana = New System.Windows.Forms.Label()
        Me.lblHora = New System.Windows.Forms.Label()
        Me.tmOCULTAR = New System.Windows.Forms.Timer(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.btnMenu = New System.Windows.Forms.PictureBox()
        Me.btnVerUser = New System.Windows.Forms.Button()
        Me.btnCadastroUser = New System.Windows.Forms.Button()
        Me.btnCadastroDRASAFEN = New System.Windows.Forms.Button()
        Me.btnCadastroTorno = New System.Windows.Forms.Button()
        Me.btnConsultarDRASAFEN = New System.Windows.Forms.Button()
        Me.btnConsultarTorno = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Button()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.label6 = New System.Windows.Forms.Label()
        Me.btnRestaurar = New System.Windows.Forms.Button()
        Me.btnMinimizar = New System.Windows.Forms.Button()
        Me.btnMaximizar = New System.Windows.Forms.Button()
        Me.btnFechar = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMeio.SuspendLayout()
        Me.PanelMenu.SuspendLayout()
        CType(Me.btnMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBarraTitulo.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmMOSTRAR
        '
        Me.tmMOSTRAR.Interval = 15
        '
        'PanelMeio
        '
        Me.PanelMeio.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelMeio.Controls.Add(Me.lblDiaSemana)
        Me.PanelMeio.Controls.Add(Me.lblHora)
        Me.PanelMeio.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelMeio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMeio.Location = New System.Drawing.Point(220, 40)
        Me.PanelMeio.Name = "PanelMeio"
        Me.PanelMeio.Size = New System.Drawing.Size(914, 521)
        Me.PanelMeio.TabIndex = 5
        '
        'lblDiaSemana
        '
        Me.lblDiaSemana.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDiaSemana.AutoSize = True
        Me.lblDiaSemana.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDiaSemana.ForeColor = System.Drawing.Color.White
        Me.lblDiaSemana.Location = New System.Drawing.Point(341, 432)
        Me.lblDiaSemana.Name = "lblDiaSemana"
        Me.lblDiaSemana.Size = New System.Drawing.Size(118, 20)
        Me.lblDiaSemana.TabIndex = 7
        Me.lblDiaSemana.Text = "Semana e data"
        '
        'lblHora
        '
        Me.lblHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHora.AutoSize = True
        Me.lblHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 35.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHora.ForeColor = System.Drawing.Color.LightGray
        Me.lblHora.Location = New System.Drawing.Point(336, 378)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(205, 54)
        Me.lblHora.TabIndex = 6
        Me.lblHora.Text = "21:49:45"
        '
        'tmOCULTAR
        '
        Me.tmOCULTAR.Interval = 15
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(0, 401)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(5, 50)
        Me.Panel6.TabIndex = 11
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(0, 345)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(5, 50)
        Me.Panel5.TabIndex = 9
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(0, 289)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(5, 50)
        Me.Panel4.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(0, 233)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(5, 50)
        Me.Panel3.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(0, 177)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(5, 50)
        Me.Panel2.TabIndex = 3
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.Panel10.Location = New System.Drawing.Point(0, 121)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(5, 50)
        Me.Panel10.TabIndex = 1
        '
        'PanelMenu
        '
        Me.PanelMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.PanelMenu.Controls.Add(Me.Splitter1)
        Me.PanelMenu.Controls.Add(Me.btnMenu)
        Me.PanelMenu.Controls.Add(Me.Panel6)
        Me.PanelMenu.Controls.Add(Me.btnVerUser)
        Me.PanelMenu.Controls.Add(Me.Panel5)
        Me.PanelMenu.Controls.Add(Me.btnCadastroUser)
        Me.PanelMenu.Controls.Add(Me.Panel4)
        Me.PanelMenu.Controls.Add(Me.btnCadastroDRASAFEN)
        Me.PanelMenu.Controls.Add(Me.Panel3)
        Me.PanelMenu.Controls.Add(Me.btnCadastroTorno)
        Me.PanelMenu.Controls.Add(Me.Panel2)
        Me.PanelMenu.Controls.Add(Me.btnConsultarDRASAFEN)
        Me.PanelMenu.Controls.Add(Me.Panel10)
        Me.PanelMenu.Controls.Add(Me.btnConsultarTorno)
        Me.PanelMenu.Controls.Add(Me.lblStatus)
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelMenu.Location = New System.Drawing.Point(0, 40)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(220, 521)
        Me.PanelMenu.TabIndex = 4
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Splitter1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(215, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 521)
        Me.Splitter1.TabIndex = 17
        Me.Splitter1.TabStop = False
        '
        'btnMenu
        '
        Me.btnMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu.Image = CType(resources.GetObject("btnMenu.Image"), System.Drawing.Image)
        Me.btnMenu.Location = New System.Drawing.Point(180, 5)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(32, 32)
        Me.btnMenu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnMenu.TabIndex = 13
        Me.btnMenu.TabStop = False
        '
        'btnVerUser
        '
        Me.btnVerUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnVerUser.FlatAppearance.BorderSize = 0
        Me.btnVerUser.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.btnVerUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnVerUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerUser.ForeColor = System.Drawing.Color.White
        Me.btnVerUser.Image = My.Resources.Resources.free_music_ui__1_
        Me.btnVerUser.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerUser.Location = New System.Drawing.Point(0, 401)
        Me.btnVerUser.Name = "btnVerUser"
        Me.btnVerUser.Size = New System.Drawing.Size(220, 50)
        Me.btnVerUser.TabIndex = 10
        Me.btnVerUser.Text = " Usuarios"
        Me.btnVerUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnVerUser.UseVisualStyleBackColor = False
        '
        'btnCadastroUser
        '
        Me.btnCadastroUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnCadastroUser.FlatAppearance.BorderSize = 0
        Me.btnCadastroUser.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.btnCadastroUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnCadastroUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCadastroUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCadastroUser.ForeColor = System.Drawing.Color.White
        Me.btnCadastroUser.Image = My.Resources.Resources.free_music_ui__1_
        Me.btnCadastroUser.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCadastroUser.Location = New System.Drawing.Point(0, 345)
        Me.btnCadastroUser.Name = "btnCadastroUser"
        Me.btnCadastroUser.Size = New System.Drawing.Size(220, 50)
        Me.btnCadastroUser.TabIndex = 8
        Me.btnCadastroUser.Text = " Botao"
        Me.btnCadastroUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCadastroUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCadastroUser.UseVisualStyleBackColor = False
        '
        'btnCadastroDRASAFEN
        '
        Me.btnCadastroDRASAFEN.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnCadastroDRASAFEN.FlatAppearance.BorderSize = 0
        Me.btnCadastroDRASAFEN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.btnCadastroDRASAFEN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnCadastroDRASAFEN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCadastroDRASAFEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCadastroDRASAFEN.ForeColor = System.Drawing.Color.White
        Me.btnCadastroDRASAFEN.Image = My.Resources.Resources.free_music_ui__1_
        Me.btnCadastroDRASAFEN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCadastroDRASAFEN.Location = New System.Drawing.Point(0, 289)
        Me.btnCadastroDRASAFEN.Name = "btnCadastroDRASAFEN"
        Me.btnCadastroDRASAFEN.Size = New System.Drawing.Size(220, 50)
        Me.btnCadastroDRASAFEN.TabIndex = 6
        Me.btnCadastroDRASAFEN.Text = " Botao"
        Me.btnCadastroDRASAFEN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCadastroDRASAFEN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCadastroDRASAFEN.UseVisualStyleBackColor = False
        '
        'btnCadastroTorno
        '
        Me.btnCadastroTorno.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnCadastroTorno.FlatAppearance.BorderSize = 0
        Me.btnCadastroTorno.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.btnCadastroTorno.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnCadastroTorno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCadastroTorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCadastroTorno.ForeColor = System.Drawing.Color.White
        Me.btnCadastroTorno.Image = My.Resources.Resources.free_music_ui__1_
        Me.btnCadastroTorno.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCadastroTorno.Location = New System.Drawing.Point(0, 233)
        Me.btnCadastroTorno.Name = "btnCadastroTorno"
        Me.btnCadastroTorno.Size = New System.Drawing.Size(220, 50)
        Me.btnCadastroTorno.TabIndex = 4
        Me.btnCadastroTorno.Text = " Calcular RPM MAX"
        Me.btnCadastroTorno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCadastroTorno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCadastroTorno.UseVisualStyleBackColor = False
        '
        'btnConsultarDRASAFEN
        '
        Me.btnConsultarDRASAFEN.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnConsultarDRASAFEN.FlatAppearance.BorderSize = 0
        Me.btnConsultarDRASAFEN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.btnConsultarDRASAFEN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnConsultarDRASAFEN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsultarDRASAFEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultarDRASAFEN.ForeColor = System.Drawing.Color.White
        Me.btnConsultarDRASAFEN.Image = My.Resources.Resources.free_music_ui__1_
        Me.btnConsultarDRASAFEN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultarDRASAFEN.Location = New System.Drawing.Point(0, 177)
        Me.btnConsultarDRASAFEN.Name = "btnConsultarDRASAFEN"
        Me.btnConsultarDRASAFEN.Size = New System.Drawing.Size(220, 50)
        Me.btnConsultarDRASAFEN.TabIndex = 2
        Me.btnConsultarDRASAFEN.Text = " DRASAFEN"
        Me.btnConsultarDRASAFEN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultarDRASAFEN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnConsultarDRASAFEN.UseVisualStyleBackColor = False
        '
        'btnConsultarTorno
        '
        Me.btnConsultarTorno.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnConsultarTorno.FlatAppearance.BorderSize = 0
        Me.btnConsultarTorno.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.btnConsultarTorno.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnConsultarTorno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsultarTorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultarTorno.ForeColor = System.Drawing.Color.White
        Me.btnConsultarTorno.Image = My.Resources.Resources.free_music_ui__1_
        Me.btnConsultarTorno.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultarTorno.Location = New System.Drawing.Point(0, 121)
        Me.btnConsultarTorno.Name = "btnConsultarTorno"
        Me.btnConsultarTorno.Size = New System.Drawing.Size(220, 50)
        Me.btnConsultarTorno.TabIndex = 0
        Me.btnConsultarTorno.Text = " Torno"
        Me.btnConsultarTorno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultarTorno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnConsultarTorno.UseVisualStyleBackColor = False
        '
        'lblStatus
        '
        Me.lblStatus.FlatAppearance.BorderSize = 0
        Me.lblStatus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.lblStatus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.lblStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.White
        Me.lblStatus.Image = My.Resources.Resources.clientes
        Me.lblStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.Location = New System.Drawing.Point(0, 38)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(220, 77)
        Me.lblStatus.TabIndex = 19
        Me.lblStatus.Text = "Logado"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lblStatus.UseVisualStyleBackColor = True
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.PanelBarraTitulo.Controls.Add(Me.label6)
        Me.PanelBarraTitulo.Controls.Add(Me.btnRestaurar)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMaximizar)
        Me.PanelBarraTitulo.Controls.Add(Me.btnFechar)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1134, 40)
        Me.PanelBarraTitulo.TabIndex = 3
        '
        'label6
        '
        Me.label6.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.ForeColor = System.Drawing.Color.White
        Me.label6.Location = New System.Drawing.Point(473, 11)
        Me.label6.Margin = New System.Windows.Forms.Padding(50, 0, 50, 0)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(144, 17)
        Me.label6.TabIndex = 16
        Me.label6.Text = "Controle de Processo"
        Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRestaurar
        '
        Me.btnRestaurar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestaurar.FlatAppearance.BorderSize = 0
        Me.btnRestaurar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGoldenrod
        Me.btnRestaurar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRestaurar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestaurar.ForeColor = System.Drawing.Color.White
        Me.btnRestaurar.Image = CType(resources.GetObject("btnRestaurar.Image"), System.Drawing.Image)
        Me.btnRestaurar.Location = New System.Drawing.Point(1051, 0)
        Me.btnRestaurar.Name = "btnRestaurar"
        Me.btnRestaurar.Size = New System.Drawing.Size(40, 40)
        Me.btnRestaurar.TabIndex = 7
        Me.btnRestaurar.UseVisualStyleBackColor = True
        Me.btnRestaurar.Visible = False
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.FlatAppearance.BorderSize = 0
        Me.btnMinimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGoldenrod
        Me.btnMinimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinimizar.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar.Image = My.Resources.Resources.Icon_Minimizar
        Me.btnMinimizar.Location = New System.Drawing.Point(1008, 0)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(40, 40)
        Me.btnMinimizar.TabIndex = 6
        Me.btnMinimizar.UseVisualStyleBackColor = True
        '
        'btnMaximizar
        '
        Me.btnMaximizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar.FlatAppearance.BorderSize = 0
        Me.btnMaximizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGoldenrod
        Me.btnMaximizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaximizar.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar.Image = My.Resources.Resources.Icono_Maximizar
        Me.btnMaximizar.Location = New System.Drawing.Point(1051, 0)
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.Size = New System.Drawing.Size(40, 40)
        Me.btnMaximizar.TabIndex = 5
        Me.btnMaximizar.UseVisualStyleBackColor = True
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.FlatAppearance.BorderSize = 0
        Me.btnFechar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.btnFechar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnFechar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFechar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.ForeColor = System.Drawing.Color.White
        Me.btnFechar.Image = CType(resources.GetObject("btnFechar.Image"), System.Drawing.Image)
        Me.btnFechar.Location = New System.Drawing.Point(1094, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(40, 40)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1134, 561)
        Me.Controls.Add(Me.PanelMeio)
        Me.Controls.Add(Me.PanelMenu)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Processo"
        Me.PanelMeio.ResumeLayout(False)
        Me.PanelMeio.PerformLayout()
        Me.PanelMenu.ResumeLayout(False)
        CType(Me.btnMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tmMOSTRAR As Timer
    Friend WithEvents PanelMeio As Panel
    Friend WithEvents tmOCULTAR As Timer
    Friend WithEvents btnMenu As PictureBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents btnVerUser As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btnCadastroUser As Button
    Friend WithEvents btnMinimizar As Button
    Friend WithEvents btnMaximizar As Button
    Friend WithEvents btnFechar As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnCadastroDRASAFEN As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnCadastroTorno As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnConsultarDRASAFEN As Button
    Friend WithEvents Panel10 As Panel
    Friend WithEvents btnConsultarTorno As Button
    Friend WithEvents btnRestaurar As Button
    Friend WithEvents PanelMenu As Panel
    Friend WithEvents PanelBarraTitulo As Panel
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents lblStatus As Button
    Public WithEvents label6 As Label
    Private WithEvents lblDiaSemana As Label
    Private WithEvents lblHora As Label
    Friend WithEvents Timer1 As Timer
End Class
