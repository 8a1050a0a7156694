<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registro
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Registro))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbAlaEstaca = New System.Windows.Forms.ComboBox()
        Me.cmbOrganizacao = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEvento = New System.Windows.Forms.TextBox()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.mskHor = New System.Windows.Forms.MaskedTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvRegistro = New System.Windows.Forms.DataGridView()
        Me.btnGravar = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgvRegAla = New System.Windows.Forms.DataGridView()
        Me.btnAnuncios = New System.Windows.Forms.Button()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvRegAla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(14, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(168, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Horário:"
        '
        'cmbAlaEstaca
        '
        Me.cmbAlaEstaca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlaEstaca.Enabled = False
        Me.cmbAlaEstaca.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAlaEstaca.FormattingEnabled = True
        Me.cmbAlaEstaca.Items.AddRange(New Object() {"Ala", "Estaca"})
        Me.cmbAlaEstaca.Location = New System.Drawing.Point(287, 23)
        Me.cmbAlaEstaca.Name = "cmbAlaEstaca"
        Me.cmbAlaEstaca.Size = New System.Drawing.Size(140, 22)
        Me.cmbAlaEstaca.TabIndex = 8
        '
        'cmbOrganizacao
        '
        Me.cmbOrganizacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrganizacao.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrganizacao.FormattingEnabled = True
        Me.cmbOrganizacao.Items.AddRange(New Object() {"..", "Ala", "Assuntos Públicos", "Auditoria", "Autossuficiência", "Bem Estar", "Conferência", "CREJAS", "Escola Dominical", "Estaca", "História da Família", "JAS", "Liderança Geral", "Mãos Que Ajudam", "MAS", "Moças", "Obra Missionária", "Primária", "Projeto de Serviço", "Quorum de Élderes", "Rapazes", "Rapazes & Moças", "Reunião", "Seminário/Instituto", "Serão", "Soc. de Socorro", "Sumo Sacerdotes", "Templo"})
        Me.cmbOrganizacao.Location = New System.Drawing.Point(433, 23)
        Me.cmbOrganizacao.Name = "cmbOrganizacao"
        Me.cmbOrganizacao.Size = New System.Drawing.Size(155, 22)
        Me.cmbOrganizacao.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(14, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Evento:"
        '
        'txtEvento
        '
        Me.txtEvento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEvento.Location = New System.Drawing.Point(71, 58)
        Me.txtEvento.MaxLength = 100
        Me.txtEvento.Name = "txtEvento"
        Me.txtEvento.Size = New System.Drawing.Size(517, 23)
        Me.txtEvento.TabIndex = 10
        '
        'dtpData
        '
        Me.dtpData.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(56, 22)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(106, 22)
        Me.dtpData.TabIndex = 6
        '
        'mskHor
        '
        Me.mskHor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskHor.Location = New System.Drawing.Point(229, 23)
        Me.mskHor.Mask = "00:00"
        Me.mskHor.Name = "mskHor"
        Me.mskHor.Size = New System.Drawing.Size(52, 22)
        Me.mskHor.TabIndex = 7
        Me.mskHor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mskHor.ValidatingType = GetType(Date)
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.dgvRegistro)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 101)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(804, 247)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Programação das Atividades/Eventos ( ESTACA )"
        '
        'dgvRegistro
        '
        Me.dgvRegistro.AllowUserToAddRows = False
        Me.dgvRegistro.AllowUserToDeleteRows = False
        Me.dgvRegistro.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvRegistro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvRegistro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRegistro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRegistro.Location = New System.Drawing.Point(3, 19)
        Me.dgvRegistro.Name = "dgvRegistro"
        Me.dgvRegistro.ReadOnly = True
        Me.dgvRegistro.RowHeadersVisible = False
        Me.dgvRegistro.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRegistro.Size = New System.Drawing.Size(798, 225)
        Me.dgvRegistro.TabIndex = 13
        '
        'btnGravar
        '
        Me.btnGravar.BackColor = System.Drawing.Color.Transparent
        Me.btnGravar.BackgroundImage = Global.BeltaTo.My.Resources.Resources.disk_multiple
        Me.btnGravar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGravar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Location = New System.Drawing.Point(599, 35)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(70, 40)
        Me.btnGravar.TabIndex = 11
        Me.btnGravar.Text = "&Gravar"
        Me.btnGravar.UseVisualStyleBackColor = False
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.Transparent
        Me.btnSair.BackgroundImage = Global.BeltaTo.My.Resources.Resources.door_in
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSair.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Location = New System.Drawing.Point(751, 35)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(70, 40)
        Me.btnSair.TabIndex = 12
        Me.btnSair.Text = "&Sair"
        Me.btnSair.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.dgvRegAla)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(17, 363)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(801, 247)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Programação das Atividades/Eventos ( Unidade )"
        '
        'dgvRegAla
        '
        Me.dgvRegAla.AllowUserToAddRows = False
        Me.dgvRegAla.AllowUserToDeleteRows = False
        Me.dgvRegAla.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvRegAla.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvRegAla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRegAla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRegAla.Location = New System.Drawing.Point(3, 19)
        Me.dgvRegAla.Name = "dgvRegAla"
        Me.dgvRegAla.ReadOnly = True
        Me.dgvRegAla.RowHeadersVisible = False
        Me.dgvRegAla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRegAla.Size = New System.Drawing.Size(795, 225)
        Me.dgvRegAla.TabIndex = 13
        '
        'btnAnuncios
        '
        Me.btnAnuncios.BackColor = System.Drawing.Color.Transparent
        Me.btnAnuncios.BackgroundImage = Global.BeltaTo.My.Resources.Resources.CalendarMarcado
        Me.btnAnuncios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAnuncios.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnuncios.Location = New System.Drawing.Point(675, 35)
        Me.btnAnuncios.Name = "btnAnuncios"
        Me.btnAnuncios.Size = New System.Drawing.Size(70, 40)
        Me.btnAnuncios.TabIndex = 17
        Me.btnAnuncios.Text = "&Anuncios do Mês"
        Me.btnAnuncios.UseVisualStyleBackColor = False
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
        'Registro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = Global.BeltaTo.My.Resources.Resources.sleet_icon
        Me.ClientSize = New System.Drawing.Size(833, 632)
        Me.Controls.Add(Me.btnAnuncios)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.mskHor)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.txtEvento)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbOrganizacao)
        Me.Controls.Add(Me.cmbAlaEstaca)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Registro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calendário de Atividades"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgvRegAla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbAlaEstaca As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOrganizacao As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEvento As System.Windows.Forms.TextBox
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents mskHor As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents dgvRegistro As System.Windows.Forms.DataGridView
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvRegAla As System.Windows.Forms.DataGridView
    Friend WithEvents btnAnuncios As System.Windows.Forms.Button
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
