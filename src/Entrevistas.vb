''' <summary>
''' Keeps a unit's interviews in StartupPath\&lt;lblNumero&gt;Entrevistas.xml.
''' </summary>
Public Class Entrevistas
    'Controla o Clique no botão "Sair"...
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
    'Carrega o grid
    Public Sub CarregaGrid()
        Try
            'Programação Visual... 
            'Mudar cor da Linha alternada
            dgvRegistro.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver

            'Redimensionar as colunas
            dgvRegistro.Columns("Data").Width = 80
            dgvRegistro.Columns("Hor").Width = 50
            dgvRegistro.Columns("Tipo").Width = 170
            dgvRegistro.Columns("Quem").Width = 120
            dgvRegistro.Columns("Membro").Width = 300
            dgvRegistro.Columns("St").Width = 25
            ' Columns 0 to 3 are data, hor, tipo and quem.
            With dgvRegistro.Columns(0)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvRegistro.Columns(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvRegistro.Columns(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvRegistro.Columns(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

        Catch ex As Exception
        End Try
    End Sub

    Dim tabela As DataTable
    Private Sub Entrevistas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMembros As String
        Dim n As Integer

        ' Units of type "E" cannot transmit interviews.
        If Form1.wTipUnidade = "E" Then  'pode transmitir entrevistas?? (estaca não da)
            btnTransmitir.Enabled = False
        End If

        ' Both combos are DropDownList, so choosing index 0 keeps their Text from being saved
        ' empty.
        cmbQuem.SelectedIndex = 0
        cmbTipo.SelectedIndex = 0

        ' Assign Table Name  
        tabela = New DataTable("Entrevistas")
        ' define as colunas  
        tabela.Columns.Add("data")
        tabela.Columns.Add("hor")
        tabela.Columns.Add("tipo")
        tabela.Columns.Add("quem")
        tabela.Columns.Add("membro")
        tabela.Columns.Add("St")
        ' The date as a date, for the grid's order; Hidden keeps it out of the grid and the file.
        tabela.Columns.Add("ordem", GetType(Date), "Convert(data, 'System.DateTime')").ColumnMapping = MappingType.Hidden


        ' caminho fisico do arquivo  
        If System.IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Entrevistas" & ".xml") Then
            ' A file just made by File.Create is empty and fails ReadXml, so the Catch writes the
            ' table schema into it.
            Try
                'carrego  DataTAble com os arquivos xml já existentes
                tabela.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Entrevistas" & ".xml")
            Catch
                ' O arquivo não havia sido criado ainda , logo não possui estrutura xml  
                'Then salvo estrutura do datatable com o arquivo XML 
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Entrevistas" & ".xml") = 0 Then tabela.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Entrevistas" & ".xml")
            End Try
            'carrega Gri´do     
            dgvRegistro.DataSource = tabela
        Else
            System.IO.File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Entrevistas" & ".xml").Close()
            MsgBox("O sistema criou o arquivo Entrevistas.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            Application.Exit()
        End If

        'redimensiona os campos 
        CarregaGrid()

        ' Autocompletar membros



        strMembros = ""

        For n = 0 To dgvRegistro.RowCount - 1
            ' Cells(4) is "membro", by the order the columns are added to tabela.
            strMembros = dgvRegistro.Rows(n).Cells(4).Value.ToString
            With (txtMembro)
                .AutoCompleteCustomSource.Add(strMembros)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With
        Next n

        'Ordenar termo
        tabela.DefaultView.Sort = "ordem"


    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        ' Names need at least 3 characters. The file is rewritten even when the entry is rejected.
        If txtMembro.Text.Length > 2 Then
            ' Declare a DataRow variable.
            Dim myRow As DataRow
            Dim strData As String

            'Atribui qual é a linha
            myRow = tabela.NewRow()
            ' The date is stored as "dd/MM/yyyy" text; the grid is ordered by the hidden "ordem"
            ' column, its value as a date.
            strData = Format$(CDate(dtpData.Text), "dd/MM/yyyy")
            ' Add values to each of the columns within myRow.
            myRow("data") = strData
            myRow("hor") = mskHor.Text
            myRow("tipo") = cmbTipo.Text
            myRow("quem") = cmbQuem.Text
            myRow("membro") = txtMembro.Text
            myRow("St") = "" ' Status Ok ou Livre 
            'Adiciona 
            tabela.Rows.Add(myRow)

            'Acerta o grid
            dgvRegistro.Refresh()


            'Limpa os combos e Campos
            txtMembro.Text = ""
        Else
            MsgBox("Preencha todos os campos!")
        End If
        'Grava Dados na xml
        tabela.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Entrevistas" & ".xml")
        mskHor.Focus()
    End Sub

    'Apaga uma linha do registro do Grid.....

    Private Sub dgvRegistro_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvRegistro.DoubleClick
        Dim varMsg As Integer
        If dgvRegistro.RowCount > 0 Then

            ' Cells(5) is "St". Only the exact text "Ok" blocks deletion, and new rows are saved
            ' with "" so they can be deleted.
            If CStr(dgvRegistro.CurrentRow.Cells(5).Value) <> "Ok" Then
                Try
                    'Prepara evento 
                    varMsg = MessageBox.Show("Deseja excluir o registro? " & CStr(dgvRegistro.CurrentRow.Cells(0).Value), "Excluir Registro", MessageBoxButtons.YesNo)
                    If varMsg = DialogResult.Yes Then
                        'Exclui o Registro do Grid!!!
                        CType(dgvRegistro.CurrentRow.DataBoundItem, DataRowView).Delete()

                        'Coloca msg na tela!!
                        MessageBox.Show("Registro excluído com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        'Grava Dados na xml
                        tabela.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Entrevistas" & ".xml")
                    End If
                Catch ex As Exception
                    MessageBox.Show("Não existem itens para Exclusão")
                End Try
                'carrega
                CarregaGrid()

            Else
                MessageBox.Show("Não é possivel realizar a exclusão pois a entrevista esta marcada como realizada.", "Opa..")
            End If
        End If
    End Sub


End Class
