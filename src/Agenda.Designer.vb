Partial Class Agenda
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Agenda))
        Me.txtDirigida = New System.Windows.Forms.TextBox()
        Me.txtPresidida = New System.Windows.Forms.TextBox()
        Me.dtpFim = New System.Windows.Forms.DateTimePicker()
        Me.dtpInicio = New System.Windows.Forms.DateTimePicker()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPOracao = New System.Windows.Forms.TextBox()
        Me.txtHinoAbertura = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgvAnuncios = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgvOrdena = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgvApoio = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.dgvOrdenaG = New System.Windows.Forms.DataGridView()
        Me.txtMembro = New System.Windows.Forms.TextBox()
        Me.cmbOrdena = New System.Windows.Forms.ComboBox()
        Me.btnConfOrde = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.dtpDtApoio = New System.Windows.Forms.DateTimePicker()
        Me.dgvApoioG = New System.Windows.Forms.DataGridView()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtChamado = New System.Windows.Forms.TextBox()
        Me.txtMembApoio = New System.Windows.Forms.TextBox()
        Me.cmbApoio = New System.Windows.Forms.ComboBox()
        Me.btnApoios = New System.Windows.Forms.Button()
        Me.RB1 = New System.Windows.Forms.RadioButton()
        Me.RB2 = New System.Windows.Forms.RadioButton()
        Me.btnImp = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmbTempo6 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtT6Orador = New System.Windows.Forms.TextBox()
        Me.txt6Orador = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbTempo5 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtT5Orador = New System.Windows.Forms.TextBox()
        Me.txt5Orador = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbTempo4 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtT4Orador = New System.Windows.Forms.TextBox()
        Me.txt4Orador = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtHinoE = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbTempo3 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtT3Orador = New System.Windows.Forms.TextBox()
        Me.txt3Orador = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbTempo2 = New System.Windows.Forms.ComboBox()
        Me.cmbTempo1 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtT2Orador = New System.Windows.Forms.TextBox()
        Me.txt2Orador = New System.Windows.Forms.TextBox()
        Me.txtT1Orador = New System.Windows.Forms.TextBox()
        Me.txt1Orador = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtAssunto = New System.Windows.Forms.TextBox()
        Me.PicReuniao = New System.Windows.Forms.PictureBox()
        Me.txtOFinal = New System.Windows.Forms.TextBox()
        Me.txtUHino = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPosludio = New System.Windows.Forms.TextBox()
        Me.txtPreludio = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPianista = New System.Windows.Forms.TextBox()
        Me.txtRegente = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.txtTema = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RB3 = New System.Windows.Forms.RadioButton()
        Me.txtSessao = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.btnApoioAge = New System.Windows.Forms.Button()
        Me.txtDoutrina = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chkAla = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvAnuncios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvOrdena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgvApoio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.dgvOrdenaG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.dgvApoioG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.PicReuniao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDirigida
        '
        Me.txtDirigida.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDirigida.Location = New System.Drawing.Point(514, 64)
        Me.txtDirigida.MaxLength = 60
        Me.txtDirigida.Name = "txtDirigida"
        Me.txtDirigida.Size = New System.Drawing.Size(334, 21)
        Me.txtDirigida.TabIndex = 6
        '
        'txtPresidida
        '
        Me.txtPresidida.BackColor = System.Drawing.SystemColors.Info
        Me.txtPresidida.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPresidida.Location = New System.Drawing.Point(77, 64)
        Me.txtPresidida.MaxLength = 60
        Me.txtPresidida.Name = "txtPresidida"
        Me.txtPresidida.Size = New System.Drawing.Size(334, 21)
        Me.txtPresidida.TabIndex = 5
        '
        'dtpFim
        '
        Me.dtpFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFim.Location = New System.Drawing.Point(754, 11)
        Me.dtpFim.Name = "dtpFim"
        Me.dtpFim.Size = New System.Drawing.Size(94, 21)
        Me.dtpFim.TabIndex = 26
        '
        'dtpInicio
        '
        Me.dtpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpInicio.Location = New System.Drawing.Point(654, 11)
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Size = New System.Drawing.Size(94, 21)
        Me.dtpInicio.TabIndex = 25
        '
        'dtpData
        '
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(49, 12)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(93, 21)
        Me.dtpData.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(449, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Dirigida:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 14)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Presidida:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(588, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Calendário:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Data:"
        '
        'txtPOracao
        '
        Me.txtPOracao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOracao.Location = New System.Drawing.Point(514, 144)
        Me.txtPOracao.MaxLength = 40
        Me.txtPOracao.Name = "txtPOracao"
        Me.txtPOracao.Size = New System.Drawing.Size(334, 21)
        Me.txtPOracao.TabIndex = 12
        '
        'txtHinoAbertura
        '
        Me.txtHinoAbertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHinoAbertura.Location = New System.Drawing.Point(77, 144)
        Me.txtHinoAbertura.MaxLength = 50
        Me.txtHinoAbertura.Name = "txtHinoAbertura"
        Me.txtHinoAbertura.Size = New System.Drawing.Size(334, 21)
        Me.txtHinoAbertura.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(449, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "1ª Oração:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(9, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "1º Hino:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(11, 196)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(837, 155)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvAnuncios)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(829, 129)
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
        Me.dgvAnuncios.Size = New System.Drawing.Size(823, 123)
        Me.dgvAnuncios.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgvOrdena)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(829, 129)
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
        Me.dgvOrdena.Size = New System.Drawing.Size(829, 129)
        Me.dgvOrdena.TabIndex = 12
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgvApoio)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(829, 129)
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
        Me.dgvApoio.Size = New System.Drawing.Size(829, 129)
        Me.dgvApoio.TabIndex = 18
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.dgvOrdenaG)
        Me.TabPage6.Controls.Add(Me.txtMembro)
        Me.TabPage6.Controls.Add(Me.cmbOrdena)
        Me.TabPage6.Controls.Add(Me.btnConfOrde)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(829, 129)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Bco Ordenanças"
        Me.TabPage6.UseVisualStyleBackColor = True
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
        Me.dgvOrdenaG.Size = New System.Drawing.Size(527, 129)
        Me.dgvOrdenaG.TabIndex = 15
        '
        'txtMembro
        '
        Me.txtMembro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMembro.Location = New System.Drawing.Point(533, 53)
        Me.txtMembro.Name = "txtMembro"
        Me.txtMembro.Size = New System.Drawing.Size(250, 21)
        Me.txtMembro.TabIndex = 13
        '
        'cmbOrdena
        '
        Me.cmbOrdena.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdena.FormattingEnabled = True
        Me.cmbOrdena.Items.AddRange(New Object() {"Benção de Crianças", "Voto de Plena Aceitação", "Confirmação de Membros Novos"})
        Me.cmbOrdena.Location = New System.Drawing.Point(533, 12)
        Me.cmbOrdena.Name = "cmbOrdena"
        Me.cmbOrdena.Size = New System.Drawing.Size(250, 21)
        Me.cmbOrdena.TabIndex = 12
        '
        'btnConfOrde
        '
        Me.btnConfOrde.BackgroundImage = My.Resources.Resources.disk_multiple
        Me.btnConfOrde.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnConfOrde.Location = New System.Drawing.Point(695, 81)
        Me.btnConfOrde.Name = "btnConfOrde"
        Me.btnConfOrde.Size = New System.Drawing.Size(88, 40)
        Me.btnConfOrde.TabIndex = 14
        Me.btnConfOrde.Text = "&Confirmar"
        Me.btnConfOrde.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dtpDtApoio)
        Me.TabPage7.Controls.Add(Me.dgvApoioG)
        Me.TabPage7.Controls.Add(Me.Label20)
        Me.TabPage7.Controls.Add(Me.Label19)
        Me.TabPage7.Controls.Add(Me.txtChamado)
        Me.TabPage7.Controls.Add(Me.txtMembApoio)
        Me.TabPage7.Controls.Add(Me.cmbApoio)
        Me.TabPage7.Controls.Add(Me.btnApoios)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(829, 129)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Bco Apoios e Desobrigações"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dtpDtApoio
        '
        Me.dtpDtApoio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDtApoio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDtApoio.Location = New System.Drawing.Point(626, 13)
        Me.dtpDtApoio.Name = "dtpDtApoio"
        Me.dtpDtApoio.Size = New System.Drawing.Size(106, 21)
        Me.dtpDtApoio.TabIndex = 19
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
        Me.dgvApoioG.Size = New System.Drawing.Size(461, 126)
        Me.dgvApoioG.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(471, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Chamado:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(471, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Membro:"
        '
        'txtChamado
        '
        Me.txtChamado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtChamado.Location = New System.Drawing.Point(550, 89)
        Me.txtChamado.MaxLength = 70
        Me.txtChamado.Name = "txtChamado"
        Me.txtChamado.Size = New System.Drawing.Size(242, 21)
        Me.txtChamado.TabIndex = 21
        '
        'txtMembApoio
        '
        Me.txtMembApoio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMembApoio.Location = New System.Drawing.Point(532, 51)
        Me.txtMembApoio.MaxLength = 45
        Me.txtMembApoio.Name = "txtMembApoio"
        Me.txtMembApoio.Size = New System.Drawing.Size(260, 21)
        Me.txtMembApoio.TabIndex = 20
        '
        'cmbApoio
        '
        Me.cmbApoio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApoio.FormattingEnabled = True
        Me.cmbApoio.Items.AddRange(New Object() {"Desobrigação", "Apoio"})
        Me.cmbApoio.Location = New System.Drawing.Point(467, 13)
        Me.cmbApoio.Name = "cmbApoio"
        Me.cmbApoio.Size = New System.Drawing.Size(151, 21)
        Me.cmbApoio.TabIndex = 18
        '
        'btnApoios
        '
        Me.btnApoios.BackgroundImage = My.Resources.Resources.disk_multiple
        Me.btnApoios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnApoios.Location = New System.Drawing.Point(738, 2)
        Me.btnApoios.Name = "btnApoios"
        Me.btnApoios.Size = New System.Drawing.Size(88, 40)
        Me.btnApoios.TabIndex = 22
        Me.btnApoios.Text = "&Confirmar"
        Me.btnApoios.UseVisualStyleBackColor = True
        '
        'RB1
        '
        Me.RB1.AutoSize = True
        Me.RB1.BackColor = System.Drawing.Color.Transparent
        Me.RB1.Checked = True
        Me.RB1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB1.Location = New System.Drawing.Point(420, 39)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(64, 17)
        Me.RB1.TabIndex = 2
        Me.RB1.TabStop = True
        Me.RB1.Text = "Reunião"
        Me.RB1.UseVisualStyleBackColor = False
        '
        'RB2
        '
        Me.RB2.AutoSize = True
        Me.RB2.BackColor = System.Drawing.Color.Transparent
        Me.RB2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB2.Location = New System.Drawing.Point(490, 39)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(142, 17)
        Me.RB2.TabIndex = 3
        Me.RB2.TabStop = True
        Me.RB2.Text = "Reunião de Treinamento"
        Me.RB2.UseVisualStyleBackColor = False
        '
        'btnImp
        '
        Me.btnImp.BackgroundImage = My.Resources.Resources.Printer_icon
        Me.btnImp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnImp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnImp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImp.Location = New System.Drawing.Point(561, 612)
        Me.btnImp.Name = "btnImp"
        Me.btnImp.Size = New System.Drawing.Size(80, 40)
        Me.btnImp.TabIndex = 96
        Me.btnImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImp.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.BackgroundImage = My.Resources.Resources.door_in
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSair.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Location = New System.Drawing.Point(647, 612)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(80, 40)
        Me.btnSair.TabIndex = 95
        Me.btnSair.Text = "&Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(11, 357)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(833, 237)
        Me.TabControl2.TabIndex = 104
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cmbTempo6)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.txtT6Orador)
        Me.TabPage4.Controls.Add(Me.txt6Orador)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.cmbTempo5)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.txtT5Orador)
        Me.TabPage4.Controls.Add(Me.txt5Orador)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.cmbTempo4)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.txtT4Orador)
        Me.TabPage4.Controls.Add(Me.txt4Orador)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.txtHinoE)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.cmbTempo3)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.txtT3Orador)
        Me.TabPage4.Controls.Add(Me.txt3Orador)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.cmbTempo2)
        Me.TabPage4.Controls.Add(Me.cmbTempo1)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.txtT2Orador)
        Me.TabPage4.Controls.Add(Me.txt2Orador)
        Me.TabPage4.Controls.Add(Me.txtT1Orador)
        Me.TabPage4.Controls.Add(Me.txt1Orador)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(825, 211)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Oradores/Hinos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmbTempo6
        '
        Me.cmbTempo6.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo6.FormattingEnabled = True
        Me.cmbTempo6.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo6.Location = New System.Drawing.Point(717, 176)
        Me.cmbTempo6.Name = "cmbTempo6"
        Me.cmbTempo6.Size = New System.Drawing.Size(100, 21)
        Me.cmbTempo6.TabIndex = 141
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(675, 179)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 13)
        Me.Label33.TabIndex = 140
        Me.Label33.Text = "Tempo:"
        '
        'txtT6Orador
        '
        Me.txtT6Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtT6Orador.Location = New System.Drawing.Point(427, 176)
        Me.txtT6Orador.MaxLength = 30
        Me.txtT6Orador.Name = "txtT6Orador"
        Me.txtT6Orador.Size = New System.Drawing.Size(242, 21)
        Me.txtT6Orador.TabIndex = 139
        '
        'txt6Orador
        '
        Me.txt6Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt6Orador.Location = New System.Drawing.Point(77, 176)
        Me.txt6Orador.MaxLength = 35
        Me.txt6Orador.Name = "txt6Orador"
        Me.txt6Orador.Size = New System.Drawing.Size(301, 21)
        Me.txt6Orador.TabIndex = 138
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(384, 179)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 13)
        Me.Label34.TabIndex = 137
        Me.Label34.Text = "Tema:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(6, 179)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 13)
        Me.Label35.TabIndex = 136
        Me.Label35.Text = "6º Orador:"
        '
        'cmbTempo5
        '
        Me.cmbTempo5.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo5.FormattingEnabled = True
        Me.cmbTempo5.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo5.Location = New System.Drawing.Point(717, 150)
        Me.cmbTempo5.Name = "cmbTempo5"
        Me.cmbTempo5.Size = New System.Drawing.Size(100, 21)
        Me.cmbTempo5.TabIndex = 135
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(675, 153)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 134
        Me.Label18.Text = "Tempo:"
        '
        'txtT5Orador
        '
        Me.txtT5Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtT5Orador.Location = New System.Drawing.Point(427, 150)
        Me.txtT5Orador.MaxLength = 30
        Me.txtT5Orador.Name = "txtT5Orador"
        Me.txtT5Orador.Size = New System.Drawing.Size(242, 21)
        Me.txtT5Orador.TabIndex = 133
        '
        'txt5Orador
        '
        Me.txt5Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt5Orador.Location = New System.Drawing.Point(77, 150)
        Me.txt5Orador.MaxLength = 35
        Me.txt5Orador.Name = "txt5Orador"
        Me.txt5Orador.Size = New System.Drawing.Size(301, 21)
        Me.txt5Orador.TabIndex = 132
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(384, 153)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 131
        Me.Label21.Text = "Tema:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(6, 153)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 13)
        Me.Label22.TabIndex = 130
        Me.Label22.Text = "5º Orador:"
        '
        'cmbTempo4
        '
        Me.cmbTempo4.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo4.FormattingEnabled = True
        Me.cmbTempo4.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo4.Location = New System.Drawing.Point(717, 124)
        Me.cmbTempo4.Name = "cmbTempo4"
        Me.cmbTempo4.Size = New System.Drawing.Size(100, 21)
        Me.cmbTempo4.TabIndex = 129
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(675, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 128
        Me.Label15.Text = "Tempo:"
        '
        'txtT4Orador
        '
        Me.txtT4Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtT4Orador.Location = New System.Drawing.Point(427, 124)
        Me.txtT4Orador.MaxLength = 30
        Me.txtT4Orador.Name = "txtT4Orador"
        Me.txtT4Orador.Size = New System.Drawing.Size(242, 21)
        Me.txtT4Orador.TabIndex = 127
        '
        'txt4Orador
        '
        Me.txt4Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt4Orador.Location = New System.Drawing.Point(77, 124)
        Me.txt4Orador.MaxLength = 35
        Me.txt4Orador.Name = "txt4Orador"
        Me.txt4Orador.Size = New System.Drawing.Size(301, 21)
        Me.txt4Orador.TabIndex = 126
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(384, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 125
        Me.Label16.Text = "Tema:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(6, 127)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 124
        Me.Label17.Text = "4º Orador:"
        '
        'txtHinoE
        '
        Me.txtHinoE.BackColor = System.Drawing.SystemColors.Info
        Me.txtHinoE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHinoE.Location = New System.Drawing.Point(100, 94)
        Me.txtHinoE.MaxLength = 60
        Me.txtHinoE.Name = "txtHinoE"
        Me.txtHinoE.Size = New System.Drawing.Size(569, 21)
        Me.txtHinoE.TabIndex = 123
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(5, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 122
        Me.Label14.Text = "Hino Especial:"
        '
        'cmbTempo3
        '
        Me.cmbTempo3.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo3.FormattingEnabled = True
        Me.cmbTempo3.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo3.Location = New System.Drawing.Point(717, 68)
        Me.cmbTempo3.Name = "cmbTempo3"
        Me.cmbTempo3.Size = New System.Drawing.Size(100, 21)
        Me.cmbTempo3.TabIndex = 121
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(675, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "Tempo:"
        '
        'txtT3Orador
        '
        Me.txtT3Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtT3Orador.Location = New System.Drawing.Point(427, 68)
        Me.txtT3Orador.MaxLength = 30
        Me.txtT3Orador.Name = "txtT3Orador"
        Me.txtT3Orador.Size = New System.Drawing.Size(242, 21)
        Me.txtT3Orador.TabIndex = 119
        '
        'txt3Orador
        '
        Me.txt3Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt3Orador.Location = New System.Drawing.Point(77, 68)
        Me.txt3Orador.MaxLength = 35
        Me.txt3Orador.Name = "txt3Orador"
        Me.txt3Orador.Size = New System.Drawing.Size(301, 21)
        Me.txt3Orador.TabIndex = 118
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(384, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "Tema:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(6, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 116
        Me.Label9.Text = "3º Orador:"
        '
        'cmbTempo2
        '
        Me.cmbTempo2.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo2.FormattingEnabled = True
        Me.cmbTempo2.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo2.Location = New System.Drawing.Point(717, 42)
        Me.cmbTempo2.Name = "cmbTempo2"
        Me.cmbTempo2.Size = New System.Drawing.Size(100, 21)
        Me.cmbTempo2.TabIndex = 115
        '
        'cmbTempo1
        '
        Me.cmbTempo1.BackColor = System.Drawing.Color.MintCream
        Me.cmbTempo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempo1.FormattingEnabled = True
        Me.cmbTempo1.Items.AddRange(New Object() {"", "5 Minutos", "7 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "25 Minutos", "30 Minutos", "40 Minutos"})
        Me.cmbTempo1.Location = New System.Drawing.Point(717, 16)
        Me.cmbTempo1.Name = "cmbTempo1"
        Me.cmbTempo1.Size = New System.Drawing.Size(100, 21)
        Me.cmbTempo1.TabIndex = 114
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(675, 45)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 13)
        Me.Label29.TabIndex = 113
        Me.Label29.Text = "Tempo:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(675, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 13)
        Me.Label28.TabIndex = 112
        Me.Label28.Text = "Tempo:"
        '
        'txtT2Orador
        '
        Me.txtT2Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtT2Orador.Location = New System.Drawing.Point(427, 42)
        Me.txtT2Orador.MaxLength = 30
        Me.txtT2Orador.Name = "txtT2Orador"
        Me.txtT2Orador.Size = New System.Drawing.Size(242, 21)
        Me.txtT2Orador.TabIndex = 111
        '
        'txt2Orador
        '
        Me.txt2Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt2Orador.Location = New System.Drawing.Point(77, 42)
        Me.txt2Orador.MaxLength = 35
        Me.txt2Orador.Name = "txt2Orador"
        Me.txt2Orador.Size = New System.Drawing.Size(301, 21)
        Me.txt2Orador.TabIndex = 110
        '
        'txtT1Orador
        '
        Me.txtT1Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtT1Orador.Location = New System.Drawing.Point(427, 16)
        Me.txtT1Orador.MaxLength = 30
        Me.txtT1Orador.Name = "txtT1Orador"
        Me.txtT1Orador.Size = New System.Drawing.Size(242, 21)
        Me.txtT1Orador.TabIndex = 109
        '
        'txt1Orador
        '
        Me.txt1Orador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt1Orador.Location = New System.Drawing.Point(77, 16)
        Me.txt1Orador.MaxLength = 35
        Me.txt1Orador.Name = "txt1Orador"
        Me.txt1Orador.Size = New System.Drawing.Size(301, 21)
        Me.txt1Orador.TabIndex = 108
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(384, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 107
        Me.Label13.Text = "Tema:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(6, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 106
        Me.Label12.Text = "2º Orador:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(384, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "Tema:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(6, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "1º Orador:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtAssunto)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(825, 211)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Assuntos"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtAssunto
        '
        Me.txtAssunto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAssunto.Location = New System.Drawing.Point(3, 3)
        Me.txtAssunto.MaxLength = 800
        Me.txtAssunto.Multiline = True
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Size = New System.Drawing.Size(819, 205)
        Me.txtAssunto.TabIndex = 0
        '
        'PicReuniao
        '
        Me.PicReuniao.BackColor = System.Drawing.Color.Transparent
        Me.PicReuniao.Image = My.Resources.Resources.treinamento
        Me.PicReuniao.Location = New System.Drawing.Point(733, 600)
        Me.PicReuniao.Name = "PicReuniao"
        Me.PicReuniao.Size = New System.Drawing.Size(112, 57)
        Me.PicReuniao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicReuniao.TabIndex = 141
        Me.PicReuniao.TabStop = False
        '
        'txtOFinal
        '
        Me.txtOFinal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOFinal.Location = New System.Drawing.Point(99, 636)
        Me.txtOFinal.MaxLength = 60
        Me.txtOFinal.Name = "txtOFinal"
        Me.txtOFinal.Size = New System.Drawing.Size(362, 21)
        Me.txtOFinal.TabIndex = 145
        '
        'txtUHino
        '
        Me.txtUHino.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUHino.Location = New System.Drawing.Point(99, 605)
        Me.txtUHino.MaxLength = 60
        Me.txtUHino.Name = "txtUHino"
        Me.txtUHino.Size = New System.Drawing.Size(362, 21)
        Me.txtUHino.TabIndex = 144
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(9, 639)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 13)
        Me.Label23.TabIndex = 143
        Me.Label23.Text = "Oração Final:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(8, 608)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 13)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "Último Hino:"
        '
        'txtPosludio
        '
        Me.txtPosludio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPosludio.Location = New System.Drawing.Point(514, 118)
        Me.txtPosludio.MaxLength = 60
        Me.txtPosludio.Name = "txtPosludio"
        Me.txtPosludio.Size = New System.Drawing.Size(334, 21)
        Me.txtPosludio.TabIndex = 10
        '
        'txtPreludio
        '
        Me.txtPreludio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPreludio.Location = New System.Drawing.Point(96, 118)
        Me.txtPreludio.MaxLength = 60
        Me.txtPreludio.Name = "txtPreludio"
        Me.txtPreludio.Size = New System.Drawing.Size(315, 21)
        Me.txtPreludio.TabIndex = 9
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label25.Location = New System.Drawing.Point(449, 120)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 14)
        Me.Label25.TabIndex = 151
        Me.Label25.Text = "Pósludio:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label26.Location = New System.Drawing.Point(9, 120)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 14)
        Me.Label26.TabIndex = 150
        Me.Label26.Text = "Preludio:"
        '
        'txtPianista
        '
        Me.txtPianista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPianista.Location = New System.Drawing.Point(514, 92)
        Me.txtPianista.MaxLength = 60
        Me.txtPianista.Name = "txtPianista"
        Me.txtPianista.Size = New System.Drawing.Size(334, 21)
        Me.txtPianista.TabIndex = 8
        '
        'txtRegente
        '
        Me.txtRegente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRegente.Location = New System.Drawing.Point(77, 92)
        Me.txtRegente.MaxLength = 60
        Me.txtRegente.Name = "txtRegente"
        Me.txtRegente.Size = New System.Drawing.Size(334, 21)
        Me.txtRegente.TabIndex = 7
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(449, 95)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 147
        Me.Label27.Text = "Organista:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(9, 95)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 146
        Me.Label30.Text = "Regente:"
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
        'txtTema
        '
        Me.txtTema.BackColor = System.Drawing.Color.LightCyan
        Me.txtTema.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTema.Location = New System.Drawing.Point(199, 12)
        Me.txtTema.MaxLength = 30
        Me.txtTema.Name = "txtTema"
        Me.txtTema.Size = New System.Drawing.Size(157, 21)
        Me.txtTema.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(148, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 13)
        Me.Label31.TabIndex = 155
        Me.Label31.Text = "TEMA:"
        '
        'RB3
        '
        Me.RB3.AutoSize = True
        Me.RB3.BackColor = System.Drawing.Color.Transparent
        Me.RB3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB3.ForeColor = System.Drawing.Color.Maroon
        Me.RB3.Location = New System.Drawing.Point(638, 39)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(83, 17)
        Me.RB3.TabIndex = 4
        Me.RB3.TabStop = True
        Me.RB3.Text = "Conferência"
        Me.RB3.UseVisualStyleBackColor = False
        '
        'txtSessao
        '
        Me.txtSessao.BackColor = System.Drawing.SystemColors.Window
        Me.txtSessao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSessao.Location = New System.Drawing.Point(77, 38)
        Me.txtSessao.MaxLength = 60
        Me.txtSessao.Name = "txtSessao"
        Me.txtSessao.Size = New System.Drawing.Size(334, 21)
        Me.txtSessao.TabIndex = 1
        Me.txtSessao.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(9, 41)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 157
        Me.Label32.Text = "Sessão:"
        Me.Label32.Visible = False
        '
        'btnApoioAge
        '
        Me.btnApoioAge.BackgroundImage = My.Resources.Resources._6261_64x64
        Me.btnApoioAge.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnApoioAge.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApoioAge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnApoioAge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApoioAge.Location = New System.Drawing.Point(475, 612)
        Me.btnApoioAge.Name = "btnApoioAge"
        Me.btnApoioAge.Size = New System.Drawing.Size(80, 40)
        Me.btnApoioAge.TabIndex = 161
        Me.btnApoioAge.Text = "Folha de Apoios"
        Me.btnApoioAge.UseVisualStyleBackColor = True
        '
        'txtDoutrina
        '
        Me.txtDoutrina.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDoutrina.Location = New System.Drawing.Point(172, 170)
        Me.txtDoutrina.MaxLength = 50
        Me.txtDoutrina.Name = "txtDoutrina"
        Me.txtDoutrina.Size = New System.Drawing.Size(239, 21)
        Me.txtDoutrina.TabIndex = 13
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(9, 173)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(160, 13)
        Me.Label36.TabIndex = 162
        Me.Label36.Text = "Doutrina a ser Ensinada (5 min )"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(452, 174)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(281, 17)
        Me.CheckBox1.TabIndex = 163
        Me.CheckBox1.Text = "Não Imprimir Linha ""Doutrina a ser Ensinada"""
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'chkAla
        '
        Me.chkAla.AutoSize = True
        Me.chkAla.BackColor = System.Drawing.Color.Transparent
        Me.chkAla.Location = New System.Drawing.Point(817, 39)
        Me.chkAla.Name = "chkAla"
        Me.chkAla.Size = New System.Drawing.Size(41, 17)
        Me.chkAla.TabIndex = 164
        Me.chkAla.Text = "Ala"
        Me.chkAla.UseVisualStyleBackColor = False
        '
        'Agenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = My.Resources.Resources.sleet_icon
        Me.ClientSize = New System.Drawing.Size(869, 669)
        Me.Controls.Add(Me.chkAla)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.txtDoutrina)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.btnApoioAge)
        Me.Controls.Add(Me.txtSessao)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.RB3)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtTema)
        Me.Controls.Add(Me.txtPosludio)
        Me.Controls.Add(Me.txtPreludio)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtPianista)
        Me.Controls.Add(Me.txtRegente)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtOFinal)
        Me.Controls.Add(Me.txtUHino)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.PicReuniao)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.btnImp)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.RB2)
        Me.Controls.Add(Me.RB1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtPOracao)
        Me.Controls.Add(Me.txtHinoAbertura)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDirigida)
        Me.Controls.Add(Me.txtPresidida)
        Me.Controls.Add(Me.dtpFim)
        Me.Controls.Add(Me.dtpInicio)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Agenda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agenda"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgvAnuncios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgvOrdena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgvApoio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.dgvOrdenaG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.dgvApoioG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PicReuniao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
