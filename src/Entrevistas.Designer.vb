<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Entrevistas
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvRegistro = New System.Windows.Forms.DataGridView()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.txtMembro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.cmbQuem = New System.Windows.Forms.ComboBox()
        Me.mskHor = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnTransmitir = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgvRegistro)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 106)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(780, 331)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Agenda do Dia"
        '
        'dgvRegistro
        '
        Me.dgvRegistro.AllowUserToAddRows = False
        Me.dgvRegistro.AllowUserToDeleteRows = False
        Me.dgvRegistro.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvRegistro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvRegistro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRegistro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRegistro.Location = New System.Drawing.Point(3, 20)
        Me.dgvRegistro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgvRegistro.Name = "dgvRegistro"
        Me.dgvRegistro.ReadOnly = True
        Me.dgvRegistro.RowHeadersVisible = False
        Me.dgvRegistro.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRegistro.Size = New System.Drawing.Size(774, 307)
        Me.dgvRegistro.TabIndex = 9
        '
        'dtpData
        '
        Me.dtpData.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(71, 7)
        Me.dtpData.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(144, 24)
        Me.dtpData.TabIndex = 1
        '
        'txtMembro
        '
        Me.txtMembro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMembro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMembro.Location = New System.Drawing.Point(128, 68)
        Me.txtMembro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMembro.MaxLength = 100
        Me.txtMembro.Name = "txtMembro"
        Me.txtMembro.Size = New System.Drawing.Size(421, 22)
        Me.txtMembro.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Nome do Membro:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Data:"
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Items.AddRange(New Object() {"Aconselhamento/Periódico", "Recomendação (1ª Vez)", "Recomendação (Renovação)", "Acerto Trimestral", "Acerto Anual"})
        Me.cmbTipo.Location = New System.Drawing.Point(362, 12)
        Me.cmbTipo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(187, 22)
        Me.cmbTipo.TabIndex = 3
        '
        'cmbQuem
        '
        Me.cmbQuem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQuem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQuem.FormattingEnabled = True
        Me.cmbQuem.Items.AddRange(New Object() {"Bispo", "Bispado", "Presid. do Quorum", "Presid. da Soc. de Socorro", "Líder de Sumos", "PRESID. DA ESTACA", "PRESIDÊNCIA DA ESTACA"})
        Me.cmbQuem.Location = New System.Drawing.Point(580, 12)
        Me.cmbQuem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbQuem.Name = "cmbQuem"
        Me.cmbQuem.Size = New System.Drawing.Size(215, 22)
        Me.cmbQuem.TabIndex = 4
        '
        'mskHor
        '
        Me.mskHor.Location = New System.Drawing.Point(287, 12)
        Me.mskHor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mskHor.Mask = "00:00"
        Me.mskHor.Name = "mskHor"
        Me.mskHor.Size = New System.Drawing.Size(51, 23)
        Me.mskHor.TabIndex = 2
        Me.mskHor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mskHor.ValidatingType = GetType(Date)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(223, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Horário:"
        '
        'btnSalvar
        '
        Me.btnSalvar.BackColor = System.Drawing.Color.Transparent
        Me.btnSalvar.BackgroundImage = My.Resources.Resources.disk_multiple
        Me.btnSalvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSalvar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.Location = New System.Drawing.Point(558, 58)
        Me.btnSalvar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(75, 40)
        Me.btnSalvar.TabIndex = 6
        Me.btnSalvar.Text = "&Gravar"
        Me.btnSalvar.UseVisualStyleBackColor = False
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.Transparent
        Me.btnSair.BackgroundImage = My.Resources.Resources.door_in
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSair.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Location = New System.Drawing.Point(720, 58)
        Me.btnSair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(75, 40)
        Me.btnSair.TabIndex = 7
        Me.btnSair.Text = "&Sair"
        Me.btnSair.UseVisualStyleBackColor = False
        '
        'btnTransmitir
        '
        Me.btnTransmitir.BackColor = System.Drawing.Color.Transparent
        Me.btnTransmitir.BackgroundImage = My.Resources.Resources.universo017
        Me.btnTransmitir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTransmitir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransmitir.Location = New System.Drawing.Point(639, 58)
        Me.btnTransmitir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTransmitir.Name = "btnTransmitir"
        Me.btnTransmitir.Size = New System.Drawing.Size(75, 40)
        Me.btnTransmitir.TabIndex = 20
        Me.btnTransmitir.Text = "&Transmitir"
        Me.btnTransmitir.UseVisualStyleBackColor = False
        '
        'Entrevistas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundImage = My.Resources.Resources.sleet_icon
        Me.ClientSize = New System.Drawing.Size(815, 469)
        Me.Controls.Add(Me.btnTransmitir)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.mskHor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbQuem)
        Me.Controls.Add(Me.cmbTipo)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.txtMembro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Entrevistas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrevistas"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvRegistro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvRegistro As System.Windows.Forms.DataGridView
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMembro As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQuem As System.Windows.Forms.ComboBox
    Friend WithEvents mskHor As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents btnTransmitir As System.Windows.Forms.Button
End Class
