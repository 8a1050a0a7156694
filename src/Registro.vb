' Keeps two lists of dated events in XML files beside the executable and shows them in two grids.
' One file is named from Form1.wNumEstaca and one from Form1.wNumUnidade. On load, each file is
' read into its own DataTable that is bound to a grid; a missing file is created empty and the
' application is told to exit. Saving appends a row to the table chosen by cmbAlaEstaca and
' rewrites that table's whole file, and double-clicking a grid row deletes it. Printing reads the
' grids' cells by column index, so the column order set up on load must be kept.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Color

Public Class Registro
    ''' <summary>
    ''' Bound to dgvRegistro and saved to the file named from Form1.wNumEstaca; its five column
    ''' names are the element names read from and written to the XML.
    ''' </summary>
    Dim DBEstaca As DataTable
    ''' <summary>
    ''' Bound to dgvRegAla; rows are loaded only when Form1.wNumEstaca differs from
    ''' Form1.wNumUnidade, otherwise it keeps just its columns.
    ''' </summary>
    Dim DBAla As DataTable

    ''' <summary>
    ''' Declared WithEvents so the PrintPage handler stays attached each time btnAnuncios_Click
    ''' assigns a new PrintDocument here.
    ''' </summary>
    Private WithEvents m_PrintDocument As System.Drawing.Printing.PrintDocument


    ''' <summary>
    ''' Row cursor shared by both loops in the PrintPage handler, which resets it to 0 before each
    ''' loop.
    ''' </summary>
    Dim wdados As Integer = 0

    ''' <summary>
    ''' The column names must match DBEstaca's columns; everything sits in one Try, so a failed
    ''' lookup skips every later width and alignment, and the empty Catch hides the error.
    ''' </summary>
    Sub CarregaGrid()
        Try
            dgvRegistro.AlternatingRowsDefaultCellStyle.BackColor = Drawing.Color.Silver
            dgvRegistro.Columns("Data").Width = 80
            dgvRegistro.Columns("Hor").Width = 50
            dgvRegistro.Columns("AlaEstaca").Width = 60
            dgvRegistro.Columns("Organizacao").Width = 140
            dgvRegistro.Columns("Evento").Width = 425

            ' Columns 0 to 3 (data, hor, alaestaca, organizacao) are bottom-centred, while column
            ' 4, the event text, keeps the default alignment.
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

    ''' <summary>
    ''' Same layout as CarregaGrid but for dgvRegAla; when the columns change, both methods need the
    ''' same change.
    ''' </summary>
    Sub CarregaGrid2()
        Try
            dgvRegAla.AlternatingRowsDefaultCellStyle.BackColor = Drawing.Color.LightBlue
            dgvRegAla.Columns("Data").Width = 80
            dgvRegAla.Columns("Hor").Width = 50
            dgvRegAla.Columns("AlaEstaca").Width = 60
            dgvRegAla.Columns("Organizacao").Width = 140
            dgvRegAla.Columns("Evento").Width = 425

            With dgvRegAla.Columns(0)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvRegAla.Columns(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvRegAla.Columns(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvRegAla.Columns(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub Registro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first character of Form1.lblUnidade.Text picks the default target of saves, so the
        ' label must hold at least one character.
        If Form1.lblUnidade.Text.Substring(0, 1) = "A" Then
            cmbAlaEstaca.Text = "Ala"
        Else
            cmbAlaEstaca.Text = "Estaca"
            GroupBox3.Visible = False
        End If
        ' The combo needs at least one item or this assignment throws.
        cmbOrganizacao.SelectedIndex = 0

        DBEstaca = New DataTable("Registro")
        DBEstaca.Columns.Add("data")
        DBEstaca.Columns.Add("hor")
        DBEstaca.Columns.Add("alaestaca")
        DBEstaca.Columns.Add("organizacao")
        DBEstaca.Columns.Add("evento")

        DBAla = New DataTable("Registro")
        DBAla.Columns.Add("data")
        DBAla.Columns.Add("hor")
        DBAla.Columns.Add("alaestaca")
        DBAla.Columns.Add("organizacao")
        DBAla.Columns.Add("evento")

        ' The path is the startup folder plus the trimmed number plus "Registro.xml", so a number
        ' " 12 " gives "12Registro.xml".
        If System.IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.wNumEstaca) & "Registro.xml") = True Then

            Try
                ' ReadXml fills the predefined columns. If it fails on a zero-length file, such as
                ' one made below, the empty table is written out so the next read succeeds. A
                ' failure on a non-empty file is ignored and the grid shows whatever loaded.
                DBEstaca.ReadXml(Application.StartupPath & "\" & Trim(Form1.wNumEstaca) & "Registro.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Trim(Form1.wNumEstaca) & "Registro.xml") = 0 Then DBEstaca.WriteXml(Application.StartupPath & "\" & Trim(Form1.wNumEstaca) & "Registro.xml")
            End Try

            dgvRegistro.DataSource = DBEstaca
        Else
            ' Close releases the handle at once so later WriteXml calls can open the file.
            System.IO.File.Create(Application.StartupPath & "\" & Trim(Form1.wNumEstaca) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            ' Application.Exit does not stop this method; the statements below still run before
            ' the forms close.
            Application.Exit()
        End If

        Call CarregaGrid()

        ' When the two numbers are equal, dgvRegAla stays unbound and CarregaGrid2 finds no
        ' columns, so it ends in its Catch.
        If Form1.wNumEstaca <> Form1.wNumUnidade Then
            If System.IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.wNumUnidade) & "Registro.xml") = True Then
                Try
                    DBAla.ReadXml(Application.StartupPath & "\" & Trim(Form1.wNumUnidade) & "Registro.xml")
                Catch
                    If FileLen(Application.StartupPath & "\" & Trim(Form1.wNumUnidade) & "Registro.xml") = 0 Then DBAla.WriteXml(Application.StartupPath & "\" & Trim(Form1.wNumUnidade) & "Registro.xml")

                End Try
                dgvRegAla.DataSource = DBAla
            Else
                System.IO.File.Create(Application.StartupPath & "\" & Trim(Form1.wNumUnidade) & "Registro.xml").Close()
                MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
                Application.Exit()
            End If
        End If

        Call CarregaGrid2()

    End Sub

    ''' <summary>
    ''' cmbAlaEstaca decides which table and file receive the new row; the file is rewritten in full
    ''' from the table each time.
    ''' </summary>
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        If cmbAlaEstaca.Text = "Estaca" Then

            ' Text must be more than 3 characters: "abcd" is saved, "abc" only shows the warning.
            If txtEvento.Text.Length > 3 Then
                Dim NewRegistro As DataRow
                NewRegistro = DBEstaca.NewRow()
                ' Stored as text in day/month/four-digit-year form; printing reads it back with
                ' CDate, Month and Year, which parse it by the current culture.
                NewRegistro.Item("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
                NewRegistro.Item("hor") = mskHor.Text
                NewRegistro.Item("alaestaca") = cmbAlaEstaca.Text
                NewRegistro.Item("organizacao") = cmbOrganizacao.Text
                NewRegistro.Item("evento") = txtEvento.Text
                DBEstaca.Rows.Add(NewRegistro)
                ' The binding already shows the added row; Refresh only repaints the grid.
                dgvRegistro.Refresh()
                txtEvento.Text = ""
            Else
                MsgBox("Preencha todos os campos!")
            End If

            ' This runs even when no row was added.
            DBEstaca.WriteXml(Application.StartupPath & "\" & Trim(Form1.wNumEstaca) & "Registro.xml")
        Else
            ' Any value other than "Estaca", including "Ala", goes to DBAla.
            If txtEvento.Text.Length > 3 Then
                Dim NewRegistro As DataRow
                NewRegistro = DBAla.NewRow()
                NewRegistro.Item("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
                NewRegistro.Item("hor") = mskHor.Text
                NewRegistro.Item("alaestaca") = cmbAlaEstaca.Text
                NewRegistro.Item("organizacao") = cmbOrganizacao.Text
                NewRegistro.Item("evento") = txtEvento.Text
                DBAla.Rows.Add(NewRegistro)
                dgvRegAla.Refresh()
                txtEvento.Text = ""
            Else
                MsgBox("Preencha todos os campos!")
            End If


            ' This is the same file that Registro_Load reads into DBAla.
            DBAla.WriteXml(Application.StartupPath & "\" & Trim(Form1.wNumUnidade) & "Registro.xml")

        End If

        ' Focus returns to the time field, ready for the next entry.
        mskHor.Focus()

    End Sub

    ''' <summary>
    ''' Deletes the current row of dgvRegistro after confirmation and saves the table.
    ''' </summary>
    Private Sub dgvRegistro_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRegistro.DoubleClick
        Try

            ' When the grid is empty, CurrentRow is Nothing, which lands in the Catch.
            Dim resultado As Integer = MessageBox.Show("Deseja excluir o registro? " & CStr(dgvRegistro.CurrentRow.Cells(0).Value), "Excluir Registro", MessageBoxButtons.YesNo)
            If (resultado = vbYes) Then
                ' Deleting the row's bound item removes its DataRow, and WriteXml then omits it.
                CType(dgvRegistro.CurrentRow.DataBoundItem, DataRowView).Delete()
                MessageBox.Show("Registro excluído com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DBEstaca.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End If

        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try
        ' The layout is reapplied whether or not a row was deleted.
        CarregaGrid()
    End Sub

    ''' <summary>
    ''' Mirror of dgvRegistro_DoubleClick for dgvRegAla and DBAla; an empty grid likewise lands in
    ''' the Catch.
    ''' </summary>
    Private Sub dgvRegAla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRegAla.DoubleClick
        Try

            Dim resultado As Integer = MessageBox.Show("Deseja excluir o registro? " & CStr(dgvRegAla.CurrentRow.Cells(0).Value), "Excluir Registro", MessageBoxButtons.YesNo)
            If (resultado = vbYes) Then
                CType(dgvRegAla.CurrentRow.DataBoundItem, DataRowView).Delete()
                MessageBox.Show("Registro excluído com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DBAla.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
            End If

        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try

        ' The layout is reapplied after either outcome.
        CarregaGrid2()
    End Sub

    ''' <summary>
    ''' Yes prints straight to the printer after page setup, and No opens page setup and then a
    ''' preview. Either way a fresh PrintDocument is made, and its PrintPage event draws the
    ''' content. The page setup result is not checked, so cancelling it still prints or previews.
    ''' </summary>
    Private Sub btnAnuncios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuncios.Click
        Dim resultado As Integer = MessageBox.Show("Confirma Impressão dos Eventos do Mês? ", "Atividades do Mês", MessageBoxButtons.YesNo)
        If (resultado = vbYes) Then
            m_PrintDocument = New PrintDocument
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            m_PrintDocument.Print()
        Else
            m_PrintDocument = New PrintDocument
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Draws the header, the stake rows and then the unit rows on one page; HasMorePages is never
    ''' set, so output is a single page.
    ''' </summary>
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, _
   ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
     Handles m_PrintDocument.PrintPage
        Dim yPos As Single = 0
        Dim wSoma As Single = 0
        Dim nDiv As Integer = 0
        Dim posicaoY As Integer = 0
        ' Only nBottomMargin and the later fixed nLeftMargin feed into the drawing; nLeftMargin is
        ' replaced with 40 just below.
        Dim nLeftMargin As Single = e.MarginBounds.Left + 10
        Dim nTopMargin As Single = e.MarginBounds.Top + 10
        Dim nRightMargin As Single = e.MarginBounds.Right - 20
        Dim nBottomMargin As Single = e.MarginBounds.Bottom

        Dim myPen As Pen = New Pen(Drawing.Color.Black, 1)
        ' All x positions are offsets from 40: the day/month at 50, the time at 90, column 3 at
        ' 130 and the event text at 250.
        nLeftMargin = 40
        Dim wMarcacao As String = ""
        Dim wCabeca, wData As String
        Dim FonteTexto, FonteCabeca, FonteCabeca2, FonteCabeca3, FonteTitulo As Font
        FonteCabeca = New Font("Tahoma", 9, FontStyle.Bold)
        FonteTitulo = New Font("Tahoma", 16, FontStyle.Bold)
        FonteCabeca2 = New Font("Tahoma", 10, FontStyle.Bold)
        FonteCabeca3 = New Font("Tahoma", 7)
        FonteTexto = New Font("Tahoma", 8)

        nDiv = 10
        ' posicaoY is the running y position. It starts at 120, the header adds 10, and each listed
        ' row adds 20. With 3 stake rows it reaches 190, so the unit header sits at 220.
        posicaoY = 120

        ' The month name comes from dtpData in the current culture's wording.
        e.Graphics.DrawString("Atividades e Eventos do Mês ( " & Format(dtpData.Value, "MMMM") & " )", FonteCabeca2, Brushes.Black, nLeftMargin + 200, 40, New StringFormat())
        e.Graphics.DrawString(Form1.lblNumero.Text, FonteTexto, Brushes.Black, nLeftMargin + 600, 40, New StringFormat())
        e.Graphics.DrawString(Form1.lblUnidade.Text, FonteCabeca, Brushes.Black, nLeftMargin + 600, 60, New StringFormat())
        e.Graphics.DrawString(Form1.lblEstaca.Text, FonteTexto, Brushes.Black, nLeftMargin + 600, 80, New StringFormat())

        wdados = 0

        e.Graphics.DrawString("Eventos/Atividades da Estaca", FonteCabeca2, Brushes.Blue, nLeftMargin + 10, posicaoY, New StringFormat())
        posicaoY = posicaoY + 10

        ' Every grid row is visited, and the month and year test below picks the ones to draw.
        While wdados <= dgvRegistro.RowCount - 1

            ' Only rows of the chosen month and year are printed.
            If Month(dtpData.Value) = Month(dgvRegistro.Rows(wdados).Cells(0).Value) And Year(dtpData.Value) = Year(dgvRegistro.Rows(wdados).Cells(0).Value) Then
                posicaoY = posicaoY + 20  'imprimi os itens
                ' Shows only day and month, so a stored value with day 5 and month 3 prints as
                ' "05/03".
                wCabeca = Format(CDate(dgvRegistro.Rows(wdados).Cells(0).Value), "dd") & "/" & Format(CDate(dgvRegistro.Rows(wdados).Cells(0).Value), "MM")
                wData = dgvRegistro.Rows(wdados).Cells(1).Value
                Dim wDado, wDado1 As String
                ' Cells 3 and 4 are organizacao and evento; cell 2, alaestaca, is not printed.
                wDado = dgvRegistro.Rows(wdados).Cells(3).Value
                wDado1 = dgvRegistro.Rows(wdados).Cells(4).Value
                ' Event text is cut to its first 65 characters so it fits the row; an 80-character
                ' text prints only its first 65.
                If wDado1.Length > 65 Then
                    wDado1 = wDado1.Substring(0, 65)
                End If
                e.Graphics.DrawString(wCabeca, FonteTexto, Brushes.Black, nLeftMargin + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(wData, FonteTexto, Brushes.Black, nLeftMargin + 50, posicaoY, New StringFormat())
                e.Graphics.DrawString(wDado, FonteTexto, Brushes.Black, nLeftMargin + 90, posicaoY, New StringFormat())
                e.Graphics.DrawString(wDado1, FonteTexto, Brushes.Black, nLeftMargin + 210, posicaoY, New StringFormat())
            End If

            wdados = wdados + 1

        End While

        ' A 30-unit gap separates the last stake row from the unit header; with no stake rows the
        ' header sits at 160.
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Eventos/Atividades da Ala", FonteCabeca2, Brushes.Black, nLeftMargin + 10, posicaoY, New StringFormat())
        wdados = 0
        posicaoY = posicaoY + 10

        ' Same filtering and drawing as the first loop, applied to dgvRegAla with the cursor reset
        ' to 0.
        While wdados <= dgvRegAla.RowCount - 1

            If Month(dtpData.Value) = Month(dgvRegAla.Rows(wdados).Cells(0).Value) And Year(dtpData.Value) = Year(dgvRegAla.Rows(wdados).Cells(0).Value) Then
                posicaoY = posicaoY + 20  'imprimi os itens
                wCabeca = Format(CDate(dgvRegAla.Rows(wdados).Cells(0).Value), "dd") & "/" & Format(CDate(dgvRegAla.Rows(wdados).Cells(0).Value), "MM")
                wData = dgvRegAla.Rows(wdados).Cells(1).Value
                Dim wDado, wDado1 As String
                wDado = dgvRegAla.Rows(wdados).Cells(3).Value
                wDado1 = dgvRegAla.Rows(wdados).Cells(4).Value
                If wDado1.Length > 65 Then
                    wDado1 = wDado1.Substring(0, 65)
                End If
                e.Graphics.DrawString(wCabeca, FonteTexto, Brushes.Black, nLeftMargin + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(wData, FonteTexto, Brushes.Black, nLeftMargin + 50, posicaoY, New StringFormat())
                e.Graphics.DrawString(wDado, FonteTexto, Brushes.Black, nLeftMargin + 90, posicaoY, New StringFormat())
                e.Graphics.DrawString(wDado1, FonteTexto, Brushes.Black, nLeftMargin + 210, posicaoY, New StringFormat())
            End If

            wdados = wdados + 1

        End While

        ' The calendar image is drawn last at (50, 30), 90 by 70 units, in the header area at the
        ' top left.
        e.Graphics.DrawImage(My.Resources.CalendarMarcado, 50, 30, 90, 70)

    End Sub
End Class
