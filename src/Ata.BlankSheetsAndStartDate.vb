' Draws two printable minute sheets for a sacrament meeting, each from its own PrintDocument's
' PrintPage handler, and loads and date-filters the announcement records that the first sheet can
' print. dtpInicio_ValueChanged rebuilds DTAnuncios from XML files in the application folder,
' binds it to dgvAnuncios, and removes grid rows dated before dtpInicio or after dtpFim.
' m_PrintDocument4_PrintPage later walks whatever rows are left in that grid. Both filter loops
' and the print loop step through the grid with the shared class field wdados. Every sheet is laid
' out at fixed coordinates, using a running vertical position wlinha that each section advances.
Imports System.Drawing.Printing

Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the first sheet: a header, blank name fields, the announcements section, then the
    ''' blanks for opening hymn, prayer, confirmations, blessings of children and votes of
    ''' sustaining. Nothing here sets e.HasMorePages, so it keeps its default and the document
    ''' prints as a single page.
    ''' </summary>
    Private Sub m_PrintDocument4_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles m_PrintDocument4.PrintPage
        Dim wlinha As Integer
        Dim w_print_x, w_print_y, wdefeito, lMarginLeft, lMarginTop, lMarginRight, lMarginBottom As Single
        Dim linesPerPage As Single = 0
        Dim count As Integer = 0
        Dim countpage As Integer = 0
        Dim wGrupo, wPor, wTema As String

        Dim linepen As Pen
        Dim textFont As Font
        Dim monoFont As Font
        Dim textBoldFontTitulo As Font
        Dim textBoldFont As Font
        Dim textBoldFont2 As Font

        ' Of these four margin values, only lMarginRight is used, as the right end of the
        ' horizontal rules. All text is placed at fixed coordinates measured from w_print_x, so
        ' the layout does not move when the printer's margins change.
        lMarginLeft = e.MarginBounds.Left + 10
        lMarginTop = e.MarginBounds.Top + 10
        lMarginRight = e.MarginBounds.Right - 20
        lMarginBottom = e.MarginBounds.Bottom

        linepen = New Pen(Color.Black, 1)

        ' Every x position below is an offset from this left base of 40. For example, the date
        ' column ends up at 40 + 580 = 620.
        w_print_x = 40

        textBoldFont = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold)
        textBoldFontTitulo = New System.Drawing.Font("Tahoma", 15, FontStyle.Bold)
        textBoldFont2 = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)
        monoFont = New System.Drawing.Font("Arial", 7)
        textFont = New System.Drawing.Font("Comic Sans MS", 8)

        count = 10
        ' Starts at 230 because the "Visitantes/Pesquisadores" heading is drawn at the fixed y of
        ' 230. Each later section is placed by adding to wlinha from there.
        wlinha = 230

        e.Graphics.DrawString("Ata Sacramental " & txtUnidade.Text, textBoldFontTitulo,
                                Brushes.Black, w_print_x + 140, 25, New StringFormat)

        If CBConferencia.Checked Then
            e.Graphics.DrawString("(Conferência da Ala)", textFont,
                                  Brushes.Black, w_print_x + 240, 50, New StringFormat)
        End If

        ' A real date is printed only when dtpData falls on a Sunday. On any other day the sheet
        ' gets "___/___/___" so the date can be written in by hand.
        If dtpData.Value.DayOfWeek = DayOfWeek.Sunday Then
            e.Graphics.DrawString(dtpData.Text, textBoldFont2,
                            Brushes.Black, w_print_x + 580, 30, New StringFormat)
        Else
            e.Graphics.DrawString("___/___/___", textBoldFont2,
                                  Brushes.Black, w_print_x + 580, 30, New StringFormat)
        End If

        e.Graphics.DrawString("PRESIDIDA: ______________________________________", textBoldFont,
                                Brushes.Black, w_print_x + 140, 70, New StringFormat)

        e.Graphics.DrawString("Frequencia: ______", textBoldFont,
                                Brushes.Black, w_print_x + 580, 70, New StringFormat)

        e.Graphics.DrawString("DIRIGIDA: ______________________________________ ", textBoldFont,
                                Brushes.Black, w_print_x + 20, 100, New StringFormat)

        e.Graphics.DrawString("REGENTE: _________________________________ ", textBoldFont,
                                Brushes.Black, w_print_x + 20, 130, New StringFormat)

        e.Graphics.DrawString("ORGANISTA: _____________________________ ", textBoldFont,
                                Brushes.Black, w_print_x + 380, 130, New StringFormat)

        e.Graphics.DrawString("RECEPCIONISTAS: ___________________________________________________________", textBoldFont,
                                Brushes.Black, w_print_x + 20, 160, New StringFormat)

        e.Graphics.DrawString("Preludio: _____________________________________________________ ", textFont,
                                Brushes.Black, w_print_x + 20, 190, New StringFormat)

        e.Graphics.DrawLine(linepen, w_print_x, 210, lMarginRight, 210)

        e.Graphics.DrawString("Visitantes/Pesquisadores", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, 230, New StringFormat)

        ' Traced from 230: blank line at 260, "Reconhecimentos" at 290, its blank at 320, and the
        ' "ANÚNCIOS" heading at 350.
        wlinha = wlinha + 30

        e.Graphics.DrawString("________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Reconhecimentos", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("ANÚNCIOS", textBoldFont2,
                                    Brushes.Blue, w_print_x + 10, wlinha, New StringFormat)

        ' wdados is the class field also used by the filter loops in dtpInicio_ValueChanged, so it
        ' must be reset here before the row loop.
        wdados = 0

        ' Announcements are listed from the grid only when the date is a Sunday and chkAnun is
        ' checked. Otherwise three blank lines at 380, 410 and 440 are left for writing by hand.
        If dtpData.Value.DayOfWeek = DayOfWeek.Sunday And chkAnun.Checked Then
            ' Each grid row goes 20 below the one before, so the first row lands at 370. Every row
            ' also pushes all the following sections down by 20, because nothing here checks the
            ' position against lMarginBottom.
            While wdados <= dgvAnuncios.RowCount - 1

                wlinha = wlinha + 20

                Dim wdata, whorario, wlocal, worganizacao, wevento As String
                ' The date is shown as day/month only, for example "07/04". The cell must convert
                ' with CDate; an empty or non-date value makes CDate throw and stops the page from
                ' printing.
                wdata = Format(CDate(dgvAnuncios.Rows.Item(wdados).Cells(0).Value), "dd") & "/" & Format(CDate(dgvAnuncios.Rows.Item(wdados).Cells(0).Value), "MM")
                whorario = Convert.ToString(dgvAnuncios.Rows.Item(wdados).Cells(1).Value)
                worganizacao = Convert.ToString(dgvAnuncios.Rows.Item(wdados).Cells(2).Value)
                wlocal = Convert.ToString(dgvAnuncios.Rows.Item(wdados).Cells(3).Value)
                wevento = Convert.ToString(dgvAnuncios.Rows.Item(wdados).Cells(4).Value)
                ' The event text is cut to 65 characters so it fits in the column that starts at x
                ' + 260, to the right of the time, organization and place columns.
                If wevento.Length > 65 Then
                    wevento = wevento.Substring(0, 65)
                End If
                ' Rows whose organization is exactly "Estaca" get their date in the bold font so
                ' they stand out. The event text uses the regular font in both branches.
                If worganizacao = "Estaca" Then
                    e.Graphics.DrawString(wdata, textBoldFont,
                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)
                    e.Graphics.DrawString(wevento, textFont,
                    Brushes.Black, w_print_x + 260, wlinha, New StringFormat)
                Else
                    e.Graphics.DrawString(wdata, textFont,
                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)
                    e.Graphics.DrawString(wevento, textFont,
                    Brushes.Black, w_print_x + 260, wlinha, New StringFormat)
                End If
                e.Graphics.DrawString(whorario, textFont,
                Brushes.Black, w_print_x + 60, wlinha, New StringFormat)
                e.Graphics.DrawString(worganizacao, textFont,
                Brushes.Black, w_print_x + 100, wlinha, New StringFormat)
                e.Graphics.DrawString(wlocal, textFont,
                Brushes.Black, w_print_x + 150, wlinha, New StringFormat)
                wdados = wdados + 1
            End While

        Else
            wlinha = wlinha + 30

            e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                        Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

            wlinha = wlinha + 30

            e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                        Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

            wlinha = wlinha + 30

            e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                        Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        End If

        ' These two blank lines follow either branch, so they sit just below the last announcement
        ' row or the third hand-written line.
        wlinha = wlinha + 30

        e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        ' Gaps of 40 rather than 30 mark the start of a new titled section, such as the
        ' hymn/prayer block, confirmations, blessings and the votes of sustaining.
        wlinha = wlinha + 40

        e.Graphics.DrawString("Hino de Abertura: ________________________________________________ ", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Oração de Início: ________________________________________________ ", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 40

        e.Graphics.DrawString("Confirmação de Membros Recem Batizados ", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 40

        e.Graphics.DrawString("Benção de Crianças ", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Filiação:______________________________________________________________________________________ ", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("___________________________________________________ Por:_______________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Filiação:______________________________________________________________________________________ ", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 40

        e.Graphics.DrawString("Voto de Plena Aceitação(Para membros recem batizados ou membros transferidos) ", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_______________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        ' linesPerPage is the printable height divided by the line height of textFont, minus 10.
        linesPerPage = e.MarginBounds.Height / textFont.GetHeight(e.Graphics) - 10
        count += 1
        ' wdefeito is a local Single that was never assigned, so it starts at 0. The rule is
        ' therefore drawn at y = 20 across the top of the page, from x 40 to lMarginRight.
        wdefeito = wdefeito + 20
        e.Graphics.DrawLine(linepen, w_print_x, wdefeito, lMarginRight, wdefeito)
        wdefeito = wdefeito + 20

        count = count + 1
        ' The logo is drawn last at (50, 30), scaled to 90 by 70. It therefore paints over
        ' anything earlier in that top-left area, to the left of the title at x 180.
        e.Graphics.DrawImage(My.Resources._6261_64x64, 50, 30, 90, 70)
    End Sub

    ''' <summary>
    ''' Draws the second sheet: the same title header with an always-blank date, then releases,
    ''' sustainings, sacrament, speakers, closing, absent members and the Sunday class rotation. No
    ''' announcement data is read here.
    ''' </summary>
    Private Sub m_PrintDocument5_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles m_PrintDocument5.PrintPage
        Dim wlinha As Integer
        Dim w_print_x, w_print_y, wdefeito, lMarginLeft, lMarginTop, lMarginRight, lMarginBottom As Single
        Dim linesPerPage As Single = 0
        Dim count As Integer = 0
        Dim countpage As Integer = 0
        Dim wEvento, wGrupo, wPor, wTema As String

        Dim linepen As Pen
        Dim textFont As Font
        Dim monoFont As Font
        Dim textBoldFontTitulo As Font
        Dim textBoldFont As Font
        Dim textBoldFont2 As Font

        lMarginLeft = e.MarginBounds.Left + 10
        lMarginTop = e.MarginBounds.Top + 10
        lMarginRight = e.MarginBounds.Right - 20
        lMarginBottom = e.MarginBounds.Bottom

        linepen = New Pen(Color.Black, 1)

        w_print_x = 40

        textBoldFont = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold)
        textBoldFontTitulo = New System.Drawing.Font("Tahoma", 16, FontStyle.Bold)
        textBoldFont2 = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)
        monoFont = New System.Drawing.Font("Arial", 7)
        textFont = New System.Drawing.Font("Comic Sans MS", 8)

        count = 10
        ' Starts at 70 because the "DESOBRIGAÇÕES" heading is drawn at the fixed y of 70. Its five
        ' blank lines then fall at 100, 130, 160, 190 and 220.
        wlinha = 70

        e.Graphics.DrawString("Ata Sacramental " & txtUnidade.Text, textBoldFontTitulo,
                                Brushes.Black, w_print_x + 140, 25, New StringFormat)

        If CBConferencia.Checked Then
            e.Graphics.DrawString("(Conferência da Ala)", textFont,
                                  Brushes.Black, w_print_x + 240, 50, New StringFormat)
        End If

        e.Graphics.DrawString("___/___/___", textBoldFont2,
                            Brushes.Black, w_print_x + 580, 30, New StringFormat)

        e.Graphics.DrawString("DESOBRIGAÇÕES", textBoldFont2,
                                Brushes.Black, w_print_x + 10, 70, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("____________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("____________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("____________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("____________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("____________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        ' Traced from 220: this heading lands at 250. The four blank/"DESIGNADO POR" pairs then
        ' run from 280 to 490, 30 apart.
        e.Graphics.DrawString("APOIOS/AVANÇAMENTOS", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("_________________________________________________________________________________________", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)
        ' At a conference, one extra line is printed at 520. That shifts the hymn, speaker and
        ' closing sections below it down by 30.
        If CBConferencia.Checked Then
            wlinha = wlinha + 30

            e.Graphics.DrawString("* * * * * Apoios da Liderança Geral e Local da Igreja * * * * *", textBoldFont2,
                                        Brushes.Black, w_print_x + 10, wlinha, New StringFormat)
        End If

        wlinha = wlinha + 30

        e.Graphics.DrawString("Hino Sacramental: __________________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Sacramento abençoado por: _______________________________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("ORADORES", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("1º Orador: ________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        e.Graphics.DrawString("Tema: ______________________________ ", textBoldFont,
                                    Brushes.Black, w_print_x + 420, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("2º Orador: ________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        e.Graphics.DrawString("Tema: ______________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 420, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Hino Especial: __________________________________________________ ", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Último Orador: __________________________________________________ ", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Hino de Encerramento: __________________________________________________ ", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Oração de Encerramento: _________________________________________________ ", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Pósludio: __________________________________________________ ", textFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("Membros que faltaram na Reunião/Observações", textBoldFont2,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        ' The blank lines for absent members use the bold font, unlike the other blank lines on
        ' this sheet.
        e.Graphics.DrawString("________________________________________________________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("________________________________________________________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("________________________________________________________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("________________________________________________________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("________________________________________________________________________________________", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)


        ' Together with the next addition this leaves a 70-point gap before "Aulas do Domingo".
        wlinha = wlinha + 40
        If cmbSacerdocio.Text <> "Dia da Semana" Then
        End If
        wlinha = wlinha + 30

        e.Graphics.DrawString("Aulas do Domingo", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        wlinha = wlinha + 30

        e.Graphics.DrawString("1º e 3º --> Escola Dominical / 2º e 4º --> Sacerdócio e Soc de Socorro / 5º --> Treinamento do Bispado", textBoldFont,
                                    Brushes.Black, w_print_x + 10, wlinha, New StringFormat)

        ' The logo on this sheet goes near the top-right, at (630, 50), scaled to 100 by 80,
        ' instead of beside the title as on the first sheet.
        e.Graphics.DrawImage(My.Resources._6261_64x64, 630, 50, 100, 80)

    End Sub

    ''' <summary>
    ''' Choosing "Voto de Plena Aceitação" fills txtOrdPor with the fixed text "Apoio da
    ''' Congregação" and hides it, so any reader of txtOrdPor.Text gets that value. Choosing
    ''' anything else empties the box and shows it again for typed input.
    ''' </summary>
    Private Sub cmbOrdena_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbOrdena.SelectedValueChanged
        If cmbOrdena.Text = "Voto de Plena Aceitação" Then
            Label33.Text = "* * O apoio é feito pela congregação. * *"
            txtOrdPor.Text = "Apoio da Congregação"
            txtOrdPor.Visible = False
        Else
            Label33.Text = "Por.."
            txtOrdPor.Clear()
            txtOrdPor.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the announcement table each time the start date changes. It loads the stake file,
    ''' plus the ward file for unit type "A", binds the table to dgvAnuncios, calls CarregaGrid, and
    ''' then removes grid rows outside the dtpInicio to dtpFim range.
    ''' </summary>
    Private Sub dtpInicio_ValueChanged(sender As Object, e As EventArgs) Handles dtpInicio.ValueChanged
        Dim wreg As Object
        ' A fresh table is created on every change, so earlier rows and earlier deletions are
        ' discarded. The five columns are added by name only, so they hold strings, and ReadXml
        ' fills them by matching those names.
        DTAnuncios = New System.Data.DataTable("Registro")
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")
        Dim DeleteException, intervaloexception As Exception

        ' The stake file is named from the trimmed text of Form1.lblEstaca followed by
        ' "Registro.xml", in the application's startup folder.
        If (System.IO.File.Exists(Application.StartupPath() & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")) Then
            Try
                DTAnuncios.ReadXml(Application.StartupPath() & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch ex As Exception
                ' A stake file that exists but is empty is written with the table's five empty
                ' columns; one that holds something else is left as it is.
                If FileLen(Application.StartupPath() & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath() & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try
            dgvAnuncios.DataSource = DTAnuncios
            ' For unit type "A", the ward file, named from Form1.lblNumero, is read into the same
            ' table after the stake rows. The grid then shows stake and ward announcements
            ' together.
            If Form1.wTipUnidade = "A" Then
                If (System.IO.File.Exists(Application.StartupPath() & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")) Then
                    Try
                        DTAnuncios.ReadXml(Application.StartupPath() & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch ex As Exception
                        ' An empty ward file is written with the table's columns alone, without
                        ' the stake rows the table already holds.
                        If FileLen(Application.StartupPath() & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath() & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try
                End If
                dgvAnuncios.DataSource = DTAnuncios
            End If
        Else
            ' When the stake file is missing, an empty file is created and closed, the user is
            ' told to restart, and Application.Exit is called. Application.Exit returns to its
            ' caller, so the rest of this handler still runs against the empty table.
            System.IO.File.Create(Application.StartupPath() & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath() & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        ' CarregaGrid runs between binding and filtering. Both loops below test whatever rows the
        ' grid holds after it returns.
        Call CarregaGrid()

        ' wdados is reset here because the same field is the row index for both loops and for the
        ' print handler.
        wdados = 0

        '************************
        'LAÇO PARA SELECIONAR DATAS POSTERIORES AO INÍCIO DA OPERAÇÃO
        '***********************

        wreg = dgvAnuncios.RowCount - 1
        ' When a row is deleted, the index is stepped back by one and the row count is re-read.
        ' This makes the row that moves into the deleted position the next one tested, and stops
        ' the loop at the new last row.
        While wdados <= wreg
            ' Rows dated before the start date are dropped. With a start of 01/03, a row dated
            ' 28/02 gives Compare < 0 and is deleted, while a row dated 01/03 gives 0 and stays.
            ' The start date is therefore inclusive when the cell holds no time.
            If Date.Compare(CDate(dgvAnuncios.Rows.Item(wdados).Cells(0).Value), CDate(dtpInicio.Text)) < 0 Then
                Try
                    ' If Delete throws, the empty catch swallows the exception before the
                    ' step-back runs. The loop then moves past that row and leaves it in the grid.
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch DeleteException
                End Try
            End If
            ' The count is taken again after each pass because a successful delete shrinks the
            ' grid.
            wreg = dgvAnuncios.RowCount - 1
            wdados = wdados + 1
        End While

        ' The second pass starts again from the first grid row, because the first pass may have
        ' removed rows and renumbered the ones left.
        wdados = 0

        '************************
        'LAÇO PARA SELECIONAR DATAS ENTRE O INÍCIO E FIM DA OPERAÇÃO
        '***********************

        wreg = dgvAnuncios.RowCount - 1
        While wdados <= wreg
            ' Rows dated after dtpFim are dropped in the same way as above. A row dated exactly on
            ' the end date gives Compare = 0 and stays, so the range includes both of its ends.
            If Date.Compare(CDate(dgvAnuncios.Rows.Item(wdados).Cells(0).Value), CDate(dtpFim.Text)) > 0 Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch intervaloexception
                End Try
            End If
            wreg = dgvAnuncios.RowCount - 1
            wdados = wdados + 1
        End While
    End Sub
End Class
