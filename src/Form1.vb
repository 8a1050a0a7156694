Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net

Public Class Form1

    ''' <summary>
    ''' Read once when the form instance is created. If the executable is missing from the startup
    ''' folder, File.GetLastWriteTime returns its far-past placeholder time, so Form1_Load shows the
    ''' "Atualizar.." prompt.
    ''' </summary>
    Dim DataAtualizacaoPrograma As DateTime = File.GetLastWriteTime(Application.StartupPath & "\BeltaTo.exe")
    ''' <summary>
    ''' DTAnuncios, DTOrdena, DTApoio and DTAtas are only built in ZerarAtasToolStripMenuItem_Click,
    ''' where each is written out empty to define the column schema of its XML file.
    ''' </summary>
    Dim DTAnuncios As DataTable
    Dim DTOrdena As DataTable
    Dim DTApoio As DataTable
    Dim DTAtas As DataTable
    ''' <summary>
    ''' Set from the third line of BeltaToCfg.txt; Form1_Load treats "E" as a stake and any other
    ''' value, including this default, as a ward.
    ''' </summary>
    Public wTipUnidade As String = "A"
    ''' <summary>
    ''' Holds the second config line, the same text shown in lblNumero; the per-unit file names in
    ''' this form are built from lblNumero.Text rather than from this field.
    ''' </summary>
    Public wNumUnidade As String = ""
    ''' <summary>
    ''' Holds the fourth config line, also shown in lblEstaca, which names the shared calendar file
    ''' &lt;value&gt;Registro.xml both locally and on the FTP server.
    ''' </summary>
    Public wNumEstaca As String = ""
    Private paginaAtual As Integer = 1
    ''' <summary>
    ''' Shared row cursor. The date filter in Form1_Load and dtpData_ValueChanged uses it as the
    ''' index of the grid row being examined. Both PrintPage handlers use it as the next row to
    ''' print, carried from one page to the next. Every handler that starts a print job resets it to
    ''' 0 first.
    ''' </summary>
    Private wdados As Integer = 0
    ''' <summary>
    ''' Counts Timer1 ticks for the background-image rotation and is reset to 0 at 120.
    ''' </summary>
    Private wTempo As Integer = 0
    Private wLinhas As Integer = 0
    ''' <summary>
    ''' WithEvents lets the Handles clause on m_PrintDocument_PrintPage follow whatever
    ''' PrintDocument is assigned here, so each new instance created before printing is wired
    ''' automatically.
    ''' </summary>
    Private WithEvents m_PrintDocument As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Same WithEvents wiring, for the one-day sheet drawn by m_PrintDocument2_PrintPage.
    ''' </summary>
    Private WithEvents m_PrintDocument2 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Bound to dgvAgenda and rebuilt from &lt;number&gt;Entrevistas.xml on load and on each date
    ''' change, so rows removed by the date filter are only gone in memory.
    ''' </summary>
    Private DTEntrevistas As DataTable

    ''' <summary>
    ''' Applies widths, the short-date format, alignment of the first four columns and an ascending
    ''' sort on the hour column. Any exception, such as a named column not existing before the grid
    ''' is bound, is swallowed, so every step after the failing one is simply skipped.
    ''' </summary>
    Public Sub CarregaGrid()
        Try
            dgvAgenda.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver
            dgvAgenda.Columns.Item("Data").Width = 80
            dgvAgenda.Columns.Item("Hor").Width = 50
            dgvAgenda.Columns.Item("Tipo").Width = 110
            dgvAgenda.Columns.Item("Quem").Width = 120
            dgvAgenda.Columns.Item("Membro").Width = 260
            dgvAgenda.Columns.Item("St").Width = 30
            dgvAgenda.Columns(0).DefaultCellStyle.Format = "d"
            ' Column 1 holds hour text, so the sort compares strings. Values need a fixed width
            ' such as 09:30 for text order to match time order, since "10:00" sorts before "9:30".
            dgvAgenda.Sort(dgvAgenda.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            With dgvAgenda.Columns(0)
                .DefaultCellStyle.Alignment = _
                System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
            End With
            With dgvAgenda.Columns(1)
                .DefaultCellStyle.Alignment = _
                System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
            End With
            With dgvAgenda.Columns(2)
                .DefaultCellStyle.Alignment = _
                System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
            End With
            With dgvAgenda.Columns(3)
                .DefaultCellStyle.Alignment = _
                System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
            End With
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick: refreshes the clock, shows the download icon when the local
    ''' calendar is stale, and advances the background rotation.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Date.Now


        ' Formatting to dd/MM/yyyy and parsing back drops the time of day, so the check is by
        ' whole days. A calendar file last written the day before the selected date shows PicDow;
        ' one written on that date hides it. The parse assumes the current culture reads day
        ' first, and a missing file gets the library's far-past placeholder time, so the icon
        ' shows.
        If CDate(Trim(Format(File.GetLastWriteTime(Application.StartupPath & "\" & Trim(lblEstaca.Text) & "Registro.xml"), "dd/MM/yyyy"))) < CDate(Me.dtpData.Text) Then
            PicDow.Visible = True
        Else
            PicDow.Visible = False
        End If

        ' Eight images, one every 15 ticks; the last case resets the counter, so the cycle repeats
        ' every 120 ticks, and ticks between multiples of 15 leave the current image in place.
        wTempo = wTempo + 1
        Select Case wTempo
            Case 15
                Me.BackgroundImage = My.Resources.Tela01
            Case 30
                Me.BackgroundImage = My.Resources.Tela05
            Case 45
                Me.BackgroundImage = My.Resources.Tela04
            Case 60
                Me.BackgroundImage = My.Resources.Tela03
            Case 75
                Me.BackgroundImage = My.Resources.cm_geral
            Case 90
                Me.BackgroundImage = My.Resources.Vinde
            Case 105
                Me.BackgroundImage = My.Resources.Livro
            Case 120
                Me.BackgroundImage = My.Resources.Noe
                wTempo = 0
        End Select
    End Sub

    ''' <summary>
    ''' These menu handlers open another form modally through its default instance, blocking this
    ''' form until that one closes.
    ''' </summary>
    Private Sub CalendáriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalendáriosToolStripMenuItem.Click

        Registro.ShowDialog()

    End Sub

    Private Sub AtaSacramentalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtaSacramentalToolStripMenuItem.Click

        Ata.ShowDialog()

    End Sub

    Private Sub UsuáriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsuáriosToolStripMenuItem.Click

        Usuarios.ShowDialog()

    End Sub

    Private Sub EntrevistasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntrevistasToolStripMenuItem.Click
        Entrevistas.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads the unit configuration, binds the interviews of the selected day, refreshes the stake
    ''' calendar from FTP when the local copy is older than that day, and fills the temple text box.
    ''' Later handlers rely on the label texts set here.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both sides are cut to whole days. An executable written within the last six months shows
        ' its write time in white; an older one turns the label into a green update prompt.
        If CDate(Trim(Format(DataAtualizacaoPrograma, "dd/MM/yyyy"))) > CDate(Trim(Format(Date.Now.AddMonths(-6), "dd/MM/yyyy"))) Then
            Me.lblAtualizacao.ForeColor = Color.White
            Me.lblAtualizacao.Text = "Atualizado em.." & DataAtualizacaoPrograma
        Else
            Me.lblAtualizacao.ForeColor = Color.Green
            Me.lblAtualizacao.Text = "Atualizar.."
        End If


        ' BeltaToCfg.txt is read as exactly four lines in order: unit name, unit number, unit type
        ' and stake. For a shorter file ReadLine returns Nothing for the missing lines. Any read
        ' error only goes to the console, and the labels keep their designer text.
        If IO.File.Exists(Application.StartupPath & "\BeltaToCfg.txt") Then

            Dim textoAnterior As StreamReader
            Try
                Dim texto As String
                textoAnterior = New StreamReader(Application.StartupPath & "\BeltaToCfg.txt", System.Text.Encoding.Default)
                Dim c As Integer = 0
                For intcont As Integer = 1 To 4
                    texto = textoAnterior.ReadLine
                    If intcont = 1 Then
                        lblUnidade.Text = texto
                    Else
                        If intcont = 2 Then
                            lblNumero.Text = texto
                            wNumUnidade = texto
                        Else
                            If intcont = 3 Then
                                wTipUnidade = texto
                            Else
                                lblEstaca.Text = texto ' Estaca 
                                wNumEstaca = texto
                            End If
                        End If
                    End If

                Next
                textoAnterior.Close()
            Catch erro As Exception
                Console.Write("Erro ao ler o arquivo: ")
                Console.WriteLine(erro.Message)
            End Try
        Else
            ' With no config file, UnidadeCfg is shown modally before reading. The read below
            ' assumes that dialog wrote the file; if it did not, the FileNotFoundException is
            ' caught and logged like any other read error.
            UnidadeCfg.ShowDialog()
            ' UNIDADE - NÚMERO 
            Dim textoAnterior As StreamReader
            Try
                Dim texto As String
                textoAnterior = New StreamReader(Application.StartupPath & "\BeltaToCfg.txt", System.Text.Encoding.Default)
                Dim c As Integer = 0
                For intcont As Integer = 1 To 4
                    texto = textoAnterior.ReadLine
                    If intcont = 1 Then
                        lblUnidade.Text = texto
                    Else
                        If intcont = 2 Then
                            lblNumero.Text = texto
                            wNumUnidade = texto
                        Else
                            If intcont = 3 Then
                                wTipUnidade = texto
                            Else
                                lblEstaca.Text = texto ' Estaca 
                                wNumEstaca = texto
                            End If
                        End If
                    End If

                Next
                textoAnterior.Close()
            Catch erro As Exception
                Console.Write("Erro ao ler o arquivo: ")
                Console.WriteLine(erro.Message)
            End Try

        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Me.wTipUnidade = "E" Then
            Me.AtaBatismalToolStripMenuItem.Enabled = False
            Me.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Enabled = True
            Me.lblUnidade.Text = "Estaca " & Me.lblUnidade.Text
        Else
            Me.lblUnidade.Text = "Ala " & Me.lblUnidade.Text

        End If

        ' Columns are created without a type, so they hold strings; ReadXml then fills this fixed
        ' six-column schema from the file.
        DTEntrevistas = New DataTable("Entrevistas")
        DTEntrevistas.Columns.Add("data")
        DTEntrevistas.Columns.Add("hor")
        DTEntrevistas.Columns.Add("tipo")
        DTEntrevistas.Columns.Add("quem")
        DTEntrevistas.Columns.Add("membro")
        DTEntrevistas.Columns.Add("St")

        If IO.File.Exists(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml") Then
            Try
                DTEntrevistas.ReadXml(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml")
            Catch
                ' A zero-length file, as created by the branch below on an earlier run, cannot be
                ' parsed. Writing the empty table turns it into a valid XML document, so the next
                ' load succeeds. A non-empty file that fails to parse is left as is, and the grid
                ' shows no rows.
                If FileLen(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml") = 0 Then DTEntrevistas.WriteXml(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml")
            End Try
            dgvAgenda.DataSource = DTEntrevistas
        Else
            ' First run for this unit number: an empty file is created and the user is asked to
            ' restart. That empty file only becomes readable through the repair above on the next
            ' load.
            File.Create(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml").Close()
            MsgBox("O sistema criou o arquivo Entrevistas.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        CarregaGrid()
        ' Keeps only the rows whose date equals the picker's date. Deleting through the row's
        ' DataRowView removes it from the bound view, so the rows below shift up and the index is
        ' stepped back to re-read the same position. For dates D, X, D with D selected: index 0 is
        ' kept; index 1 is deleted and revisited, now holding the second D, which is kept. That
        ' takes three passes for three original rows.
        Me.wdados = 0
        ' Resumo dos Agendamentos do Dia Selecionado, para relembrar ao interessado
        For cont As Integer = 0 To dgvAgenda.RowCount - 1
            If Not DateTime.Compare(dgvAgenda.Rows(wdados).Cells(0).Value, Me.dtpData.Text) = 0 Then
                Try
                    ' This only marks the row deleted in DTEntrevistas; the XML file on disk is
                    ' not changed here.
                    CType(dgvAgenda.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If
            wdados = wdados + 1
        Next
        dgvAgenda.Sort(dgvAgenda.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        ' VERIFICA SE EXISTE NOVO CALENDÁRIO NO FTP E DISPONIBILIZA SE EXISTIR
        If CDate(Trim(Format(File.GetLastWriteTime(Application.StartupPath & "\" & Trim(lblEstaca.Text) & "Registro.xml"), "dd/MM/yyyy"))) < CDate(Me.dtpData.Text) Then
            Dim Wconexao As Integer = 0
            If My.Computer.Network.IsAvailable Then
                Try
                    Wconexao = 1
                    ' Wconexao is set before the ping and cleared only if Ping throws; the Boolean
                    ' result of the 5-millisecond ping does not change it.
                    My.Computer.Network.Ping(My.Settings.TesteConexao, 5)
                Catch
                    Wconexao = 0
                End Try
            Else
                MsgBox("Computador sem Conexão de Cabo de Rede.")
            End If

            ' The path mixes "/" and "\". DownloadViaFTP swaps the backslash for a slash to take
            ' the last segment as the local name, here <stake>Registro.xml in the application
            ' folder, overwritten in place.
            Dim urlAnuncios As String = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Trim(lblEstaca.Text) & "Registro.xml"
            If Wconexao = 1 Then
                DownloadViaFTP(urlAnuncios, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
            End If
            urlAnuncios = "ftp://" & My.Settings.ServidorFtp & "/Estaca\Templo.txt"
            If Wconexao = 1 Then
                DownloadViaFTP(urlAnuncios, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
            End If

        Else
            Me.PicDow.Visible = False
        End If

        ' Hides the group when the selected day has no interviews; only dtpData_ValueChanged shows
        ' it again.
        If Me.dgvAgenda.RowCount < 1 Then
            Me.GroupBox1.Visible = False
        End If

        'Carrega Template
        If IO.File.Exists(Application.StartupPath & "\Templo.txt") Then
            Dim TemploAtual As String = ""
            Dim textoAnterior As StreamReader
            Try
                Dim texto As String
                textoAnterior = New StreamReader(Application.StartupPath & "\Templo.txt", System.Text.Encoding.Default)
                Dim c As Integer = 0
                For intcont As Integer = 1 To 20
                    texto = textoAnterior.ReadLine
                    TemploAtual = TemploAtual & texto + vbNewLine
                Next
                textoAnterior.Close()
            Catch erro As Exception
                Console.Write("Erro ao ler o arquivo: ")
                Console.WriteLine(erro.Message)
            End Try
            Me.txtTemplo.Text = TemploAtual
        End If


    End Sub

    ''' <summary>
    ''' Double-clicking the grid reapplies the formatting and the hour sort, for instance after the
    ''' user has re-sorted by clicking a header.
    ''' </summary>
    Private Sub dgvAgenda_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAgenda.DoubleClick
        CarregaGrid()
    End Sub

    Private Sub PicImprimir_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Resets the shared cursor before building a new document. Yes prints straight to the
        ' printer after page setup; No shows the same page setup followed by the preview.
        Me.wdados = 0
        Me.paginaAtual = 1

        Dim Resultado As Integer
        Resultado = System.Windows.Forms.MessageBox.Show("Deseja Realmente Imprimir? ", _
                                          "Relatório de Entrevistas", _
                                          MessageBoxButtons.YesNo)
        If Resultado = DialogResult.Yes Then
            m_PrintDocument = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            m_PrintDocument.Print()
        Else
            m_PrintDocument = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    ' FUNCAO PARA IMPRESSAO
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        ' Draws one page of the full interview report for the rows still in dgvAgenda, starting at
        ' row wdados. It stops when the line budget or the rows run out and asks for another page
        ' while rows remain.
        Dim p As Pen
        Dim f As Font
        Dim fh, fh1, fh2, fh3, fh4 As Font
        Dim numPageRegistros As Single = 0.0F
        Dim nRegistros As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        Dim numLines As Single = 0.0F
        Dim XMi As Single = e.MarginBounds.Left
        Dim YMi As Single = e.MarginBounds.Top + 10
        Dim XMf As Single = e.MarginBounds.Right ' Fim das linhas
        Dim YMf As Single = e.MarginBounds.Bottom ' Fim  das linhas
        Dim yPosition As Single = 0.0F
        Dim strLine As String

        p = New Pen(Color.Black, 1)
        ' Overrides the left margin with a fixed 40, so the layout ignores the page setup's left
        ' margin while XMf still follows the right margin.
        XMi = 40

        ' Font object to use

        f = New Font("Arial", 9, FontStyle.Bold) ' Aqui padrão das linhas
        fh1 = New Font("Verdana", 15, FontStyle.Bold) ' Aqui titulo
        fh2 = New Font("Verdana", 12, FontStyle.Bold) ' Aqui periodo

        fh3 = New Font("Arial", 7) ' Area dos membros
        fh4 = New Font("Verdana", 8) ' Area dos membros
        i = 10
        j = 0

        ' Titulo, imprimindo o total de paginas que possui o documento

        e.Graphics.DrawString("Emitido em.." & Date.Now, f, Brushes.Black, _
             XMi + 540, 45, New StringFormat())
        e.Graphics.DrawString("Relatório de Entrevistas Programadas", fh2, Brushes.Black, _
               XMi + 200, 75, New StringFormat())

        e.Graphics.DrawLine(p, XMi, 160, XMf, 160)

        e.Graphics.DrawString("Data", f, Brushes.Black, _
              XMi + 10, 170, New StringFormat())

        e.Graphics.DrawString("Hor", f, Brushes.Black, _
               XMi + 70, 170, New StringFormat())

        e.Graphics.DrawString("Tipo", f, Brushes.Black, _
              XMi + 110, 170, New StringFormat())

        e.Graphics.DrawString("Com..", f, Brushes.Black, _
                  XMi + 250, 170, New StringFormat())

        e.Graphics.DrawString("Nome do Membro", f, Brushes.Black, _
              XMi + 375, 170, New StringFormat())

        ' Recebe a capacidade maxima em linhas da folha
        numPageRegistros = (e.MarginBounds.Height() / fh4.GetHeight(e.Graphics)) - 10

        ' Linhas em branco separodos como espaco da folha '
        i += 1
        ' The budget is the margin height in lines of the 8-point font, minus 10; i starts at 11
        ' and grows by 2 per record. With a 900-unit margin and a 13-unit line, the budget is
        ' about 59.2, so i runs 11, 13, ... 59 and 25 records fit. Each record is drawn at YMi
        ' plus i line heights, with a rule 20 units lower.
        While ((i < numPageRegistros) And (Me.wdados <= (Me.dgvAgenda.RowCount - 1)))
            nRegistros += 1

            ' Recebendo Campos

            Dim date1 As String = Me.dgvAgenda.Rows(Me.wdados).Cells(0).Value
            Dim Hora As String = Me.dgvAgenda.Rows(Me.wdados).Cells(1).Value
            Dim Tipo As String = Me.dgvAgenda.Rows(Me.wdados).Cells(2).Value
            Dim Quem As String = Me.dgvAgenda.Rows(Me.wdados).Cells(3).Value
            Dim membro As String = Me.dgvAgenda.Rows(Me.wdados).Cells(4).Value
            Dim st As String = Me.dgvAgenda.Rows(Me.wdados).Cells(5).Value


            yPosition = YMi + ((i) * (fh4.GetHeight(e.Graphics)))
            e.Graphics.DrawString(date1, fh3, Brushes.Black, XMi + 10, yPosition, New StringFormat())
            e.Graphics.DrawString(Hora, fh3, Brushes.Black, XMi + 70, yPosition, New StringFormat())
            e.Graphics.DrawString(Tipo, fh3, Brushes.Black, XMi + 110, yPosition, New StringFormat())
            e.Graphics.DrawString(Quem, fh3, Brushes.Black, XMi + 250, yPosition, New StringFormat())
            e.Graphics.DrawString(membro, fh3, Brushes.Black, XMi + 375, yPosition, New StringFormat())
            e.Graphics.DrawString(st, fh3, Brushes.Black, XMi + 710, yPosition, New StringFormat())
            i += 1
            yPosition = yPosition + 20
            e.Graphics.DrawLine(p, XMi, yPosition, XMf, yPosition)
            i += 1
            Me.wdados += 1
        End While

        ' Linhas Remanescentes
        yPosition = yPosition + 20

        ' Closes the frame with a bottom rule 20 units below the last row rule and side lines
        ' reaching up to the header rule at y 160. With no rows left the loop never runs,
        ' yPosition ends at 20, and the side lines run from 160 up to 20.
        e.Graphics.DrawLine(p, XMi, yPosition, XMf, yPosition)
        e.Graphics.DrawLine(p, XMf, 160, XMf, yPosition)
        e.Graphics.DrawLine(p, XMi, 160, XMi, yPosition)
        yPosition = yPosition + 20
        i += 1

        e.Graphics.DrawImage(My.Resources.Conferencia, 30, 20, 190, 110)
        ' wdados keeps its value between PrintPage calls, so the next page resumes at the first
        ' row not yet printed. It is not reset here, which is why both callers zero it.
        If Me.wdados >= Me.dgvAgenda.RowCount Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the newly picked day. Reloading the whole file brings back rows the
    ''' previous filter removed, then the same date filter as in Form1_Load is applied. A file that
    ''' fails to parse is ignored, without the zero-length repair done on load.
    ''' </summary>
    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged
        DTEntrevistas = New DataTable("Entrevistas")
        DTEntrevistas.Columns.Add("data")
        DTEntrevistas.Columns.Add("hor")
        DTEntrevistas.Columns.Add("tipo")
        DTEntrevistas.Columns.Add("quem")
        DTEntrevistas.Columns.Add("membro")
        DTEntrevistas.Columns.Add("St")

        If IO.File.Exists(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml") Then
            Try
                DTEntrevistas.ReadXml(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml")
            Catch
            End Try
            dgvAgenda.DataSource = DTEntrevistas
        Else
            File.Create(Application.StartupPath & "\" & lblNumero.Text & "Entrevistas.xml").Close()
            MsgBox("O sistema criou o arquivo Entrevistas.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        CarregaGrid()
        Me.wdados = 0
        ' Resumo dos Agendamentos do Dia Selecionado, para relembrar ao interessado
        For cont As Integer = 0 To dgvAgenda.RowCount - 1
            If Not DateTime.Compare(dgvAgenda.Rows(wdados).Cells(0).Value, Me.dtpData.Text) = 0 Then
                Try
                    CType(dgvAgenda.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If
            wdados = wdados + 1
        Next
        dgvAgenda.Sort(dgvAgenda.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        ' Unlike Form1_Load, this sets visibility both ways, so the group reappears when the new
        ' day has interviews.
        Me.GroupBox1.Visible = Me.dgvAgenda.RowCount > 0

    End Sub

    ''' <summary>
    ''' Only usable for wards, since Form1_Load disables this item when the unit type is "E".
    ''' </summary>
    Private Sub AtaBatismalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtaBatismalToolStripMenuItem.Click
        ABatis.ShowDialog()
    End Sub

    Private Sub AgendaPReuniãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgendaPReuniãoToolStripMenuItem.Click
        Agenda.ShowDialog()

    End Sub

    ''' <summary>
    ''' Manual fetch of the stake calendar. The icon stays as it is until the next Timer1 tick
    ''' re-checks the file's write date.
    ''' </summary>
    Private Sub PicDow_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDow.DoubleClick
        Dim urlArquivo As String = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Trim(lblEstaca.Text) & "Registro.xml"
        DownloadViaFTP(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
    End Sub


    ''' <summary>
    ''' Downloads one file over FTP into the application folder, named after the last segment of the
    ''' URL, while the Aguardar window is shown. Success is silent; any failure closes what was
    ''' opened and shows the error.
    ''' </summary>
    Private Sub DownloadViaFTP(ByVal arquivoFonte As String, ByVal userName As String, ByVal password As String)

        Dim buffer As Byte() = New Byte(4095) {}
        Dim arquivoDestino As String
        Dim qntdLida As Integer
        Dim ftpResposta As FtpWebResponse
        Dim ftpStream As Stream
        Dim arquivo As FileStream


        arquivoDestino = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, My.Computer.FileSystem.GetName(arquivoFonte.Replace("\", "/")))
        Aguardar.Show()
        Try
            Dim ftpRequisicao As FtpWebRequest = WebRequest.Create(New Uri(arquivoFonte))
            ftpRequisicao.Credentials = New NetworkCredential(userName, password)
            ftpRequisicao.KeepAlive = False
            ftpRequisicao.UseBinary = True
            ftpRequisicao.Method = WebRequestMethods.Ftp.DownloadFile
            ftpResposta = ftpRequisicao.GetResponse()
            ftpStream = ftpResposta.GetResponseStream()
            ' FileMode.Create truncates an existing local file before any byte arrives, so a
            ' transfer that fails partway leaves a partial file behind.
            arquivo = New FileStream(arquivoDestino, FileMode.Create)

            ' Read returns 0 only at end of stream, and the final Write of 0 bytes writes nothing,
            ' so each byte read is written exactly once.
            Do
                qntdLida = ftpStream.Read(buffer, 0, buffer.Length)
                arquivo.Write(buffer, 0, qntdLida)
            Loop While qntdLida <> 0

        Catch ex As Exception
            ' arquivo and ftpResposta are Nothing until assigned, so these checks close only what
            ' was opened before the failure; Exit Sub then skips the normal cleanup below.
            If arquivo IsNot Nothing Then arquivo.Close()
            If ftpResposta IsNot Nothing Then ftpResposta.Close()
            Aguardar.Close()
            MsgBox("Erro durante a realização do FTP " & vbNewLine & ex.Message)
            Exit Sub
        End Try

        ftpStream.Close()
        arquivo.Flush()
        arquivo.Close()
        ftpResposta.Close()
        Aguardar.Close()

    End Sub


    ''' <summary>
    ''' Same transfer as DownloadViaFTP but without the Aguardar window. A success shows two
    ''' messages: one naming the unit, then a plain one after the streams close. A failure shows the
    ''' error and returns normally, so RecuperarAtas moves on to its next file.
    ''' </summary>
    Private Sub DownloadViaFTPAla(ByVal arquivoFonte As String, ByVal userName As String, ByVal password As String)

        Dim buffer As Byte() = New Byte(4095) {}
        Dim arquivoDestino As String
        Dim qntdLida As Integer
        Dim ftpResposta As FtpWebResponse
        Dim ftpStream As Stream
        Dim arquivo As FileStream


        arquivoDestino = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, My.Computer.FileSystem.GetName(arquivoFonte.Replace("\", "/")))
        Try
            Dim ftpRequisicao As FtpWebRequest = WebRequest.Create(New Uri(arquivoFonte))
            ftpRequisicao.Credentials = New NetworkCredential(userName, password)
            ftpRequisicao.KeepAlive = False
            ftpRequisicao.UseBinary = True
            ftpRequisicao.Method = WebRequestMethods.Ftp.DownloadFile
            ftpResposta = ftpRequisicao.GetResponse()
            ftpStream = ftpResposta.GetResponseStream()
            arquivo = New FileStream(arquivoDestino, FileMode.Create)

            Do
                qntdLida = ftpStream.Read(buffer, 0, buffer.Length)
                arquivo.Write(buffer, 0, qntdLida)
            Loop While qntdLida <> 0

            MsgBox("Download completo! " & vbNewLine & "Dados da Ala " & Me.lblUnidade.Text & vbNewLine)

        Catch ex As Exception
            If arquivo IsNot Nothing Then arquivo.Close()
            If ftpResposta IsNot Nothing Then ftpResposta.Close()
            MsgBox("Erro durante a realização do FTP " & vbNewLine & ex.Message)
            Exit Sub
        End Try

        ftpStream.Close()
        arquivo.Flush()
        arquivo.Close()
        ftpResposta.Close()
        MsgBox("Download completo! ")
    End Sub

    ''' <summary>
    ''' After confirmation, fetches the stake calendar named by lblEstaca into the application
    ''' folder through DownloadViaFTP.
    ''' </summary>
    Private Sub BaixarCalendárioDaEstacaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaixarCalendárioDaEstacaToolStripMenuItem.Click
        Dim Resultado As Integer
        Resultado = System.Windows.Forms.MessageBox.Show("Deseja Realmente Baixar? ", _
      "Calendário da Estaca", _
                      MessageBoxButtons.YesNo)
        If Resultado = DialogResult.Yes Then

            Dim urlArquivo As String = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Trim(lblEstaca.Text) & "Registro.xml"
            If urlArquivo = "" Then
                MsgBox("Informe a URL completa e o nome do arquivo para download via FTP...")
            End If
            DownloadViaFTP(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
        End If

    End Sub

    ''' <summary>
    ''' Publishes the local stake calendar and Templo.txt to the server, gated by a code typed by
    ''' the user; when the CodigoEnvio setting is empty, every input is rejected.
    ''' </summary>
    Private Sub DisponibilizarCalendárioDaEstacaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisponibilizarCalendárioDaEstacaToolStripMenuItem.Click
        Dim inputString As String = InputBox("Informe o código de envio: ", "Permissão", "", -1, -1)

        If My.Settings.CodigoEnvio <> "" AndAlso inputString = My.Settings.CodigoEnvio Then
            Dim byteArray As Byte()
            Dim ftpRequest As FtpWebRequest = DirectCast(WebRequest.Create("ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Trim(lblEstaca.Text) & "Registro.xml"), FtpWebRequest)
            With ftpRequest
                .Credentials = New NetworkCredential(My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
                ' Nothing as proxy sends the request straight to the FTP server; through an HTTP
                ' proxy FtpWebRequest supports only download and listing commands, not uploads.
                .Proxy = Nothing
                .Method = WebRequestMethods.Ftp.UploadFile
            End With
            'SHEET 
            byteArray = File.ReadAllBytes(Application.StartupPath & "\" & Trim(lblEstaca.Text) & "Registro.xml")
            ' The whole file is read into memory and written in one call. Exceptions from reading
            ' the file or from the server are not caught in this handler, so a failure stops
            ' before the later upload and the completion message.
            Dim reqStream As Stream = ftpRequest.GetRequestStream()
            With reqStream
                .Write(byteArray, 0, byteArray.Length)
                .Close()
                .Dispose()
            End With
            ftpRequest = DirectCast(WebRequest.Create("ftp://" & My.Settings.ServidorFtp & "/Estaca\Templo.txt"), FtpWebRequest)
            With ftpRequest
                .Credentials = New NetworkCredential(My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
                .Proxy = Nothing
                .Method = WebRequestMethods.Ftp.UploadFile
            End With

            byteArray = File.ReadAllBytes(Application.StartupPath & "\Templo.txt")
            reqStream = ftpRequest.GetRequestStream()
            With reqStream
                .Write(byteArray, 0, byteArray.Length)
                .Close()
                .Dispose()
            End With

            MessageBox.Show("Processo concluído", "Envio de Calendário")
        Else
            MessageBox.Show("Senha inválida", "Erro de Senha")
        End If

    End Sub

    ''' <summary>
    ''' Backs up the unit's local files to the server in a fixed order: Atas, Apoio, Entrevistas,
    ''' Ordena, then Registro for wards only. Each upload finishes before the next starts, and an
    ''' exception in one leaves the later ones unsent.
    ''' </summary>
    Private Sub ArmazenarAtasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArmazenarAtasToolStripMenuItem.Click
        Dim Resultado As Integer
        Resultado = System.Windows.Forms.MessageBox.Show("Deseja Realmente Armazenar? ", _
          "Armazenar Dados", _
                          MessageBoxButtons.YesNo)
        If Resultado = DialogResult.Yes Then

            Dim byteArray As Byte()
            'ATAS
            Dim ftpRequest As FtpWebRequest = DirectCast(WebRequest.Create("ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Atas.xml"), FtpWebRequest)
            With ftpRequest
                .Credentials = New NetworkCredential(My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
                .Proxy = Nothing
                .Method = WebRequestMethods.Ftp.UploadFile
            End With

            byteArray = File.ReadAllBytes(Application.StartupPath & "\" & Me.lblNumero.Text & "Atas.xml")
            Dim reqStream As Stream = ftpRequest.GetRequestStream()
            With reqStream
                .Write(byteArray, 0, byteArray.Length)
                .Close()
                .Dispose()
            End With

            'APOIO
            ftpRequest = DirectCast(WebRequest.Create("ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Apoio.xml"), FtpWebRequest)
            With ftpRequest
                .Credentials = New NetworkCredential(My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
                .Proxy = Nothing
                .Method = WebRequestMethods.Ftp.UploadFile
            End With

            byteArray = File.ReadAllBytes(Application.StartupPath & "\" & Me.lblNumero.Text & "Apoio.xml")
            reqStream = ftpRequest.GetRequestStream()
            With reqStream
                .Write(byteArray, 0, byteArray.Length)
                .Close()
                .Dispose()
            End With

            'ENTREVISTAS
            ftpRequest = DirectCast(WebRequest.Create("ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Entrevistas.xml"), FtpWebRequest)
            With ftpRequest
                .Credentials = New NetworkCredential(My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
                .Proxy = Nothing
                .Method = WebRequestMethods.Ftp.UploadFile
            End With
            'SHEET 
            byteArray = File.ReadAllBytes(Application.StartupPath & "\" & Me.lblNumero.Text & "Entrevistas.xml")

            reqStream = ftpRequest.GetRequestStream()
            With reqStream
                .Write(byteArray, 0, byteArray.Length)
                .Close()
                .Dispose()
            End With

            'ORDEM
            ftpRequest = DirectCast(WebRequest.Create("ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Ordena.xml"), FtpWebRequest)
            With ftpRequest
                .Credentials = New NetworkCredential(My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
                .Proxy = Nothing
                .Method = WebRequestMethods.Ftp.UploadFile
            End With
            'SHEET 
            byteArray = File.ReadAllBytes(Application.StartupPath & "\" & Me.lblNumero.Text & "Ordena.xml")

            reqStream = ftpRequest.GetRequestStream()
            With reqStream
                .Write(byteArray, 0, byteArray.Length)
                .Close()
                .Dispose()
            End With
            ' After Form1_Load, lblUnidade.Text starts with "Ala " or "Estaca ", so this holds for
            ' wards only; a stake's calendar is published through DisponibilizarCalendárioDaEstaca
            ' instead.
            If Me.lblUnidade.Text.Substring(0, 1) = "A" Then
                'REGISTRO
                ftpRequest = DirectCast(WebRequest.Create("ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Registro.xml"), FtpWebRequest)
                With ftpRequest
                    .Credentials = New NetworkCredential(My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
                    .Proxy = Nothing
                    .Method = WebRequestMethods.Ftp.UploadFile
                End With
                'SHEET 
                byteArray = File.ReadAllBytes(Application.StartupPath & "\" & Me.lblNumero.Text & "Registro.xml")

                reqStream = ftpRequest.GetRequestStream()
                With reqStream
                    .Write(byteArray, 0, byteArray.Length)
                    .Close()
                    .Dispose()
                End With
            End If
            MessageBox.Show("Processo concluído", "Armazenamento")
        End If
    End Sub

    ''' <summary>
    ''' Restores the same files ArmazenarAtas sends, in the same order, overwriting the local
    ''' copies. A file that fails to download is reported and the next one is still tried.
    ''' </summary>
    Private Sub RecuperarAtasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecuperarAtasToolStripMenuItem.Click
        Dim Resultado As Integer
        Resultado = System.Windows.Forms.MessageBox.Show("Deseja Realmente Baixar? ", _
      "Baixar Dados Armazenados", _
                      MessageBoxButtons.YesNo)
        If Resultado = DialogResult.Yes Then

            Dim urlArquivo As String = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Atas.xml"
            DownloadViaFTPAla(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)

            urlArquivo = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Apoio.xml"
            DownloadViaFTPAla(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)

            urlArquivo = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Entrevistas.xml"
            DownloadViaFTPAla(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)

            urlArquivo = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Ordena.xml"
            DownloadViaFTPAla(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
            If Me.lblUnidade.Text.Substring(0, 1) = "A" Then
                urlArquivo = "ftp://" & My.Settings.ServidorFtp & "/Estaca\" & Me.lblNumero.Text & "Registro.xml"
                DownloadViaFTPAla(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
            End If
            MessageBox.Show("Processo concluído", "Armazenamento")
        End If
    End Sub



    Private Sub PicImp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicImp.DoubleClick
        ' Resets the shared cursor and builds the one-day interview sheet drawn by
        ' m_PrintDocument2_PrintPage. Yes prints after page setup; No shows page setup followed by
        ' the preview.
        Me.wdados = 0
        Me.paginaAtual = 1

        Dim Resultado As Integer
        Resultado = System.Windows.Forms.MessageBox.Show("Deseja Realmente Imprimir? ", _
          "Relação de Entrevistas", _
                          MessageBoxButtons.YesNo)
        If Resultado = DialogResult.Yes Then
            m_PrintDocument2 = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument2.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument2
            PageSetupDialog1.Document = m_PrintDocument2
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            m_PrintDocument2.Print()
        Else
            m_PrintDocument2 = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument2.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument2
            PageSetupDialog1.Document = m_PrintDocument2
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    ' FUNCAO PARA IMPRESSAO
    Private Sub m_PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument2.PrintPage
        ' Draws a one-day sheet: the unit name, the picked date, then the rows still in dgvAgenda
        ' from wdados, each row taking 40 units, followed by blank ruled lines until at least 16
        ' lines fill the sheet.
        Dim p As Pen
        Dim f As Font
        Dim fh, fh1, fh2, fh3, fh4 As Font
        Dim numPageRegistros As Single = 0.0F
        Dim nRegistros As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        Dim numLines As Single = 0.0F
        Dim XMi As Single = e.MarginBounds.Left + 10
        Dim YMi As Single = e.MarginBounds.Top + 10
        Dim XMf As Single = e.MarginBounds.Right - 20 ' Fim das linhas
        Dim YMf As Single = e.MarginBounds.Bottom ' Fim  das linhas
        Dim yPosition As Single = 0.0F
        Dim strLine As String

        p = New Pen(Color.Black, 1)
        ' As in the other report, the left edge is fixed at 40 whatever the page setup.
        XMi = 40
        ' Font object to use

        f = New Font("Tahoma", 9, FontStyle.Bold) ' Aqui padrão das linhas
        fh1 = New Font("Tahoma", 16, FontStyle.Bold) ' Aqui titulo
        fh2 = New Font("Tahoma", 10, FontStyle.Bold) ' Aqui periodo

        fh3 = New Font("Tahoma", 7) ' Area dos membros
        fh4 = New Font("Tahoma", 8) ' Area dos membros
        i = 10
        j = 140
        ' Titulo, imprimindo o total de paginas que possui o documento

        e.Graphics.DrawString(Me.lblUnidade.Text, fh1, Brushes.Black, _
             XMi + 220, 35, New StringFormat())

        e.Graphics.DrawString("Relação de Entrevistas Agendadas", fh2, Brushes.Black, _
               XMi + 180, 65, New StringFormat())

        e.Graphics.DrawString(Me.dtpData.Text, fh2, Brushes.Black, _
             XMi + 580, 35, New StringFormat())

        e.Graphics.DrawLine(p, XMi, 110, XMf, 110)

        e.Graphics.DrawString("Agendamentos:", fh2, Brushes.Blue, _
              XMi + 10, j, New StringFormat())


        j = j + 20


        ' Each row adds 20 before its text and 20 before its rule, and the loop stops once another
        ' row would pass the bottom margin. With 3 rows and j starting at 160, the text lands at
        ' 180, 220 and 260 and the rules at 200, 240 and 280.
        While (Me.wdados <= (Me.dgvAgenda.RowCount - 1)) And j + 40 <= YMf
            j = j + 20

            ' Recebendo Campos

            Dim date1 As String = Me.dgvAgenda.Rows(Me.wdados).Cells(0).Value
            Dim Hora As String = Me.dgvAgenda.Rows(Me.wdados).Cells(1).Value
            Dim Tipo As String = Me.dgvAgenda.Rows(Me.wdados).Cells(2).Value
            Dim Quem As String = Me.dgvAgenda.Rows(Me.wdados).Cells(3).Value
            Dim membro As String = Me.dgvAgenda.Rows(Me.wdados).Cells(4).Value

            e.Graphics.DrawString(date1, fh4, Brushes.Black, XMi + 10, j, New StringFormat())
            e.Graphics.DrawString(Hora, fh4, Brushes.Black, XMi + 80, j, New StringFormat())
            e.Graphics.DrawString(Tipo, fh3, Brushes.Black, XMi + 130, j, New StringFormat())
            e.Graphics.DrawString(Quem, fh3, Brushes.Black, XMi + 290, j, New StringFormat())
            e.Graphics.DrawString(membro, f, Brushes.Black, XMi + 420, j, New StringFormat())

            Me.wdados = Me.wdados + 1

            j = j + 20

            e.Graphics.DrawLine(p, XMi, j, XMf, j)

        End While
        ' Padding advances wdados itself, so after this loop the cursor is at least 16. In the
        ' 3-row example, 13 blank lines are added, wdados ends at 16 and j at 800, and the bottom
        ' frame line is then drawn at 820.
        While Me.wdados <= 15
            j = j + 20

            e.Graphics.DrawString(":", fh4, Brushes.Black, XMi, j, New StringFormat())

            j = j + 20

            e.Graphics.DrawLine(p, XMi, j, XMf, j)

            Me.wdados = Me.wdados + 1

        End While

        j = j + 20

        ' Recebe a capacidade maxima em linhas da folha
        numPageRegistros = (e.MarginBounds.Height() / fh4.GetHeight(e.Graphics)) - 10

        ' Linhas em branco separodos como espaco da folha '
        i += 1

        yPosition = j

        e.Graphics.DrawLine(p, XMi, yPosition, XMf, yPosition)
        e.Graphics.DrawLine(p, XMf, 110, XMf, yPosition)
        e.Graphics.DrawLine(p, XMi, 110, XMi, yPosition)
        yPosition = yPosition + 20
        i += 1

        e.Graphics.DrawImage(My.Resources._6261_64x64, 50, 30, 90, 70)
        ' Because wdados is now at least 16, another page is requested only when the grid holds
        ' more rows than the cursor has reached. When done the cursor returns to 0, so a preview
        ' can be followed by a real print from the first row.
        e.HasMorePages = Me.wdados < Me.dgvAgenda.RowCount
        If Not e.HasMorePages Then Me.wdados = 0
    End Sub


    ''' <summary>
    ''' Wipes this unit's data after the user retypes the number shown in lblNumero; any other input
    ''' does nothing. Five XML files are overwritten with empty tables that keep their column
    ''' schemas, then the application exits, so the next start loads the empty files.
    ''' </summary>
    Private Sub ZerarAtasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZerarAtasToolStripMenuItem.Click
        Dim inputString As String = InputBox("Informe o numero da unidade para Zerar os Dados: ", "Permissão", "", -1, -1)

        If inputString = Me.lblNumero.Text Then

            DTAnuncios = New DataTable("Registro")
            DTAnuncios.Columns.Add("data")
            DTAnuncios.Columns.Add("hor")
            DTAnuncios.Columns.Add("alaestaca")
            DTAnuncios.Columns.Add("organizacao")
            DTAnuncios.Columns.Add("evento")
            ' Only this file name is trimmed; the other four use lblNumero.Text as it stands.
            DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Me.lblNumero.Text) & "Registro.xml")

            DTOrdena = New DataTable("Ordena")
            DTOrdena.Columns.Add("Nome")
            DTOrdena.Columns.Add("Ordenanca")
            DTOrdena.Columns.Add("por")
            DTOrdena.Columns.Add("Data")
            DTOrdena.WriteXml(Application.StartupPath & "\" & Me.lblNumero.Text & "Ordena.xml")

            DTApoio = New DataTable("Apoio")
            DTApoio.Columns.Add("Data")
            DTApoio.Columns.Add("Tipo")
            DTApoio.Columns.Add("Nome")
            DTApoio.Columns.Add("Chamado")
            DTApoio.WriteXml(Application.StartupPath & "\" & Me.lblNumero.Text & "Apoio.xml")

            ' Same six-column schema that Form1_Load and dtpData_ValueChanged expect when reading
            ' Entrevistas.xml.
            DTEntrevistas = New DataTable("Entrevistas")
            DTEntrevistas.Columns.Add("data")
            DTEntrevistas.Columns.Add("hor")
            DTEntrevistas.Columns.Add("tipo")
            DTEntrevistas.Columns.Add("quem")
            DTEntrevistas.Columns.Add("membro")
            DTEntrevistas.Columns.Add("St")
            DTEntrevistas.WriteXml(Application.StartupPath & "\" & Me.lblNumero.Text & "Entrevistas.xml")

            DTAtas = New DataTable("Atas")
            DTAtas.Columns.Add("Data")
            DTAtas.Columns.Add("Frequencia")
            DTAtas.Columns.Add("Presidida")
            DTAtas.Columns.Add("Dirigida")
            DTAtas.Columns.Add("Regente")
            DTAtas.Columns.Add("Pianista")
            DTAtas.Columns.Add("HinoAbertura")
            DTAtas.Columns.Add("POracao")
            DTAtas.Columns.Add("HSacramental")
            DTAtas.Columns.Add("POrador")
            DTAtas.Columns.Add("TemaPOrador")
            DTAtas.Columns.Add("SOrador")
            DTAtas.Columns.Add("TemaSOrador")
            DTAtas.Columns.Add("HinoEspecial")
            DTAtas.Columns.Add("UOrador")
            DTAtas.Columns.Add("UHino")
            DTAtas.Columns.Add("OFinal")
            DTAtas.Columns.Add("HinoQuorum")
            DTAtas.Columns.Add("OraQuorum")
            DTAtas.Columns.Add("Preludio")
            DTAtas.Columns.Add("Posludio")
            DTAtas.Columns.Add("Tempo1")
            DTAtas.Columns.Add("Tempo2")
            DTAtas.Columns.Add("Tempo3")
            DTAtas.Columns.Add("Recepcionista")
            DTAtas.Columns.Add("TemaUOrador")
            DTAtas.WriteXml(Application.StartupPath & "\" & Me.lblNumero.Text & "Atas.xml")

            MessageBox.Show("Processo Concluído", "Sistema Zerado")
            Application.Exit()
        End If
    End Sub


    ''' <summary>
    ''' After confirmation, downloads the update archive into the Atualizacao subfolder of the
    ''' application directory through DownloadViaFTPProg; nothing here unpacks or installs it.
    ''' </summary>
    Private Sub BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem.Click
        Dim Resultado As Integer
        Resultado = System.Windows.Forms.MessageBox.Show("Deseja Realmente Baixar? ", _
       "Atalização de Software", _
                       MessageBoxButtons.YesNo)
        If Resultado = DialogResult.Yes Then

            Dim urlArquivo As String = "ftp://" & My.Settings.ServidorFtp & "/Estaca\BeltaTo.zip"
            DownloadViaFTPProg(urlArquivo, My.Settings.UsuarioFtp, My.Settings.SenhaFtp)
        End If
    End Sub

    ''' <summary>
    ''' Same transfer loop as DownloadViaFTPAla, but writing into the Atualizacao subfolder. If that
    ''' folder does not exist, the FileStream constructor throws and the error message is shown. A
    ''' success shows a message with the destination path, then a second plain message.
    ''' </summary>
    Private Sub DownloadViaFTPProg(ByVal arquivoFonte As String, ByVal userName As String, ByVal password As String)

        Dim buffer As Byte() = New Byte(4095) {}
        Dim arquivoDestino As String
        Dim qntdLida As Integer
        Dim ftpResposta As FtpWebResponse
        Dim ftpStream As Stream
        Dim arquivo As FileStream


        arquivoDestino = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath & "\Atualizacao\", My.Computer.FileSystem.GetName(arquivoFonte.Replace("\", "/")))
        Try
            Dim ftpRequisicao As FtpWebRequest = WebRequest.Create(New Uri(arquivoFonte))
            ftpRequisicao.Credentials = New NetworkCredential(userName, password)
            ftpRequisicao.KeepAlive = False
            ftpRequisicao.UseBinary = True
            ftpRequisicao.Method = WebRequestMethods.Ftp.DownloadFile
            ftpResposta = ftpRequisicao.GetResponse()
            ftpStream = ftpResposta.GetResponseStream()
            arquivo = New FileStream(arquivoDestino, FileMode.Create)

            Do
                qntdLida = ftpStream.Read(buffer, 0, buffer.Length)
                arquivo.Write(buffer, 0, qntdLida)
            Loop While qntdLida <> 0


            MsgBox("Download completo! " & vbNewLine & "Calendário da Estaca Torlaro" & vbNewLine & " em " & arquivoDestino)

        Catch ex As Exception
            If arquivo IsNot Nothing Then arquivo.Close()
            If ftpResposta IsNot Nothing Then ftpResposta.Close()
            MsgBox("Erro durante a realização do FTP " & vbNewLine & ex.Message)
            Exit Sub
        End Try

        ftpStream.Close()
        arquivo.Flush()
        arquivo.Close()
        ftpResposta.Close()
        MsgBox("Download completo! ")

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

    ''' <summary>
    ''' Opens FormDesp modally, blocking this form until it closes.
    ''' </summary>
    Private Sub RecibosComprovantesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecibosComprovantesToolStripMenuItem.Click
        FormDesp.ShowDialog()
    End Sub
End Class
