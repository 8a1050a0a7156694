<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CalendáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtaSacramentalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtaBatismalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntrevistasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgendaPReuniãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecibosComprovantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArmazenarAtasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecuperarAtasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaixarCalendárioDaEstacaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZerarAtasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvAgenda = New System.Windows.Forms.DataGridView()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PicDow = New System.Windows.Forms.PictureBox()
        Me.lblUnidade = New System.Windows.Forms.Label()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.PicImp = New System.Windows.Forms.PictureBox()
        Me.lblEstaca = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtTemplo = New System.Windows.Forms.TextBox()
        Me.lblAtualizacao = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalendáriosToolStripMenuItem, Me.AtaSacramentalToolStripMenuItem, Me.AtaBatismalToolStripMenuItem, Me.EntrevistasToolStripMenuItem, Me.AgendaPReuniãoToolStripMenuItem, Me.RecibosComprovantesToolStripMenuItem, Me.UtilitáriosToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CalendáriosToolStripMenuItem
        '
        Me.CalendáriosToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CalendáriosToolStripMenuItem.Image = My.Resources.Resources.Calendar
        Me.CalendáriosToolStripMenuItem.Name = "CalendáriosToolStripMenuItem"
        Me.CalendáriosToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.CalendáriosToolStripMenuItem.Text = "&Calendários"
        '
        'AtaSacramentalToolStripMenuItem
        '
        Me.AtaSacramentalToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AtaSacramentalToolStripMenuItem.Image = My.Resources.Resources._6261_64x64
        Me.AtaSacramentalToolStripMenuItem.Name = "AtaSacramentalToolStripMenuItem"
        Me.AtaSacramentalToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.AtaSacramentalToolStripMenuItem.Text = "&Ata Sacramental"
        '
        'AtaBatismalToolStripMenuItem
        '
        Me.AtaBatismalToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AtaBatismalToolStripMenuItem.Image = My.Resources.Resources.document_yellow_icon
        Me.AtaBatismalToolStripMenuItem.Name = "AtaBatismalToolStripMenuItem"
        Me.AtaBatismalToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.AtaBatismalToolStripMenuItem.Text = "Ata &Batismal"
        '
        'EntrevistasToolStripMenuItem
        '
        Me.EntrevistasToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.EntrevistasToolStripMenuItem.Image = My.Resources.Resources._7178_64x64
        Me.EntrevistasToolStripMenuItem.Name = "EntrevistasToolStripMenuItem"
        Me.EntrevistasToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EntrevistasToolStripMenuItem.Text = "&Entrevistas"
        '
        'AgendaPReuniãoToolStripMenuItem
        '
        Me.AgendaPReuniãoToolStripMenuItem.Image = My.Resources.Resources.Reuniao
        Me.AgendaPReuniãoToolStripMenuItem.Name = "AgendaPReuniãoToolStripMenuItem"
        Me.AgendaPReuniãoToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AgendaPReuniãoToolStripMenuItem.Text = "A&genda p/Reunião"
        '
        'RecibosComprovantesToolStripMenuItem
        '
        Me.RecibosComprovantesToolStripMenuItem.Image = My.Resources.Resources.Accounting_icon
        Me.RecibosComprovantesToolStripMenuItem.Name = "RecibosComprovantesToolStripMenuItem"
        Me.RecibosComprovantesToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.RecibosComprovantesToolStripMenuItem.Text = "&Recibos/Comprovantes"
        '
        'UtilitáriosToolStripMenuItem
        '
        Me.UtilitáriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsuáriosToolStripMenuItem, Me.ArmazenarAtasToolStripMenuItem, Me.RecuperarAtasToolStripMenuItem, Me.BaixarCalendárioDaEstacaToolStripMenuItem, Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem, Me.ZerarAtasToolStripMenuItem, Me.BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem})
        Me.UtilitáriosToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.UtilitáriosToolStripMenuItem.Image = My.Resources.Resources.tool_kit_icon
        Me.UtilitáriosToolStripMenuItem.Name = "UtilitáriosToolStripMenuItem"
        Me.UtilitáriosToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.UtilitáriosToolStripMenuItem.Text = "&Utilitários"
        '
        'UsuáriosToolStripMenuItem
        '
        Me.UsuáriosToolStripMenuItem.Enabled = False
        Me.UsuáriosToolStripMenuItem.Image = My.Resources.Resources.User_icon
        Me.UsuáriosToolStripMenuItem.Name = "UsuáriosToolStripMenuItem"
        Me.UsuáriosToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.UsuáriosToolStripMenuItem.Text = "&Usuários"
        '
        'ArmazenarAtasToolStripMenuItem
        '
        Me.ArmazenarAtasToolStripMenuItem.Image = My.Resources.Resources._795_64x64
        Me.ArmazenarAtasToolStripMenuItem.Name = "ArmazenarAtasToolStripMenuItem"
        Me.ArmazenarAtasToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ArmazenarAtasToolStripMenuItem.Text = "&Armazenar Atas"
        '
        'RecuperarAtasToolStripMenuItem
        '
        Me.RecuperarAtasToolStripMenuItem.Image = My.Resources.Resources._8437_64x64
        Me.RecuperarAtasToolStripMenuItem.Name = "RecuperarAtasToolStripMenuItem"
        Me.RecuperarAtasToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.RecuperarAtasToolStripMenuItem.Text = "Recuperar Atas"
        '
        'BaixarCalendárioDaEstacaToolStripMenuItem
        '
        Me.BaixarCalendárioDaEstacaToolStripMenuItem.Image = My.Resources.Resources.yx35wh9r
        Me.BaixarCalendárioDaEstacaToolStripMenuItem.Name = "BaixarCalendárioDaEstacaToolStripMenuItem"
        Me.BaixarCalendárioDaEstacaToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.BaixarCalendárioDaEstacaToolStripMenuItem.Text = "Baixar Calendário da Estaca"
        '
        'DisponibilizarCalendárioDaEstacaToolStripMenuItem
        '
        Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Enabled = False
        Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Image = My.Resources.Resources.Atender
        Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Name = "DisponibilizarCalendárioDaEstacaToolStripMenuItem"
        Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Text = "Disparar Calendário da Estaca"
        '
        'ZerarAtasToolStripMenuItem
        '
        Me.ZerarAtasToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ZerarAtasToolStripMenuItem.Image = My.Resources.Resources.cross
        Me.ZerarAtasToolStripMenuItem.Name = "ZerarAtasToolStripMenuItem"
        Me.ZerarAtasToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ZerarAtasToolStripMenuItem.Text = "&Zerar Registros de Lançamento"
        '
        'BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem
        '
        Me.BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem.Image = My.Resources.Resources.universo017
        Me.BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem.Name = "BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem"
        Me.BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem.Text = "Baixar Atualização da Aplicação"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SairToolStripMenuItem.Image = My.Resources.Resources.door_in
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(59, 22)
        Me.SairToolStripMenuItem.Text = "&Sair"
        '
        'dtpData
        '
        Me.dtpData.Dock = System.Windows.Forms.DockStyle.Right
        Me.dtpData.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(875, 26)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(149, 27)
        Me.dtpData.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(0, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.dgvAgenda)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(329, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(674, 203)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entrevistas Agendadas"
        '
        'dgvAgenda
        '
        Me.dgvAgenda.AllowUserToAddRows = False
        Me.dgvAgenda.AllowUserToDeleteRows = False
        Me.dgvAgenda.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvAgenda.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvAgenda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAgenda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAgenda.Location = New System.Drawing.Point(3, 19)
        Me.dgvAgenda.Name = "dgvAgenda"
        Me.dgvAgenda.ReadOnly = True
        Me.dgvAgenda.RowHeadersVisible = False
        Me.dgvAgenda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAgenda.Size = New System.Drawing.Size(668, 181)
        Me.dgvAgenda.TabIndex = 2
        '
        'PageSetupDialog1
        '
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
        'PicDow
        '
        Me.PicDow.BackColor = System.Drawing.Color.Transparent
        Me.PicDow.BackgroundImage = My.Resources.Resources.document_icon
        Me.PicDow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicDow.Image = My.Resources.Resources.universo017
        Me.PicDow.Location = New System.Drawing.Point(955, 480)
        Me.PicDow.Name = "PicDow"
        Me.PicDow.Size = New System.Drawing.Size(48, 48)
        Me.PicDow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDow.TabIndex = 7
        Me.PicDow.TabStop = False
        Me.PicDow.Visible = False
        '
        'lblUnidade
        '
        Me.lblUnidade.AutoSize = True
        Me.lblUnidade.BackColor = System.Drawing.Color.Transparent
        Me.lblUnidade.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.ForeColor = System.Drawing.Color.Blue
        Me.lblUnidade.Location = New System.Drawing.Point(872, 90)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(43, 16)
        Me.lblUnidade.TabIndex = 8
        Me.lblUnidade.Text = "Nome"
        '
        'lblNumero
        '
        Me.lblNumero.AutoSize = True
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.Color.Maroon
        Me.lblNumero.Location = New System.Drawing.Point(872, 71)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(57, 16)
        Me.lblNumero.TabIndex = 9
        Me.lblNumero.Text = "Numero"
        '
        'PicImp
        '
        Me.PicImp.BackColor = System.Drawing.Color.Transparent
        Me.PicImp.BackgroundImage = My.Resources.Resources.document_yellow_icon
        Me.PicImp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicImp.Image = My.Resources.Resources.print_icon
        Me.PicImp.Location = New System.Drawing.Point(332, 379)
        Me.PicImp.Name = "PicImp"
        Me.PicImp.Size = New System.Drawing.Size(64, 71)
        Me.PicImp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicImp.TabIndex = 10
        Me.PicImp.TabStop = False
        '
        'lblEstaca
        '
        Me.lblEstaca.AutoSize = True
        Me.lblEstaca.BackColor = System.Drawing.Color.Transparent
        Me.lblEstaca.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstaca.ForeColor = System.Drawing.Color.DimGray
        Me.lblEstaca.Location = New System.Drawing.Point(872, 109)
        Me.lblEstaca.Name = "lblEstaca"
        Me.lblEstaca.Size = New System.Drawing.Size(73, 14)
        Me.lblEstaca.TabIndex = 11
        Me.lblEstaca.Text = "NumEstaca"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.txtTemplo)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(301, 331)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'txtTemplo
        '
        Me.txtTemplo.BackColor = System.Drawing.Color.White
        Me.txtTemplo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTemplo.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemplo.Location = New System.Drawing.Point(3, 17)
        Me.txtTemplo.Multiline = True
        Me.txtTemplo.Name = "txtTemplo"
        Me.txtTemplo.ReadOnly = True
        Me.txtTemplo.Size = New System.Drawing.Size(295, 311)
        Me.txtTemplo.TabIndex = 0
        '
        'lblAtualizacao
        '
        Me.lblAtualizacao.AutoSize = True
        Me.lblAtualizacao.BackColor = System.Drawing.Color.Transparent
        Me.lblAtualizacao.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAtualizacao.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtualizacao.ForeColor = System.Drawing.Color.White
        Me.lblAtualizacao.Location = New System.Drawing.Point(0, 557)
        Me.lblAtualizacao.Name = "lblAtualizacao"
        Me.lblAtualizacao.Size = New System.Drawing.Size(77, 14)
        Me.lblAtualizacao.TabIndex = 13
        Me.lblAtualizacao.Text = "Atualizacao"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Vinde
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1024, 571)
        Me.Controls.Add(Me.lblAtualizacao)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblEstaca)
        Me.Controls.Add(Me.PicImp)
        Me.Controls.Add(Me.lblNumero)
        Me.Controls.Add(Me.lblUnidade)
        Me.Controls.Add(Me.PicDow)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciamento de Atas - Versão 2.1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CalendáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtaSacramentalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EntrevistasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvAgenda As System.Windows.Forms.DataGridView
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents AtaBatismalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgendaPReuniãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PicDow As System.Windows.Forms.PictureBox
    Friend WithEvents BaixarCalendárioDaEstacaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisponibilizarCalendárioDaEstacaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblUnidade As System.Windows.Forms.Label
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents ArmazenarAtasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecuperarAtasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PicImp As System.Windows.Forms.PictureBox
    Friend WithEvents lblEstaca As System.Windows.Forms.Label
    Friend WithEvents ZerarAtasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTemplo As System.Windows.Forms.TextBox
    Friend WithEvents RecibosComprovantesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAtualizacao As System.Windows.Forms.Label

End Class
