' Prints the two sides of a meeting record sheet from this form's text boxes and grids. Each
' button asks whether to print straight away, builds a fresh PrintDocument, shows page setup, and
' then either prints or opens the shared preview dialog; either path raises the matching PrintPage
' handler. The front handler lays out the header fields, the announcements and three ordinance
' lists, and the back handler lays out releases, sustainings, speakers and closing items. Both
' handlers draw at absolute coordinates and move a running y value down after each row. They share
' the row index wdados and reset it before every grid loop. Neither sets HasMorePages, so each
' document is exactly one page.
Imports System.Drawing.Printing

Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    'objetos de impressão
    Private Sub btnImpre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpre.Click
        ' wdados is a field shared with both PrintPage handlers, which reset it again before each
        ' grid loop; paginaAtual is reset alongside it.
        wdados = 0
        paginaAtual = 1
        ' Only Yes prints directly. No or closing the box leads to the preview branch.
        Dim resp As Integer = MessageBox.Show("Deseja Realmente Imprimir? ", "Ata Sacramental", MessageBoxButtons.YesNo)

        ' The DialogResult is stored as an Integer and compared with vbYes, which has the same
        ' value as DialogResult.Yes.
        If resp = vbYes Then

            ' A new document is built on every click; because the PrintPage handler is attached
            ' with Handles, assigning this WithEvents field hooks the new instance to
            ' m_PrintDocument_PrintPage.
            m_PrintDocument = New PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            ' The preview dialog is shared with the back-side button, so it shows whichever
            ' document was assigned to it last.
            PrintPreviewDialog1.Document = m_PrintDocument

            ' Document must be assigned before PageSettings is touched, so that PageSettings
            ' refers to this document's own default page settings; the portrait setting and
            ' whatever the user picks in the dialog then reach the PrintPage event.
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            'mostra a caixa de definir página
            PageSetupDialog1.ShowDialog()

            ' Sends the document to the printer in PrinterSettings, raising PrintPage once because
            ' the handler leaves HasMorePages false.
            m_PrintDocument.Print()

        Else

            'configura a Tela do Preview para Impressão
            m_PrintDocument = New PrintDocument()
            ' Same setup as the Yes branch, step for step; only the last step differs, showing the
            ' preview instead of printing.
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument

            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            'mostra a caixa de definir página
            PageSetupDialog1.ShowDialog()

            'imprime com visualização
            PrintPreviewDialog1.ShowDialog()

        End If


    End Sub

    ''' <summary>
    ''' Draws the whole front side in one call, so every section has to fit on that single page. X
    ''' positions are offsets from a fixed marginLeft of 40 rather than from e.MarginBounds.Left,
    ''' and y positions are fixed numbers or the running posicaoY, both in the page units of the
    ''' print Graphics.
    ''' </summary>
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage

        'Inicializações
        Dim pPen As Pen
        Dim pFont As Font
        Dim tFont As Font
        Dim cFont As Font
        Dim fFont As Font
        Dim mFont As Font

        'definições de altura
        Dim LineHeight As Single = 0

        'variáveis margens
        Dim mLeft As Single
        Dim mTop As Single
        Dim mRight As Single
        Dim mBottom As Single

        'definições de tamanho
        Dim posicaoY As Integer
        Dim TopMargin As Integer

        Dim NumberOfLinesPrinted As Integer
        Dim NumberOfCharsPrinted As Integer

        Dim LinesPerPage As Single = 0

        'inicialização das variáveis
        Dim y, y1, x, w, z As String


        Dim marginLeft As Single

        'parametros de margem
        NumberOfLinesPrinted = 0
        NumberOfCharsPrinted = 0
        mLeft = e.MarginBounds.Left + 10 'adição de 10 na margem esquerda
        mTop = e.MarginBounds.Top + 10   'adição de 10 na margem superior
        ' mRight is the right margin pulled in by 20 and bounds the separator lines; with
        ' MarginBounds.Right at 750, the rule at y 210 runs from x 40 to x 730.
        mRight = e.MarginBounds.Right - 20
        mBottom = e.MarginBounds.Bottom


        pPen = New Pen(Color.Black, 1) 'cria a pen

        marginLeft = 40


        'cria as fontes
        pFont = New Font("Tahoma", 9, FontStyle.Bold)
        ' Fonts by role: 16-point bold for the title, 10-point bold for section headings, 9-point
        ' bold for labelled fields and 8-point regular for body rows and blank lines.
        tFont = New Font("Tahoma", 16, FontStyle.Bold)
        mFont = New Font("Tahoma", 10, FontStyle.Bold)
        cFont = New Font("Tahoma", 7)
        fFont = New Font("Tahoma", 8)

        TopMargin = 10
        ' posicaoY is the running y position for the rest of the page. Starting at 230 matches
        ' the "Visitantes" heading drawn at 230, so the first blank line lands at 260.
        posicaoY = 230

        ' Form1.lblUnidade is read from Form1's default instance, so the title shows that form's
        ' current label text.
        e.Graphics.DrawString("Ata Sacramental " + Form1.lblUnidade.Text, tFont, Brushes.Black, marginLeft + 140, 25, New StringFormat())

        ' The subtitle sits in the gap between the title at y 25 and the first field row at y 70,
        ' and is drawn only while CBConferencia is checked.
        If Me.CBConferencia.Checked = True Then
            e.Graphics.DrawString("( Conferência da Ala )", fFont, Brushes.Black, marginLeft + 250, 50, New StringFormat())
        End If


        ' The date picker's text is printed exactly as the control displays it, at the top right.
        e.Graphics.DrawString(dtpData.Text, mFont, Brushes.Black, marginLeft + 580, 30, New StringFormat())

        e.Graphics.DrawString("PRESIDIDA: " + txtPresidida.Text, pFont, Brushes.Black, marginLeft + 140, 70, New StringFormat())
        e.Graphics.DrawString("Frequencia: " + txtFrequencia.Text, pFont, Brushes.Black, marginLeft + 580, 70, New StringFormat)

        e.Graphics.DrawString("DIRIGIDA: " + txtDirigida.Text, pFont, Brushes.Black, marginLeft + 20, 100, New StringFormat)
        e.Graphics.DrawString("REGENTE: " + txtRegente.Text, fFont, Brushes.Black, marginLeft + 20, 130, New StringFormat)
        e.Graphics.DrawString("ORGANISTA: " + txtPianista.Text, fFont, Brushes.Black, marginLeft + 380, 130, New StringFormat)
        e.Graphics.DrawString("RECEPCIONISTAS: " + txtRecepcionista.Text, fFont, Brushes.Black, marginLeft + 20, 160, New StringFormat)
        e.Graphics.DrawString("Preludio: " + txtPreludio.Text, fFont, Brushes.Black, marginLeft + 20, 190, New StringFormat)

        ' This fixed rule at y 210 separates the header fields from the running sections below it.
        e.Graphics.DrawLine(pPen, marginLeft, 210, mRight, 210)

        e.Graphics.DrawString("Visitantes/Pesquisadores", mFont, Brushes.Black, marginLeft + 10, 230, New StringFormat())
        ' Trace from 230: blank line at 260, Reconhecimentos at 290, blank line at 320, ANÚNCIOS
        ' at 350.
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("________________________________________________________________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Reconhecimentos", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("________________________________________________________________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("ANÚNCIOS", mFont, Brushes.Blue, marginLeft + 10, posicaoY, New StringFormat())


        wdados = 0
        ' Each grid row adds 20 to y, so three announcements starting from 350 land at 370, 390
        ' and 410; with RowCount 0 the test 0 <= -1 fails and only the heading is drawn.
        While wdados <= dgvAnuncios.RowCount - 1

            posicaoY = posicaoY + 20

            ' Cell 0 is converted with CDate and printed as a two-digit day, a slash and a
            ' two-digit month; the year is not printed.
            y = Format(CDate(dgvAnuncios.Rows(wdados).Cells(0).Value), "dd") + "/" + Format(CDate(dgvAnuncios.Rows(wdados).Cells(0).Value), "MM")
            y1 = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(1).Value)
            x = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(2).Value)
            z = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(3).Value)
            w = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(4).Value)
            ' Cell 4 keeps only its first 65 characters so that the text, which starts at x 300,
            ' stays on one line; an 80-character entry prints characters 1 to 65.
            If w.Length > 65 Then
                w = w.Substring(0, 65)
            End If

            ' Only rows whose cell 2 is exactly "Estaca" get a bold date; every other row uses the
            ' regular font, and the rest of the row is drawn the same way in both cases.
            If x = "Estaca" Then

                e.Graphics.DrawString(y, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(w, fFont, Brushes.Black, marginLeft + 260, posicaoY, New StringFormat())

            Else

                e.Graphics.DrawString(y, fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(w, fFont, Brushes.Black, marginLeft + 260, posicaoY, New StringFormat())

            End If

            ' Cells 1, 2 and 3 go in fixed columns at x 100, 140 and 190, between the date column
            ' and the text column at x 300.
            e.Graphics.DrawString(y1, fFont, Brushes.Black, marginLeft + 60, posicaoY, New StringFormat())
            e.Graphics.DrawString(x, fFont, Brushes.Black, marginLeft + 100, posicaoY, New StringFormat())
            e.Graphics.DrawString(z, fFont, Brushes.Black, marginLeft + 150, posicaoY, New StringFormat())
            wdados = wdados + 1

        End While

        ' The blank line after the list leaves room for an announcement written in by hand.
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("_______________________________________________________________________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 40
        e.Graphics.DrawString("Hino de Abertura: " + txtHinoAbertura.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Oração de Início: " + txtPOracao.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 40
        e.Graphics.DrawString("Confirmação de Membros Recem Batizados ", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())


        ' The three passes over dgvOrdena below each keep only the rows whose cell 1 equals one
        ' exact category text; a row whose text differs at all appears under none of the three
        ' headings.
        wdados = 0
        While wdados <= dgvOrdena.RowCount - 1

            If CStr(dgvOrdena.Rows(wdados).Cells(1).Value) = "Confirmação de Membros Novos" Then

                posicaoY = posicaoY + 20

                ' Cell 0 is assigned to a String through VB's implicit conversion; cell 2 gets a
                ' "Por: " prefix and is printed at x 430 on the same row.
                y = dgvOrdena.Rows(wdados).Cells(0).Value
                y1 = "Por: " + CStr(dgvOrdena.Rows(wdados).Cells(2).Value)

                e.Graphics.DrawString(y, fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(y1, fFont, Brushes.Black, marginLeft + 390, posicaoY, New StringFormat())

            End If
            wdados = wdados + 1
        End While


        posicaoY = posicaoY + 30
        ' A blank name and Por line always follows the matches, so an extra entry can be written
        ' in by hand.
        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 40
        e.Graphics.DrawString("Benção de Crianças ", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())


        wdados = 0
        While wdados <= dgvOrdena.RowCount - 1

            If CStr(dgvOrdena.Rows(wdados).Cells(1).Value) = "Benção de Crianças" Then

                ' Each blessing takes 50 units: the name row at +20, then a blank Filiação line at
                ' +30.
                posicaoY = posicaoY + 20

                y = dgvOrdena.Rows(wdados).Cells(0).Value
                y1 = "Por: " + CStr(dgvOrdena.Rows(wdados).Cells(2).Value)

                e.Graphics.DrawString(y, fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(y1, fFont, Brushes.Black, marginLeft + 390, posicaoY, New StringFormat())

                posicaoY = posicaoY + 30
                e.Graphics.DrawString("Filiação:_____________________________________________________________________________________ ", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

            End If
            wdados = wdados + 1
        End While

        posicaoY = posicaoY + 30
        ' After the matched rows come one more blank name and Por line and its Filiação line, for
        ' an entry written by hand.
        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Filiação:______________________________________________________________________________________ ", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 40
        e.Graphics.DrawString("Voto de Plena Aceitação", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 20
        ' This footnote takes 20 units and always prints, even when no rows match this category.
        e.Graphics.DrawString("* Para os membros recem batizados que foram confirmados em um domingo anterior ou membros transferidos para unidade.", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())



        wdados = 0
        While wdados <= dgvOrdena.RowCount - 1

            If CStr(dgvOrdena.Rows(wdados).Cells(1).Value) = "Voto de Plena Aceitação" Then

                posicaoY = posicaoY + 20

                y = dgvOrdena.Rows(wdados).Cells(0).Value
                y1 = "Por: " + CStr(dgvOrdena.Rows(wdados).Cells(2).Value)

                e.Graphics.DrawString(y, fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(y1, fFont, Brushes.Black, marginLeft + 390, posicaoY, New StringFormat())

            End If
            wdados = wdados + 1
        End While


        posicaoY = posicaoY + 30
        ' The top rule of the notes box is drawn at whatever y the earlier lists left, so the box
        ' moves down as those lists grow.
        e.Graphics.DrawLine(pPen, marginLeft, posicaoY, mRight - 20, posicaoY)

        posicaoY = posicaoY + 10
        e.Graphics.DrawString("* Os lideres devem dar o exemplo de reverência durante o tempo que precede a reunião sacramental;", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 15
        e.Graphics.DrawString("* O Bispado e os oradores devem estar em seus lugares pelo menos cinco minutos antes da reunião;", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 15
        e.Graphics.DrawString("* A mesa do sacramento deve ser preparada antes do início da reunião;", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 15
        e.Graphics.DrawString("* Na Reunião de Testemunhos o membro que dirige a reunião presta um breve testemunho;", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 15
        e.Graphics.DrawString("* O Bispado deve incentivar os membros a prestar testemunhos breves para que mais pessoas tenham a oportunidade de participar.", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 20
        e.Graphics.DrawLine(pPen, marginLeft, posicaoY, mRight - 20, posicaoY)
        ' From the top rule the steps are 10 + 4×15 + 20 = 90, so the side lines starting at
        ' posicaoY − 90 meet the top rule exactly; changing any of those steps means changing the
        ' 90 in both calls.
        e.Graphics.DrawLine(pPen, marginLeft, posicaoY - 90, marginLeft, posicaoY)
        e.Graphics.DrawLine(pPen, mRight - 20, posicaoY - 90, mRight - 20, posicaoY)


        ' The margin height divided by the 8-point line height, minus 10; with a 900-unit margin
        ' height and a line height of 13 this gives about 59.2.
        LinesPerPage = e.MarginBounds.Height / fFont.GetHeight(e.Graphics) - 10
        NumberOfLinesPrinted = NumberOfLinesPrinted + 1
        ' LineHeight starts at 0, so this rule is drawn at y 20 across the top of the page, above
        ' the title, from marginLeft to mRight.
        LineHeight = LineHeight + 20

        e.Graphics.DrawLine(pPen, marginLeft, LineHeight, mRight, LineHeight)
        LineHeight = LineHeight + 20
        NumberOfLinesPrinted = NumberOfLinesPrinted + 1


        ' Drawn last, so the image sits on top of anything else in that area; it is placed at
        ' 50,30 and scaled to 90 by 70, to the left of the title, which starts at x 180.
        e.Graphics.DrawImage(My.Resources._6261_64x64, 50, 30, 90, 70)

    End Sub

    ''' <summary>
    ''' Same flow as the front button but on m_PrintDocument2, so the back-side handler runs; both
    ''' buttons point PrintPreviewDialog1 and PageSetupDialog1 at their own document on each click.
    ''' </summary>
    Private Sub btnImpVerso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpVerso.Click
        wdados = 0
        paginaAtual = 1
        Dim resp As Integer = MessageBox.Show("Deseja Realmente Imprimir? ", "Ata Sacramental (Verso)", MessageBoxButtons.YesNo)

        If resp = vbYes Then

            m_PrintDocument2 = New PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument2.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument2

            PageSetupDialog1.Document = m_PrintDocument2
            PageSetupDialog1.PageSettings.Landscape = False
            'mostra a caixa de definir página
            PageSetupDialog1.ShowDialog()

            ' Sends the document straight to the printer; the back-side handler also leaves
            ' HasMorePages false, so it prints one page.
            m_PrintDocument2.Print()

        Else

            'configura a Tela do Preview para Impressão
            m_PrintDocument2 = New PrintDocument()
            ' Preview branch, set up exactly like the direct-print branch before the preview
            ' dialog opens.
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument2.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument2

            PageSetupDialog1.Document = m_PrintDocument2
            PageSetupDialog1.PageSettings.Landscape = False
            'mostra a caixa de definir página
            PageSetupDialog1.ShowDialog()

            'imprime com visualização
            PrintPreviewDialog1.ShowDialog()

        End If


    End Sub

    ''' <summary>
    ''' Draws the back side in one pass: the same title, conference line and date as the front, then
    ''' release and sustaining lists taken from dgvApoio, then hymns, speakers and absentee lines,
    ''' and an optional block chosen by cmbSacerdocio.
    ''' </summary>
    Private Sub m_PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument2.PrintPage
        'Inicializações
        Dim pPen As Pen
        Dim pFont As Font
        Dim tFont As Font
        Dim cFont As Font
        Dim fFont As Font
        Dim mFont As Font

        'definições de altura
        Dim LineHeight As Single = 0

        'variáveis margens
        Dim mLeft As Single
        Dim mTop As Single
        Dim mRight As Single
        Dim mBottom As Single

        'definições de tamanho
        Dim posicaoY As Integer
        Dim TopMargin As Integer

        Dim NumberOfLinesPrinted As Integer
        Dim NumberOfCharsPrinted As Integer

        Dim LinesPerPage As Single = 0

        'inicialização das variáveis
        Dim y, y1 As String


        Dim marginLeft As Single

        'parametros de margem
        NumberOfLinesPrinted = 0
        NumberOfCharsPrinted = 0
        mLeft = e.MarginBounds.Left + 10 'adição de 10 na margem esquerda
        mTop = e.MarginBounds.Top + 10   'adição de 10 na margem superior
        mRight = e.MarginBounds.Right - 20
        mBottom = e.MarginBounds.Bottom


        pPen = New Pen(Color.Black, 1) 'cria a pen

        marginLeft = 40


        'cria as fontes
        pFont = New Font("Tahoma", 9, FontStyle.Bold)
        tFont = New Font("Tahoma", 16, FontStyle.Bold)
        mFont = New Font("Tahoma", 10, FontStyle.Bold)
        cFont = New Font("Tahoma", 7)
        fFont = New Font("Tahoma", 8)

        TopMargin = 10
        posicaoY = 280

        e.Graphics.DrawString("Ata Sacramental " + Form1.lblUnidade.Text, tFont, Brushes.Black, marginLeft + 140, 25, New StringFormat())

        If Me.CBConferencia.Checked = True Then
            e.Graphics.DrawString("( Conferência da Ala )", fFont, Brushes.Black, marginLeft + 250, 50, New StringFormat())
        End If


        e.Graphics.DrawString(dtpData.Text, mFont, Brushes.Black, marginLeft + 580, 30, New StringFormat())

        e.Graphics.DrawString("DESOBRIGAÇÕES", mFont, Brushes.Black, marginLeft + 10, 70, New StringFormat())


        wdados = 0
        ' The running y is restarted at the y 70 of the DESOBRIGAÇÕES heading, so the first
        ' matching row prints at 90.
        posicaoY = 70
        While wdados <= dgvApoio.RowCount - 1

            ' Rows of dgvApoio are split by the exact text in cell 1, "Desobrigação" in this pass
            ' and "Apoio" in the next; cell 2 prints at x 50 and cell 3 at x 350.
            If CStr(dgvApoio.Rows(wdados).Cells(1).Value) = "Desobrigação" Then

                posicaoY = posicaoY + 20

                y = dgvApoio.Rows(wdados).Cells(2).Value
                y1 = dgvApoio.Rows(wdados).Cells(3).Value

                e.Graphics.DrawString(y, fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(y1, fFont, Brushes.Black, marginLeft + 310, posicaoY, New StringFormat())

            End If
            wdados = wdados + 1
        End While


        ' Two blank lines and the next heading follow at 30-unit steps; with two releases y is
        ' 130, so the blanks fall at 160 and 190 and the heading at 220.
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("____________________________________________________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("____________________________________________________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("APOIOS/AVANÇAMENTOS", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())


        wdados = 0
        While wdados <= dgvApoio.RowCount - 1

            If CStr(dgvApoio.Rows(wdados).Cells(1).Value) = "Apoio" Then

                ' Each sustaining takes 40 units: the row at +20, then a blank DESIGNADO POR line
                ' at +20.
                posicaoY = posicaoY + 20

                y = dgvApoio.Rows(wdados).Cells(2).Value
                y1 = dgvApoio.Rows(wdados).Cells(3).Value

                e.Graphics.DrawString(y, fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(y1, fFont, Brushes.Black, marginLeft + 310, posicaoY, New StringFormat())


                posicaoY = posicaoY + 20

                e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

            End If
            wdados = wdados + 1
        End While

        ' Two blank entry and DESIGNADO POR pairs follow the matches, for entries written by hand.
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("________________________________________________________________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())


        posicaoY = posicaoY + 30
        e.Graphics.DrawString("________________________________________________________________________________________", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        ' When CBConferencia is checked, one extra heading line is added and everything below
        ' moves down 30.
        If Me.CBConferencia.Checked = True Then

            posicaoY = posicaoY + 30
            e.Graphics.DrawString("* * * * * Apoios da Liderança Geral e Local da Igreja * * * * *", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        End If

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Hino Sacramental: " + cmbHinoSacra.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Sacramento abençoado por: _________________________________________________________________", pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("ORADORES", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        ' The three speaker rows share columns: label and name at x 50, theme at x 460 and the
        ' time combo's text at x 720.
        e.Graphics.DrawString("1º Orador: " + txtPorador.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
        e.Graphics.DrawString("Tema: " + txtTPOrador.Text, fFont, Brushes.Black, marginLeft + 420, posicaoY, New StringFormat())
        e.Graphics.DrawString(cmbTempo1.Text, fFont, Brushes.Black, marginLeft + 680, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("2º Orador: " + txtSOrador.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
        e.Graphics.DrawString("Tema: " + txtTSOrador.Text, fFont, Brushes.Black, marginLeft + 420, posicaoY, New StringFormat())
        e.Graphics.DrawString(cmbTempo2.Text, fFont, Brushes.Black, marginLeft + 680, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Hino Especial: " + txtHinoE.Text, mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Último Orador: " + txtUOrador.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())
        e.Graphics.DrawString("Tema: " + txtTUOrador.Text, fFont, Brushes.Black, marginLeft + 420, posicaoY, New StringFormat())
        e.Graphics.DrawString(cmbTempo3.Text, fFont, Brushes.Black, marginLeft + 680, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Hino de Encerramento: " + txtUHino.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Oração de Encerramento: " + txtOFinal.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Pósludio: " + txtPosludio.Text, fFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("Membros que faltaram na Reunião", mFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        ' Four blank lines at 30-unit steps are left for absent members to be written in.
        e.Graphics.DrawString("________________________________________________________________________________________", pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("________________________________________________________________________________________", pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())


        posicaoY = posicaoY + 30
        e.Graphics.DrawString("________________________________________________________________________________________", pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("________________________________________________________________________________________", pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        ' Only these two exact combo texts add the block, which makes the page 70 units longer;
        ' any other value skips it. Label35's text is printed in blue beside the value, and
        ' txtDirigida from the front side is repeated below it.
        If cmbSacerdocio.Text = "5º Domingo" Or cmbSacerdocio.Text = "2º e 4º Domingo" Then

            posicaoY = posicaoY + 40
            e.Graphics.DrawString(cmbSacerdocio.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

            e.Graphics.DrawString(Label35.Text, mFont, Brushes.Blue, marginLeft + 150, posicaoY, New StringFormat())

            posicaoY = posicaoY + 30
            e.Graphics.DrawString("Dirigida: " + txtDirigida.Text, pFont, Brushes.Black, marginLeft + 10, posicaoY, New StringFormat())

        End If

        ' The logo goes at the top right here (630,50, scaled to 100 by 80), unlike the front
        ' side, where it is drawn at the top left.
        e.Graphics.DrawImage(My.Resources._6261_64x64, 630, 50, 100, 80)

    End Sub

End Class
