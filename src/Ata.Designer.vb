Partial Class Ata
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ata))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.dtpInicio = New System.Windows.Forms.DateTimePicker()
        Me.dtpFim = New System.Windows.Forms.DateTimePicker()
        Me.txtPresidida = New System.Windows.Forms.TextBox()
        Me.txtDirigida = New System.Windows.Forms.TextBox()
        Me.txtRegente = New System.Windows.Forms.TextBox()
        Me.txtPianista = New System.Windows.Forms.TextBox()
        Me.txtHinoAbertura = New System.Windows.Forms.TextBox()
        Me.txtPOracao = New System.Windows.Forms.TextBox()
        Me.txtPorador = New System.Windows.Forms.TextBox()
        Me.txtTPOrador = New System.Windows.Forms.TextBox()
        Me.txtSOrador = New System.Windows.Forms.TextBox()
        Me.txtTSOrador = New System.Windows.Forms.TextBox()
        Me.cmbHinoSacra = New System.Windows.Forms.ComboBox()
        Me.txtHinoE = New System.Windows.Forms.TextBox()
        Me.txtUOrador = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtUHino = New System.Windows.Forms.TextBox()
        Me.txtOFinal = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgvAnuncios = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgvOrdena = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgvApoio = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dgvG = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtOrdPor = New System.Windows.Forms.TextBox()
        Me.dgvOrdenaG = New System.Windows.Forms.DataGridView()
        Me.txtMembro = New System.Windows.Forms.TextBox()
        Me.cmbOrdena = New System.Windows.Forms.ComboBox()
        Me.btnConfOrde = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.dgvApoioG = New System.Windows.Forms.DataGridView()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtChamado = New System.Windows.Forms.TextBox()
        Me.txtMembApoio = New System.Windows.Forms.TextBox()
        Me.cmbApoio = New System.Windows.Forms.ComboBox()
        Me.btnApoios = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtFrequencia = New System.Windows.Forms.TextBox()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.txtHinoQuorum = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtOraQuorum = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnConvite = New System.Windows.Forms.Button()
        Me.btnGravar = New System.Windows.Forms.Button()
        Me.btnImpVerso = New System.Windows.Forms.Button()
        Me.btnImpre = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.txtPosludio = New System.Windows.Forms.TextBox()
        Me.txtPreludio = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtQtd = New System.Windows.Forms.TextBox()
        Me.btnConfirma = New System.Windows.Forms.Button()
        Me.CBConferencia = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbTempo1 = New System.Windows.Forms.ComboBox()
        Me.cmbTempo2 = New System.Windows.Forms.ComboBox()
        Me.cmbTempo3 = New System.Windows.Forms.ComboBox()
        Me.txtRecepcionista = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtTUOrador = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PicSacerdocio = New System.Windows.Forms.PictureBox()
        Me.cmbSacerdocio = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtAulaSacer = New System.Windows.Forms.TextBox()
        Me.txtUnidade = New System.Windows.Forms.TextBox()
        Me.chkAnun = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvAnuncios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvOrdena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgvApoio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgvG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.dgvOrdenaG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.dgvApoioG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSacerdocio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(308, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Periodo Calendário:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Presidida:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(423, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Dirigida:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(14, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 14)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Regente:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(423, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Organista:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(14, 314)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 14)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "1º Hino:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(422, 314)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 14)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "1ª Oração:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(14, 346)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 14)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Hino Sacramental:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(14, 377)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 14)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "1º Orador:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(392, 377)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 14)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Tema:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(14, 405)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 14)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "2º Orador:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(392, 405)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 14)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Tema:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(16, 433)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 14)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Hino Especial:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(14, 464)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 14)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Último Orador:"
        '
        'dtpData
        '
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(56, 6)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(105, 22)
        Me.dtpData.TabIndex = 30
        '
        'dtpInicio
        '
        Me.dtpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpInicio.Location = New System.Drawing.Point(425, 6)
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Size = New System.Drawing.Size(105, 22)
        Me.dtpInicio.TabIndex = 16
        '
        'dtpFim
        '
        Me.dtpFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFim.Location = New System.Drawing.Point(553, 6)
        Me.dtpFim.Name = "dtpFim"
        Me.dtpFim.Size = New System.Drawing.Size(105, 22)
        Me.dtpFim.TabIndex = 17
        '
        'txtPresidida
        '
        Me.txtPresidida.BackColor = System.Drawing.SystemColors.Info
        Me.txtPresidida.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPresidida.Location = New System.Drawing.Point(82, 39)
        Me.txtPresidida.MaxLength = 60
        Me.txtPresidida.Name = "txtPresidida"
        Me.txtPresidida.Size = New System.Drawing.Size(334, 22)
        Me.txtPresidida.TabIndex = 0
        '
        'txtDirigida
        '
        Me.txtDirigida.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDirigida.Location = New System.Drawing.Point(486, 39)
        Me.txtDirigida.MaxLength = 60
        Me.txtDirigida.Name = "txtDirigida"
        Me.txtDirigida.Size = New System.Drawing.Size(334, 22)
        Me.txtDirigida.TabIndex = 1
        '
        'txtRegente
        '
        Me.txtRegente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRegente.Location = New System.Drawing.Point(82, 66)
        Me.txtRegente.MaxLength = 60
        Me.txtRegente.Name = "txtRegente"
        Me.txtRegente.Size = New System.Drawing.Size(334, 22)
        Me.txtRegente.TabIndex = 2
        '
        'txtPianista
        '
        Me.txtPianista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPianista.Location = New System.Drawing.Point(486, 66)
        Me.txtPianista.MaxLength = 50
        Me.txtPianista.Name = "txtPianista"
        Me.txtPianista.Size = New System.Drawing.Size(334, 22)
        Me.txtPianista.TabIndex = 3
        '
        'txtHinoAbertura
        '
        Me.txtHinoAbertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHinoAbertura.Location = New System.Drawing.Point(82, 311)
        Me.txtHinoAbertura.MaxLength = 60
        Me.txtHinoAbertura.Name = "txtHinoAbertura"
        Me.txtHinoAbertura.Size = New System.Drawing.Size(334, 22)
        Me.txtHinoAbertura.TabIndex = 7
        '
        'txtPOracao
        '
        Me.txtPOracao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOracao.Location = New System.Drawing.Point(486, 311)
        Me.txtPOracao.MaxLength = 30
        Me.txtPOracao.Name = "txtPOracao"
        Me.txtPOracao.Size = New System.Drawing.Size(334, 22)
        Me.txtPOracao.TabIndex = 8
        '
        'txtPorador
        '
        Me.txtPorador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPorador.Location = New System.Drawing.Point(85, 374)
        Me.txtPorador.MaxLength = 35
        Me.txtPorador.Name = "txtPorador"
        Me.txtPorador.Size = New System.Drawing.Size(301, 22)
        Me.txtPorador.TabIndex = 10
        '
        'txtTPOrador
        '
        Me.txtTPOrador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTPOrador.Location = New System.Drawing.Point(435, 374)
        Me.txtTPOrador.MaxLength = 30
        Me.txtTPOrador.Name = "txtTPOrador"
        Me.txtTPOrador.Size = New System.Drawing.Size(242, 22)
        Me.txtTPOrador.TabIndex = 11
        '
        'txtSOrador
        '
        Me.txtSOrador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSOrador.Location = New System.Drawing.Point(85, 402)
        Me.txtSOrador.MaxLength = 35
        Me.txtSOrador.Name = "txtSOrador"
        Me.txtSOrador.Size = New System.Drawing.Size(301, 22)
        Me.txtSOrador.TabIndex = 13
        '
        'txtTSOrador
        '
        Me.txtTSOrador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTSOrador.Location = New System.Drawing.Point(435, 402)
        Me.txtTSOrador.MaxLength = 30
        Me.txtTSOrador.Name = "txtTSOrador"
        Me.txtTSOrador.Size = New System.Drawing.Size(242, 22)
        Me.txtTSOrador.TabIndex = 14
        '
        'cmbHinoSacra
        '
        Me.cmbHinoSacra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHinoSacra.FormattingEnabled = True
        Me.cmbHinoSacra.Items.AddRange(New Object() {"...", "98 - Ó Deus, Senhor Eterno", "99 - Ao Partilhar o Amor", "100 - Entoais a Deus Louvor", "101 - Deus, Escuta-nos Orar", "102 - Nossa Humilde Prece Atende", "103 - Enquanto Unidos em Amor", "104 - Quão Grato É Cantar Louvor", "105 - Cantemos Todos a Jesus", "106 - Jesus de Nazaré", "107 - Deus Tal Amor Por Nós Mostrou", "108 - Eis-no à Mesa do Senhor", "109 - Em Uma Cruz Jesus Morreu", "110 - Vede, Morreu o Redentor", "111 - Lembrando a Morte de Jesus", "112 - Assombro Me Causa", "113 - No Monte do Calvário", "114 - Da Corte Celestial", "115 - Tão Humilde ao Nascer", "116 - Sobre o Calvário", "117 - Com Irmãos Nós Reunidos"})
        Me.cmbHinoSacra.Location = New System.Drawing.Point(125, 342)
        Me.cmbHinoSacra.Name = "cmbHinoSacra"
        Me.cmbHinoSacra.Size = New System.Drawing.Size(567, 22)
        Me.cmbHinoSacra.TabIndex = 9
        '
        'txtHinoE
        '
        Me.txtHinoE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHinoE.Location = New System.Drawing.Point(103, 430)
        Me.txtHinoE.MaxLength = 60
        Me.txtHinoE.Name = "txtHinoE"
        Me.txtHinoE.Size = New System.Drawing.Size(483, 22)
        Me.txtHinoE.TabIndex = 16
        '
        'txtUOrador
        '
        Me.txtUOrador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUOrador.Location = New System.Drawing.Point(106, 461)
        Me.txtUOrador.MaxLength = 35
        Me.txtUOrador.Name = "txtUOrador"
        Me.txtUOrador.Size = New System.Drawing.Size(280, 22)
        Me.txtUOrador.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(14, 499)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 14)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Último Hino:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(14, 529)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 14)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Oração Final:"
        '
        'txtUHino
        '
        Me.txtUHino.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUHino.Location = New System.Drawing.Point(106, 495)
        Me.txtUHino.MaxLength = 60
        Me.txtUHino.Name = "txtUHino"
        Me.txtUHino.Size = New System.Drawing.Size(346, 22)
        Me.txtUHino.TabIndex = 19
        '
        'txtOFinal
        '
        Me.txtOFinal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOFinal.Location = New System.Drawing.Point(106, 526)
        Me.txtOFinal.MaxLength = 60
        Me.txtOFinal.Name = "txtOFinal"
        Me.txtOFinal.Size = New System.Drawing.Size(346, 22)
        Me.txtOFinal.TabIndex = 20
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(17, 151)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(804, 151)
        Me.TabControl1.TabIndex = 36
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.dgv)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(796, 124)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Atas"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.Silver
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(796, 124)
        Me.dgv.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvAnuncios)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(796, 124)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Anuncios"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgvAnuncios
        '
        Me.dgvAnuncios.AllowUserToAddRows = False
        Me.dgvAnuncios.AllowUserToDeleteRows = False
        Me.dgvAnuncios.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvAnuncios.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvAnuncios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAnuncios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAnuncios.Location = New System.Drawing.Point(3, 3)
        Me.dgvAnuncios.Name = "dgvAnuncios"
        Me.dgvAnuncios.ReadOnly = True
        Me.dgvAnuncios.RowHeadersVisible = False
        Me.dgvAnuncios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAnuncios.Size = New System.Drawing.Size(790, 118)
        Me.dgvAnuncios.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgvOrdena)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(796, 124)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ordenanças"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgvOrdena
        '
        Me.dgvOrdena.AllowUserToAddRows = False
        Me.dgvOrdena.AllowUserToDeleteRows = False
        Me.dgvOrdena.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvOrdena.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvOrdena.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOrdena.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOrdena.Location = New System.Drawing.Point(0, 0)
        Me.dgvOrdena.Name = "dgvOrdena"
        Me.dgvOrdena.ReadOnly = True
        Me.dgvOrdena.RowHeadersVisible = False
        Me.dgvOrdena.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOrdena.Size = New System.Drawing.Size(796, 124)
        Me.dgvOrdena.TabIndex = 12
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgvApoio)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(796, 124)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Apoios e Desobrigações"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgvApoio
        '
        Me.dgvApoio.AllowUserToAddRows = False
        Me.dgvApoio.AllowUserToDeleteRows = False
        Me.dgvApoio.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvApoio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvApoio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvApoio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvApoio.Location = New System.Drawing.Point(0, 0)
        Me.dgvApoio.Name = "dgvApoio"
        Me.dgvApoio.ReadOnly = True
        Me.dgvApoio.RowHeadersVisible = False
        Me.dgvApoio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvApoio.Size = New System.Drawing.Size(796, 124)
        Me.dgvApoio.TabIndex = 18
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Gray
        Me.TabPage4.Controls.Add(Me.dgvG)
        Me.TabPage4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(796, 124)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Bco Atas"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgvG
        '
        Me.dgvG.AllowUserToAddRows = False
        Me.dgvG.AllowUserToDeleteRows = False
        Me.dgvG.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvG.Location = New System.Drawing.Point(0, 0)
        Me.dgvG.Name = "dgvG"
        Me.dgvG.ReadOnly = True
        Me.dgvG.RowHeadersVisible = False
        Me.dgvG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvG.Size = New System.Drawing.Size(796, 124)
        Me.dgvG.TabIndex = 4
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.txtOrdPor)
        Me.TabPage6.Controls.Add(Me.dgvOrdenaG)
        Me.TabPage6.Controls.Add(Me.txtMembro)
        Me.TabPage6.Controls.Add(Me.cmbOrdena)
        Me.TabPage6.Controls.Add(Me.btnConfOrde)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(796, 124)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Bco Ordenanças"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(533, 92)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 14)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "Por.."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(533, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 14)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = "Membro:"
        '
        'txtOrdPor
        '
        Me.txtOrdPor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOrdPor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdPor.Location = New System.Drawing.Point(594, 90)
        Me.txtOrdPor.Name = "txtOrdPor"
        Me.txtOrdPor.Size = New System.Drawing.Size(196, 21)
        Me.txtOrdPor.TabIndex = 16
        '
        'dgvOrdenaG
        '
        Me.dgvOrdenaG.AllowUserToAddRows = False
        Me.dgvOrdenaG.AllowUserToDeleteRows = False
        Me.dgvOrdenaG.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvOrdenaG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvOrdenaG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOrdenaG.Location = New System.Drawing.Point(0, 0)
        Me.dgvOrdenaG.Name = "dgvOrdenaG"
        Me.dgvOrdenaG.ReadOnly = True
        Me.dgvOrdenaG.RowHeadersVisible = False
        Me.dgvOrdenaG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOrdenaG.Size = New System.Drawing.Size(527, 124)
        Me.dgvOrdenaG.TabIndex = 15
        '
        'txtMembro
        '
        Me.txtMembro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMembro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMembro.Location = New System.Drawing.Point(594, 53)
        Me.txtMembro.Name = "txtMembro"
        Me.txtMembro.Size = New System.Drawing.Size(196, 21)
        Me.txtMembro.TabIndex = 13
        '
        'cmbOrdena
        '
        Me.cmbOrdena.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdena.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdena.FormattingEnabled = True
        Me.cmbOrdena.Items.AddRange(New Object() {"Benção de Crianças", "Voto de Plena Aceitação", "Confirmação de Membros Novos"})
        Me.cmbOrdena.Location = New System.Drawing.Point(532, 12)
        Me.cmbOrdena.Name = "cmbOrdena"
        Me.cmbOrdena.Size = New System.Drawing.Size(180, 21)
        Me.cmbOrdena.TabIndex = 12
        '
        'btnConfOrde
        '
        Me.btnConfOrde.BackgroundImage = Global.BeltaTo.My.Resources.Resources.disk_multiple
        Me.btnConfOrde.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnConfOrde.Location = New System.Drawing.Point(717, 6)
        Me.btnConfOrde.Name = "btnConfOrde"
        Me.btnConfOrde.Size = New System.Drawing.Size(75, 40)
        Me.btnConfOrde.TabIndex = 14
        Me.btnConfOrde.Text = "&Confirmar"
        Me.btnConfOrde.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dgvApoioG)
        Me.TabPage7.Controls.Add(Me.Label20)
        Me.TabPage7.Controls.Add(Me.Label19)
        Me.TabPage7.Controls.Add(Me.txtChamado)
        Me.TabPage7.Controls.Add(Me.txtMembApoio)
        Me.TabPage7.Controls.Add(Me.cmbApoio)
        Me.TabPage7.Controls.Add(Me.btnApoios)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(796, 124)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Bco Apoios e Desobrigações"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dgvApoioG
        '
        Me.dgvApoioG.AllowUserToAddRows = False
        Me.dgvApoioG.AllowUserToDeleteRows = False
        Me.dgvApoioG.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvApoioG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvApoioG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvApoioG.Location = New System.Drawing.Point(0, 3)
        Me.dgvApoioG.Name = "dgvApoioG"
        Me.dgvApoioG.ReadOnly = True
        Me.dgvApoioG.RowHeadersVisible = False
        Me.dgvApoioG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvApoioG.Size = New System.Drawing.Size(461, 118)
        Me.dgvApoioG.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(471, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 14)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Chamado:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(471, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 14)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Membro:"
        '
        'txtChamado
        '
        Me.txtChamado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtChamado.Location = New System.Drawing.Point(549, 89)
        Me.txtChamado.MaxLength = 100
        Me.txtChamado.Name = "txtChamado"
        Me.txtChamado.Size = New System.Drawing.Size(242, 22)
        Me.txtChamado.TabIndex = 21
        '
        'txtMembApoio
        '
        Me.txtMembApoio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMembApoio.Location = New System.Drawing.Point(532, 51)
        Me.txtMembApoio.MaxLength = 60
        Me.txtMembApoio.Name = "txtMembApoio"
        Me.txtMembApoio.Size = New System.Drawing.Size(259, 22)
        Me.txtMembApoio.TabIndex = 19
        '
        'cmbApoio
        '
        Me.cmbApoio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApoio.FormattingEnabled = True
        Me.cmbApoio.Items.AddRange(New Object() {"Desobrigação", "Apoio"})
        Me.cmbApoio.Location = New System.Drawing.Point(474, 13)
        Me.cmbApoio.Name = "cmbApoio"
        Me.cmbApoio.Size = New System.Drawing.Size(151, 22)
        Me.cmbApoio.TabIndex = 18
        '
        'btnApoios
        '
        Me.btnApoios.BackgroundImage = Global.BeltaTo.My.Resources.Resources.disk_multiple
        Me.btnApoios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnApoios.Location = New System.Drawing.Point(703, 3)
        Me.btnApoios.Name = "btnApoios"
        Me.btnApoios.Size = New System.Drawing.Size(87, 40)
        Me.btnApoios.TabIndex = 20
        Me.btnApoios.Text = "&Confirmar"
        Me.btnApoios.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(677, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 14)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Frequência:"
        '
        'txtFrequencia
        '
        Me.txtFrequencia.Location = New System.Drawing.Point(752, 6)
        Me.txtFrequencia.MaxLength = 4
        Me.txtFrequencia.Name = "txtFrequencia"
        Me.txtFrequencia.Size = New System.Drawing.Size(68, 22)
        Me.txtFrequencia.TabIndex = 40
        Me.txtFrequencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'txtHinoQuorum
        '
        Me.txtHinoQuorum.BackColor = System.Drawing.Color.NavajoWhite
        Me.txtHinoQuorum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHinoQuorum.Location = New System.Drawing.Point(211, 559)
        Me.txtHinoQuorum.MaxLength = 60
        Me.txtHinoQuorum.Name = "txtHinoQuorum"
        Me.txtHinoQuorum.Size = New System.Drawing.Size(293, 22)
        Me.txtHinoQuorum.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(100, 562)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(105, 14)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Hino de Abertura:"
        '
        'txtOraQuorum
        '
        Me.txtOraQuorum.BackColor = System.Drawing.Color.NavajoWhite
        Me.txtOraQuorum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOraQuorum.Location = New System.Drawing.Point(565, 559)
        Me.txtOraQuorum.MaxLength = 60
        Me.txtOraQuorum.Name = "txtOraQuorum"
        Me.txtOraQuorum.Size = New System.Drawing.Size(268, 22)
        Me.txtOraQuorum.TabIndex = 22
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(510, 562)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 14)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "Oração:"
        '
        'btnConvite
        '
        Me.btnConvite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConvite.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvite.ForeColor = System.Drawing.Color.Maroon
        Me.btnConvite.Location = New System.Drawing.Point(611, 501)
        Me.btnConvite.Name = "btnConvite"
        Me.btnConvite.Size = New System.Drawing.Size(70, 40)
        Me.btnConvite.TabIndex = 49
        Me.btnConvite.Text = "&Convite"
        Me.btnConvite.UseVisualStyleBackColor = True
        '
        'btnGravar
        '
        Me.btnGravar.BackgroundImage = Global.BeltaTo.My.Resources.Resources.disk_multiple
        Me.btnGravar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGravar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Location = New System.Drawing.Point(687, 501)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(70, 40)
        Me.btnGravar.TabIndex = 43
        Me.btnGravar.Text = "&Gravar"
        Me.btnGravar.UseVisualStyleBackColor = True
        '
        'btnImpVerso
        '
        Me.btnImpVerso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImpVerso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpVerso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnImpVerso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpVerso.Location = New System.Drawing.Point(535, 501)
        Me.btnImpVerso.Name = "btnImpVerso"
        Me.btnImpVerso.Size = New System.Drawing.Size(70, 40)
        Me.btnImpVerso.TabIndex = 42
        Me.btnImpVerso.Text = "&Imprimir Verso"
        Me.btnImpVerso.UseVisualStyleBackColor = True
        '
        'btnImpre
        '
        Me.btnImpre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImpre.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpre.ForeColor = System.Drawing.Color.Black
        Me.btnImpre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpre.Location = New System.Drawing.Point(458, 501)
        Me.btnImpre.Name = "btnImpre"
        Me.btnImpre.Size = New System.Drawing.Size(70, 40)
        Me.btnImpre.TabIndex = 38
        Me.btnImpre.Text = "&Imprimir Frente"
        Me.btnImpre.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.BackgroundImage = Global.BeltaTo.My.Resources.Resources.door_in
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSair.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Location = New System.Drawing.Point(763, 501)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(70, 40)
        Me.btnSair.TabIndex = 37
        Me.btnSair.Text = "&Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'txtPosludio
        '
        Me.txtPosludio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPosludio.Location = New System.Drawing.Point(486, 94)
        Me.txtPosludio.MaxLength = 60
        Me.txtPosludio.Name = "txtPosludio"
        Me.txtPosludio.Size = New System.Drawing.Size(334, 22)
        Me.txtPosludio.TabIndex = 5
        '
        'txtPreludio
        '
        Me.txtPreludio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPreludio.Location = New System.Drawing.Point(82, 94)
        Me.txtPreludio.MaxLength = 60
        Me.txtPreludio.Name = "txtPreludio"
        Me.txtPreludio.Size = New System.Drawing.Size(334, 22)
        Me.txtPreludio.TabIndex = 4
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(423, 97)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 14)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "Pósludio:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(14, 97)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 14)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "Preludio:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(97, 630)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(265, 16)
        Me.Label26.TabIndex = 54
        Me.Label26.Text = "Para impressão de Ata em Branco ==>"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(370, 629)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(64, 18)
        Me.RadioButton1.TabIndex = 55
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Frente"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(437, 629)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(59, 18)
        Me.RadioButton2.TabIndex = 56
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Verso"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(593, 631)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 14)
        Me.Label27.TabIndex = 57
        Me.Label27.Text = "Qtd. Copias..:"
        '
        'txtQtd
        '
        Me.txtQtd.Location = New System.Drawing.Point(689, 625)
        Me.txtQtd.MaxLength = 2
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Size = New System.Drawing.Size(42, 22)
        Me.txtQtd.TabIndex = 58
        Me.txtQtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnConfirma
        '
        Me.btnConfirma.BackgroundImage = Global.BeltaTo.My.Resources.Resources.accept
        Me.btnConfirma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnConfirma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirma.Location = New System.Drawing.Point(763, 618)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.Size = New System.Drawing.Size(70, 40)
        Me.btnConfirma.TabIndex = 59
        Me.btnConfirma.Text = "&Confirmar"
        Me.btnConfirma.UseVisualStyleBackColor = True
        '
        'CBConferencia
        '
        Me.CBConferencia.AutoSize = True
        Me.CBConferencia.BackColor = System.Drawing.Color.Transparent
        Me.CBConferencia.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBConferencia.ForeColor = System.Drawing.Color.Maroon
        Me.CBConferencia.Location = New System.Drawing.Point(185, 9)
        Me.CBConferencia.Name = "CBConferencia"
        Me.CBConferencia.Size = New System.Drawing.Size(98, 18)
        Me.CBConferencia.TabIndex = 60
        Me.CBConferencia.Text = "Conferência"
        Me.CBConferencia.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(682, 377)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 14)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "Tempo:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(682, 405)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 14)
        Me.Label29.TabIndex = 62
        Me.Label29.Text = "Tempo:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(682, 464)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 14)
        Me.Label30.TabIndex = 63
        Me.Label30.Text = "Tempo:"
        '
        'cmbTempo1
        '
        Me.cmbTempo1.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo1.FormattingEnabled = True
        Me.cmbTempo1.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo1.Location = New System.Drawing.Point(733, 374)
        Me.cmbTempo1.Name = "cmbTempo1"
        Me.cmbTempo1.Size = New System.Drawing.Size(100, 22)
        Me.cmbTempo1.TabIndex = 12
        '
        'cmbTempo2
        '
        Me.cmbTempo2.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo2.FormattingEnabled = True
        Me.cmbTempo2.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo2.Location = New System.Drawing.Point(733, 402)
        Me.cmbTempo2.Name = "cmbTempo2"
        Me.cmbTempo2.Size = New System.Drawing.Size(100, 22)
        Me.cmbTempo2.TabIndex = 15
        '
        'cmbTempo3
        '
        Me.cmbTempo3.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo3.FormattingEnabled = True
        Me.cmbTempo3.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo3.Location = New System.Drawing.Point(733, 461)
        Me.cmbTempo3.Name = "cmbTempo3"
        Me.cmbTempo3.Size = New System.Drawing.Size(100, 22)
        Me.cmbTempo3.TabIndex = 18
        '
        'txtRecepcionista
        '
        Me.txtRecepcionista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRecepcionista.Location = New System.Drawing.Point(105, 122)
        Me.txtRecepcionista.MaxLength = 60
        Me.txtRecepcionista.Name = "txtRecepcionista"
        Me.txtRecepcionista.Size = New System.Drawing.Size(444, 22)
        Me.txtRecepcionista.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(14, 125)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 14)
        Me.Label31.TabIndex = 67
        Me.Label31.Text = "Recepcionista:"
        '
        'txtTUOrador
        '
        Me.txtTUOrador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTUOrador.Location = New System.Drawing.Point(439, 461)
        Me.txtTUOrador.MaxLength = 30
        Me.txtTUOrador.Name = "txtTUOrador"
        Me.txtTUOrador.Size = New System.Drawing.Size(242, 22)
        Me.txtTUOrador.TabIndex = 69
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(395, 464)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 14)
        Me.Label34.TabIndex = 68
        Me.Label34.Text = "Tema:"
        '
        'PicSacerdocio
        '
        Me.PicSacerdocio.BackColor = System.Drawing.Color.Transparent
        Me.PicSacerdocio.Image = Global.BeltaTo.My.Resources.Resources.treinamento
        Me.PicSacerdocio.Location = New System.Drawing.Point(19, 570)
        Me.PicSacerdocio.Name = "PicSacerdocio"
        Me.PicSacerdocio.Size = New System.Drawing.Size(78, 98)
        Me.PicSacerdocio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSacerdocio.TabIndex = 70
        Me.PicSacerdocio.TabStop = False
        '
        'cmbSacerdocio
        '
        Me.cmbSacerdocio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSacerdocio.Enabled = False
        Me.cmbSacerdocio.FormattingEnabled = True
        Me.cmbSacerdocio.Items.AddRange(New Object() {"1º e 3º Domingo", "2º e 4º Domingo", "5º Domingo", "Dia da Semana"})
        Me.cmbSacerdocio.Location = New System.Drawing.Point(100, 589)
        Me.cmbSacerdocio.Name = "cmbSacerdocio"
        Me.cmbSacerdocio.Size = New System.Drawing.Size(122, 22)
        Me.cmbSacerdocio.TabIndex = 71
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(222, 592)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(128, 14)
        Me.Label35.TabIndex = 72
        Me.Label35.Text = "Treinamento Sobre:"
        '
        'txtAulaSacer
        '
        Me.txtAulaSacer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAulaSacer.Location = New System.Drawing.Point(489, 589)
        Me.txtAulaSacer.MaxLength = 80
        Me.txtAulaSacer.Name = "txtAulaSacer"
        Me.txtAulaSacer.Size = New System.Drawing.Size(344, 22)
        Me.txtAulaSacer.TabIndex = 73
        '
        'txtUnidade
        '
        Me.txtUnidade.Location = New System.Drawing.Point(259, 657)
        Me.txtUnidade.MaxLength = 80
        Me.txtUnidade.Name = "txtUnidade"
        Me.txtUnidade.Size = New System.Drawing.Size(303, 22)
        Me.txtUnidade.TabIndex = 74
        '
        'chkAnun
        '
        Me.chkAnun.AutoSize = True
        Me.chkAnun.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnun.Location = New System.Drawing.Point(500, 630)
        Me.chkAnun.Name = "chkAnun"
        Me.chkAnun.Size = New System.Drawing.Size(82, 18)
        Me.chkAnun.TabIndex = 75
        Me.chkAnun.Text = "Anuncios"
        Me.chkAnun.UseVisualStyleBackColor = True
        '
        'Ata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = Global.BeltaTo.My.Resources.Resources.sleet_icon
        Me.ClientSize = New System.Drawing.Size(841, 691)
        Me.Controls.Add(Me.chkAnun)
        Me.Controls.Add(Me.txtUnidade)
        Me.Controls.Add(Me.txtAulaSacer)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.cmbSacerdocio)
        Me.Controls.Add(Me.PicSacerdocio)
        Me.Controls.Add(Me.txtTUOrador)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtRecepcionista)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.cmbTempo3)
        Me.Controls.Add(Me.cmbTempo2)
        Me.Controls.Add(Me.cmbTempo1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.CBConferencia)
        Me.Controls.Add(Me.btnConfirma)
        Me.Controls.Add(Me.txtQtd)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtPosludio)
        Me.Controls.Add(Me.txtPreludio)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.btnConvite)
        Me.Controls.Add(Me.txtOraQuorum)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtHinoQuorum)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.btnImpVerso)
        Me.Controls.Add(Me.txtFrequencia)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btnImpre)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtOFinal)
        Me.Controls.Add(Me.txtUHino)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtUOrador)
        Me.Controls.Add(Me.txtHinoE)
        Me.Controls.Add(Me.cmbHinoSacra)
        Me.Controls.Add(Me.txtTSOrador)
        Me.Controls.Add(Me.txtSOrador)
        Me.Controls.Add(Me.txtTPOrador)
        Me.Controls.Add(Me.txtPorador)
        Me.Controls.Add(Me.txtPOracao)
        Me.Controls.Add(Me.txtHinoAbertura)
        Me.Controls.Add(Me.txtPianista)
        Me.Controls.Add(Me.txtRegente)
        Me.Controls.Add(Me.txtDirigida)
        Me.Controls.Add(Me.txtPresidida)
        Me.Controls.Add(Me.dtpFim)
        Me.Controls.Add(Me.dtpInicio)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Ata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ata"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgvAnuncios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgvOrdena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgvApoio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dgvG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.dgvOrdenaG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.dgvApoioG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSacerdocio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
