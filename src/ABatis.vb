' Loads announcement rows from one or two XML files into a grid and keeps only the rows dated from
' the picked day through eight days after it. It also prints a one-page baptismal service agenda
' built from the form's text boxes and the remaining grid rows. ABatis_Load and
' dtpData_ValueChanged run the same rebuild: a fresh table, a file read, binding, the CarregaGrid
' layout, then two delete passes over the grid. The print button creates a new PrintDocument, and
' because that field is declared WithEvents, m_PrintDocument_PrintPage draws the page. The row
' cursor wdados is a field shared by the delete passes and the page drawing, and each of them
' resets it to zero first.
Imports System.Data.DataSet
Imports System.IO
Imports System.Xml

Public Class ABatis
    ''' <summary>
    ''' Table the grid is bound to. It is replaced with a new instance on each load or date change,
    ''' so rows deleted from the grid earlier are read back from the file before the date filter
    ''' runs again.
    ''' </summary>
    Dim DTAnuncios As DataTable
    Dim paginaAtual As Integer = 1
    ''' <summary>
    ''' Row index shared by the filter loops in ABatis_Load and dtpData_ValueChanged and by the row
    ''' loop in the print handler. Each of these sets it to 0 before its loop, so no value carries
    ''' over between them.
    ''' </summary>
    Dim wdados As Integer = 0
    Dim wLinhas As Integer = 0

    ''' <summary>
    ''' Declared WithEvents so that assigning a new PrintDocument in btnImpre_Click wires its
    ''' PrintPage event to m_PrintDocument_PrintPage without an AddHandler call.
    ''' </summary>
    Private WithEvents m_PrintDocument As Printing.PrintDocument

    ''' <summary>
    ''' Sets grid widths, the alternating row colour, the sort and the alignment after the table has
    ''' been bound. Every step sits in one Try whose Catch is empty. If a step throws, for example
    ''' on a column name the grid does not have, the remaining steps are skipped and the form
    ''' carries on with whatever layout was already applied.
    ''' </summary>
    Sub CarregaGrid()
        Try

            dgvAnuncios.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSteelBlue

            dgvAnuncios.Columns("Data").Width = 80
            dgvAnuncios.Columns("Hor").Width = 50
            dgvAnuncios.Columns("AlaEstaca").Width = 70
            dgvAnuncios.Columns("Organizacao").Width = 150
            dgvAnuncios.Columns("Evento").Width = 485
            ' The table columns are added without a type, so they hold strings, and this sort
            ' orders the date column as text, character by character, rather than by calendar
            ' date.
            dgvAnuncios.Sort(dgvAnuncios.Columns(0), System.ComponentModel.ListSortDirection.Ascending)


            ' Only the first four columns get bottom-centre alignment; the event column keeps the
            ' default.
            With dgvAnuncios.Columns.Item(0)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvAnuncios.Columns.Item(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvAnuncios.Columns.Item(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With

            With dgvAnuncios.Columns.Item(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With


        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSair_Click(sender As System.Object, e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both branches build a fresh PrintDocument in portrait and show the page setup dialog on it
    ''' before printing directly or previewing. The page setup dialog's result is not checked, so
    ''' choosing Cancel there still goes on to print or preview.
    ''' </summary>
    Private Sub btnImpre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImpre.Click
        Dim resposta As DialogResult
        wdados = 0
        paginaAtual = 1
        resposta = MessageBox.Show("Deseja Realmente Imprimir? ", "Ata Batismal", System.Windows.Forms.MessageBoxButtons.YesNo)

        ' Answering No still runs page setup, then opens the preview instead of printing.
        If resposta = DialogResult.Yes Then
            m_PrintDocument = New Printing.PrintDocument
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            ' Print raises PrintPage for each page. The handler never sets HasMorePages, so the
            ' job is one page.
            m_PrintDocument.Print()
        Else


            m_PrintDocument = New Printing.PrintDocument
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            ' The preview dialog drives the same PrintPage handler to render its image of the
            ' page.
            PrintPreviewDialog1.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Draws the whole agenda at fixed vertical positions: a header block from y 25 down to the
    ''' rule at y 190, then the announcement rows, then the service sections. Each section is placed
    ''' by adding a fixed step to vlinhainicial. Text values are read from the form's controls at
    ''' the moment the page is drawn.
    ''' </summary>
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        Dim myPen As Pen                          ' Caneta de desenho
        Dim fontNegrito As Font
        Dim fontTexto As Font
        Dim fontPequena As Font
        Dim fontDestaque As Font
        Dim fontTitulo As Font
        Dim vlinhainicial As Integer
        Dim lineCount As Integer = 0              ' Número de linhas por pagina
        Dim pageNum As Integer = 0                ' PageNum > 0 = Impresso
        Dim linesPerPage As Single = 0
        Dim rightMargin As Single                 ' Margem direita
        Dim leftMargin As Single                  ' Margem esquerda
        Dim bottMargin As Single                  ' Margem em baixo
        Dim topMargin As Single                   ' Margem topo
        Dim yPosition As Single = 0               ' Posição corrente no eixo Y


        ' With default one-inch margins on a Letter page, MarginBounds.Right is 750 hundredths of
        ' an inch, so the horizontal rules run to x 730.
        leftMargin = e.MarginBounds.Left + 10
        topMargin = e.MarginBounds.Top + 10
        rightMargin = e.MarginBounds.Right - 20
        bottMargin = e.MarginBounds.Bottom   ' xHeight

        myPen = New Pen(Color.Black, 1)

        ' Overrides the margin-based value, so the left edge of the layout is fixed at x 40
        ' whatever margins the page setup dialog chose. Every x offset below is added to this 40.
        leftMargin = 40

        fontNegrito = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold)
        fontTitulo = New System.Drawing.Font("Tahoma", 16, FontStyle.Bold)
        fontDestaque = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)
        fontPequena = New System.Drawing.Font("Arial", 7)
        fontTexto = New System.Drawing.Font("Comic Sans MS", 8)
        lineCount = 10
        ' Y of the ANÚNCIOS heading. Each announcement row adds 20 before it is drawn, so the
        ' first row lands at 230.
        vlinhainicial = 210

        'Titulo
        e.Graphics.DrawString("Ata Batismal " & Form1.lblUnidade.Text, fontTitulo, Brushes.Black, (leftMargin + 140), 25, New StringFormat)

        'Data
        e.Graphics.DrawString(dtpData.Text, fontDestaque, Brushes.Black, (leftMargin + 580), 30, New StringFormat)

        'Labels
        e.Graphics.DrawString("PRESIDIDA: " & txtPresidida.Text, fontNegrito, Brushes.Black, (leftMargin + 140), 70, New StringFormat)
        e.Graphics.DrawString("DIRIGIDA: " & txtDirigida.Text, fontNegrito, Brushes.Black, (leftMargin + 20), 100, New StringFormat)


        ' fonte
        e.Graphics.DrawString("REGENTE: " & txtRegente.Text, fontTexto, Brushes.Black, (leftMargin + 20), 130, New StringFormat)
        e.Graphics.DrawString("ORGANISTA: " & txtPianista.Text, fontTexto, Brushes.Black, (leftMargin + 380), 130, New StringFormat)

        e.Graphics.DrawString("TESTEMUNHAS: _____________________________________________________________", fontNegrito, Brushes.Black, (leftMargin + 20), 160, New StringFormat)
        ' Rule under the header block at y 190.
        e.Graphics.DrawLine(myPen, leftMargin, 190, rightMargin, 190)


        e.Graphics.DrawString("ANÚNCIOS", fontDestaque, Brushes.Blue, (leftMargin + 10), vlinhainicial, New StringFormat)


        Dim wdata As String
        Dim whora As String
        Dim waladaestaca As String
        Dim worganizacao As String
        Dim wevento As String

        wdados = 0
        ' Walks the grid rather than DTAnuncios, so it prints the rows in the grid's sorted order
        ' and leaves out rows deleted by the date filter. With three rows, for example, they are
        ' drawn at y 230, 250 and 270, and the opening hymn line after the loop lands at 300.
        While (wdados <= dgvAnuncios.RowCount - 1)

            vlinhainicial = vlinhainicial + 20

            wdata = dgvAnuncios.Rows(wdados).Cells(0).Value
            whora = dgvAnuncios.Rows(wdados).Cells(1).Value
            waladaestaca = dgvAnuncios.Rows(wdados).Cells(2).Value
            worganizacao = dgvAnuncios.Rows(wdados).Cells(3).Value
            wevento = dgvAnuncios.Rows(wdados).Cells(4).Value


            ' Event text longer than 65 characters is cut to its first 65; shorter text is drawn
            ' whole.
            If wevento.Length > 65 Then
                wevento = wevento.Substring(0, 65)
            End If

            ' The five columns are drawn at x 50, 120, 170, 230 and 340, which is 40 plus each
            ' offset.
            e.Graphics.DrawString(wdata, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)
            e.Graphics.DrawString(whora, fontTexto, Brushes.Black, (leftMargin + 80), vlinhainicial, New StringFormat)
            e.Graphics.DrawString(waladaestaca, fontTexto, Brushes.Black, (leftMargin + 130), vlinhainicial, New StringFormat)
            e.Graphics.DrawString(worganizacao, fontTexto, Brushes.Black, (leftMargin + 190), vlinhainicial, New StringFormat)
            e.Graphics.DrawString(wevento, fontTexto, Brushes.Black, (leftMargin + 300), vlinhainicial, New StringFormat)

            wdados = wdados + 1

        End While
        ' From here every section's y depends on how many announcement rows were drawn, because
        ' vlinhainicial carries on from the loop.
        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Hino de Abertura: " & txtHinoAbertura.Text, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Oração de Início: " & txtPOracao.Text, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Discurso: " & txtDiscurso.Text, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 20

        e.Graphics.DrawString("(Tema sobre os princípios e ordenanças do evangelho - escolher um tópico)", fontPequena, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 40

        e.Graphics.DrawLine(myPen, leftMargin, vlinhainicial, rightMargin, vlinhainicial)

        vlinhainicial = vlinhainicial + 30


        e.Graphics.DrawString("BATISMOS: ", fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        ' Four fixed name and officiator pairs follow, 30 apart. Each pair puts the name in bold
        ' at x 50 and the Por value at x 420.
        e.Graphics.DrawString("Nome: " & TextBox2.Text, fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)
        e.Graphics.DrawString("Por: " & TextBox3.Text, fontTexto, Brushes.Black, (leftMargin + 380), vlinhainicial, New StringFormat)


        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Nome: " & TextBox5.Text, fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)
        e.Graphics.DrawString("Por: " & TextBox4.Text, fontTexto, Brushes.Black, (leftMargin + 380), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Nome: " & TextBox7.Text, fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)
        e.Graphics.DrawString("Por: " & TextBox6.Text, fontTexto, Brushes.Black, (leftMargin + 380), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Nome: " & TextBox9.Text, fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)
        e.Graphics.DrawString("Por: " & TextBox8.Text, fontTexto, Brushes.Black, (leftMargin + 380), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 40

        e.Graphics.DrawLine(myPen, leftMargin, vlinhainicial, rightMargin, vlinhainicial)

        vlinhainicial = vlinhainicial + 20

        e.Graphics.DrawString("Hinos Internediários: (Tempo para que os batizandos possam se trocar)", fontNegrito, Brushes.Black, (leftMargin + 80), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawLine(myPen, leftMargin, vlinhainicial, rightMargin, vlinhainicial)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("1º Testemunho: " & TextBox10.Text, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)
        e.Graphics.DrawString("2º Testemunho: " & TextBox11.Text, fontTexto, Brushes.Black, (leftMargin + 380), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 40

        e.Graphics.DrawString("Hino Especial: " & txtHinoE.Text, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 40

        e.Graphics.DrawString("Boas Vindas da Organização a qual o(s) membro(s) irão pertencer. ", fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 40

        e.Graphics.DrawString("Boas Vindas do Bispado: " & TextBox12.Text, fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 40

        e.Graphics.DrawString("Últ. Hino: " & txtUHino.Text, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Oração Final: " & txtOFinal.Text, fontTexto, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30


        e.Graphics.DrawLine(myPen, leftMargin, vlinhainicial, rightMargin, vlinhainicial)

        vlinhainicial = vlinhainicial + 20


        e.Graphics.DrawString("LIDERES PRESENTES NA REUNIÃO: ", fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)
        vlinhainicial = vlinhainicial + 30
        e.Graphics.DrawString("Quorum de Elderes: _________________________________________________", fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Sociedade de Socorro: ______________________________________________", fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Primária: __________________________________________________________", fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawString("Rapazes/Moças: _____________________________________________________", fontNegrito, Brushes.Black, (leftMargin + 10), vlinhainicial, New StringFormat)

        vlinhainicial = vlinhainicial + 30

        e.Graphics.DrawLine(myPen, leftMargin, vlinhainicial, rightMargin, vlinhainicial)

        ' Calcula o numero de linhas por pagina.
        linesPerPage = e.MarginBounds.Height / fontTexto.GetHeight(e.Graphics) - 10

        lineCount = lineCount + 1

        yPosition = yPosition + 20

        'Desenha a linha em baixo das colunas do anuncio
        e.Graphics.DrawLine(myPen, leftMargin, yPosition, rightMargin, yPosition)

        'Desenha a linha da borda direita
        e.Graphics.DrawLine(myPen, rightMargin, 190, rightMargin, yPosition)
        'Desenha a linha da borda esquerda
        e.Graphics.DrawLine(myPen, leftMargin, 190, leftMargin, yPosition)

        'Desenha Figura
        yPosition = yPosition + 20
        lineCount = lineCount + 1

        ' Drawn from x 50 to 140 and from y 30 to 100, which places it to the left of the title
        ' that starts at x 180.
        e.Graphics.DrawImage(My.Resources._6261_64x64, 50, 30, 90, 70)

    End Sub

    ''' <summary>
    ''' Builds the five untyped columns, reads the stake file, optionally appends the unit file,
    ''' binds the table, lays out the grid and filters it by date. The file name is the trimmed
    ''' Form1.lblEstaca text followed by Registro.xml, in the application folder.
    ''' </summary>
    Private Sub ABatis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        DTAnuncios = New DataTable("Registro")
        'Atribui Colunas
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")

        ' When the stake file is missing, an empty one is created, the user is told to restart,
        ' and Application.Exit is called.
        If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") Then


            'Carrega registro  
            Try

                Me.DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch
                ' If reading fails and the file is empty, the empty table is written into it, so
                ' the next read finds XML instead of a zero-length file. A non-empty file that
                ' fails to read is left as it is, and the grid shows only the columns.
                If FileLen(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then Me.DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try

            dgvAnuncios.DataSource = DTAnuncios

            ' For unit type A, the unit's own file, named from lblNumero, is read into the same
            ' table after the stake file, so the grid shows both sets of rows together.
            If Form1.wTipUnidade = "A" Then

                If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") Then


                    'Carrega registro  
                    Try

                        Me.DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch
                        ' Writes from a Clone, which has the columns but no rows, so the empty
                        ' unit file receives structure only and not the stake rows already loaded.
                        If FileLen(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then Me.DTAnuncios.Clone().WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try

                End If

                dgvAnuncios.DataSource = DTAnuncios
            End If

        Else

            File.Create(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        ' Layout runs after binding because it looks up the grid's columns by name, and those
        ' exist only once DataSource is set.
        Call CarregaGrid()

        wdados = 0
        While wdados <= dgvAnuncios.RowCount - 1
            ' First pass removes rows dated before the picked day. Deleting through the bound
            ' DataRowView removes the row from the grid and from the table in memory only; the XML
            ' file is not rewritten here.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpData.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    ' After the delete the next row shifts into this index. Stepping back one makes
                    ' the increment below examine that row instead of skipping it. If the delete
                    ' fails, the index is not stepped back and the row stays.
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While

        wdados = 0
        While wdados <= dgvAnuncios.RowCount - 1

            ' Second pass removes rows more than eight days after the picked date. With the picker
            ' on the 10th, for example, a row dated the 9th went in the first pass, one dated the
            ' 18th stays, and one dated the 19th is removed here.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > dtpData.Value.AddDays(8) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    ' Steps back after a delete for the same reason as in the first pass.
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While


    End Sub

    ''' <summary>
    ''' Repeats the whole load for the new date on a fresh table. Rows removed under the previous
    ''' date come back from the files before the two date passes run again.
    ''' </summary>
    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged

        DTAnuncios = New DataTable("Registro")
        'Atribui Colunas
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")

        If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") Then


            'Carrega registro  
            Try

                Me.DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then Me.DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try

            dgvAnuncios.DataSource = DTAnuncios

            If Form1.wTipUnidade = "A" Then

                If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") Then


                    'Carrega registro  
                    Try

                        Me.DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch
                        If FileLen(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then Me.DTAnuncios.Clone().WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try

                End If

                dgvAnuncios.DataSource = DTAnuncios
            End If

        Else

            File.Create(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        Call CarregaGrid()

        wdados = 0
        While wdados <= dgvAnuncios.RowCount - 1
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpData.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While

        wdados = 0
        While wdados <= dgvAnuncios.RowCount - 1

            ' Same eight-day upper bound as in ABatis_Load. Both handlers must be changed together
            ' to keep the window the same.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > dtpData.Value.AddDays(8) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While

    End Sub
End Class
