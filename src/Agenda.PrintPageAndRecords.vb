' Builds the printed meeting agenda from this form and manages the support and ordinance records
' that feed it. The PrintPage handler reads the form's text boxes, radio buttons and grids and
' draws one page, moving a running vertical position, cont, down the page as it adds sections;
' RB1, RB2 or neither picks the layout. The button handlers add a record to a pair of tables and
' save the G table of each pair to an XML file named from Form1.lblNumero in the startup folder.
' The double-click handlers delete the current grid row after a confirmation prompt. The
' form-level counter wdados is the loop index for both the printing loops and the record loops, so
' each loop resets it before use.
Imports System.Drawing.Printing
Partial Public Class Agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole agenda on one page; e.HasMorePages is left unset, so nothing continues onto
    ''' a second page. Most vertical positions follow cont, which each section advances before it
    ''' draws, so adding or removing a section shifts everything below it.
    ''' </summary>
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        Dim TextFont1, TextFont2, TextFont3, TextFont4, TextFont5 As Font
        Dim ItemCount, ItemCountn As Integer
        Dim LineCount As Single = 0.0F
        Dim TotalLines As Single = 0.0F
        Dim PrintLeft, PrintTop, PrintRight, PrintBottom As Single
        Dim Separador As Pen
        Dim cont As Integer

        ItemCount = 0
        ItemCountn = 0
        ' The margin-based positions are computed here, but PrintLeft is then replaced with 40, so
        ' every x offset in this handler counts from 40 units from the page's left edge.
        PrintLeft = e.MarginBounds.Left + 10
        PrintTop = e.MarginBounds.Top + 10
        PrintRight = e.MarginBounds.Right - 20
        PrintBottom = e.MarginBounds.Bottom
        Separador = New Pen(Color.Black, 1)

        PrintLeft = 40
        TextFont1 = New Font("Tahoma", 9, FontStyle.Bold)
        TextFont5 = New Font("Tahoma", 14, FontStyle.Bold)
        TextFont2 = New Font("Tahoma", 10, FontStyle.Bold)
        TextFont3 = New Font("Tahoma", 7)
        TextFont4 = New Font("Tahoma", 8)

        ItemCount = 10
        ' cont starts at 200 unless RB1 sets it to 140 below; after the +10 step that follows the
        ' header, the sections start at 150 with RB1 and at 210 otherwise.
        cont = 200

        ' Select Case True runs the first branch whose condition is True, so RB1 wins over RB2,
        ' and the general header is used only when neither is checked.
        Select Case True
            Case RB1.Checked
                e.Graphics.DrawString("Agenda de Reunião ( " + txtTema.Text + " )", TextFont2, Brushes.Black, PrintLeft + 200, 40, New StringFormat)
                cont = 140
            Case RB2.Checked 'Reunião de Treinamento
                e.Graphics.DrawString("Agenda de Reunião de Treinamento ( " + txtTema.Text + " )", TextFont2, Brushes.Black, PrintLeft + 140, 40, New StringFormat)
            Case Else 'Uma Reunião Geral
                ' The general header puts the theme and Form1's unit label, upper-cased, in the
                ' large 14-point font a little higher on the page, and prints the session text
                ' beneath it.
                e.Graphics.DrawString(txtTema.Text + " " + Form1.lblUnidade.Text.ToUpper, TextFont5, Brushes.Black, PrintLeft + 110, 20, New StringFormat)
                e.Graphics.DrawString(txtSessao.Text, TextFont2, Brushes.Black, PrintLeft + 140, 50, New StringFormat)
        End Select

        ' The date sits at the right at height 50 in every layout.
        e.Graphics.DrawString(dtpData.Text, TextFont2, Brushes.Black, PrintLeft + 590, 50, New StringFormat)

        e.Graphics.DrawString("PRESIDIDA: " + txtPresidida.Text, TextFont1, Brushes.Black, PrintLeft + 140, 75, New StringFormat)
        e.Graphics.DrawString("DIRIGIDA: " + txtDirigida.Text, TextFont4, Brushes.Black, PrintLeft + 20, 100, New StringFormat)
        ' Without RB1 the row at height 130 names the conductor and the organist; with RB1 that
        ' row shows the opening hymn and prayer instead, which is why those two fields are printed
        ' again further down only when RB1 is off.
        If RB1.Checked = False Then
            e.Graphics.DrawString("Regente: " + txtRegente.Text, TextFont1, Brushes.Black, PrintLeft + 20, 130, New StringFormat)
            e.Graphics.DrawString("Organista: " + txtPianista.Text, TextFont1, Brushes.Black, PrintLeft + 380, 130, New StringFormat)
        Else
            e.Graphics.DrawString("Hino: " + txtHinoAbertura.Text, TextFont4, Brushes.Black, PrintLeft + 20, 130, New StringFormat)
            e.Graphics.DrawString("Oração: " + txtPOracao.Text, TextFont4, Brushes.Black, PrintLeft + 390, 130, New StringFormat)
        End If
        ' Label26's current text is the caption of the prelude line, so the printout shows
        ' whatever RB3_Click or other code last set there.
        e.Graphics.DrawString(Label26.Text + " " + txtPreludio.Text, TextFont1, Brushes.Brown, PrintLeft + 20, 155, New StringFormat)
        cont = cont + 10
        ' Worked heights without RB1: the visitors heading at 210, its rule at 230, the
        ' acknowledgements heading at 260 and its rule at 290, then the announcements heading at
        ' 320; with RB1 this block is skipped and the announcements heading lands at 180.
        If RB1.Checked = False Then
            e.Graphics.DrawString("Visitantes/Pesquisadores", TextFont2, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 20
            e.Graphics.DrawString("________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 30
            e.Graphics.DrawString("Reconhecimentos", TextFont2, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 30
            e.Graphics.DrawString("________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
        End If
        cont = cont + 30
        e.Graphics.DrawString("* Anúncios *", TextFont2, Brushes.Blue, PrintLeft + 10, cont, New StringFormat)
        wdados = 0
        Dim a, b, c, d, f As String
        ' Each announcement row is printed 20 units below the previous one, with its five cells at
        ' fixed x offsets; Convert.ToString turns empty cells into empty text, so the length test
        ' below also holds for blank values.
        Do While wdados <= dgvAnuncios.RowCount - 1
            cont = cont + 20
            a = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(0).Value)
            b = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(1).Value)
            c = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(2).Value)
            d = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(3).Value)
            f = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(4).Value)

            ' The text column starts at PrintLeft + 300 and DrawString at a point never wraps.
            ' Cutting to 65 characters keeps the line on the page.
            If f.Length > 65 Then
                f = f.Substring(0, 65)
            End If

            e.Graphics.DrawString(a, TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            e.Graphics.DrawString(b, TextFont4, Brushes.Black, PrintLeft + 80, cont, New StringFormat)
            e.Graphics.DrawString(c, TextFont4, Brushes.Black, PrintLeft + 130, cont, New StringFormat)
            e.Graphics.DrawString(d, TextFont4, Brushes.Black, PrintLeft + 190, cont, New StringFormat)
            e.Graphics.DrawString(f, TextFont4, Brushes.Black, PrintLeft + 300, cont, New StringFormat)

            wdados = wdados + 1
        Loop
        cont = cont + 30
        e.Graphics.DrawString("____________________________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
        If RB1.Checked = False Then
            cont = cont + 40
            e.Graphics.DrawString("Hino de Abertura: " + txtHinoAbertura.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 30
            e.Graphics.DrawString("Oração de Início: " + txtPOracao.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
        End If
        ' RB1 prints a fixed checklist of agenda items followed by ruled lines to write on; when
        ' CheckBox1 is checked, the doctrine line and its "next" field are left out.
        If RB1.Checked = True Then
            If CheckBox1.Checked = False Then
                cont = cont + 40
                e.Graphics.DrawString("( 5 min )Doutrina: " + txtDoutrina.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                e.Graphics.DrawString("Próxima: _____________________", TextFont4, Brushes.Black, PrintLeft + 500, cont, New StringFormat)
            End If
            cont = cont + 30
            e.Graphics.DrawString("* Leitura do Manual; (__________________________________)", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 30
            e.Graphics.DrawString("* Revisão da Ata Anterior;", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)

            cont = cont + 30
            ' The wording of the reports item depends on the first character of Form1.lblUnidade
            ' and on chkAla: only an "E" unit with chkAla unchecked gets the alternative wording.
            ' The label must hold at least one character, because Substring(0, 1) throws on empty
            ' text.
            If Form1.lblUnidade.Text.Substring(0, 1) = "E" Then
                If chkAla.Checked Then
                    e.Graphics.DrawString("* Relato das Organizações;", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                Else
                    e.Graphics.DrawString("* Relato dos Assessores de Ala;", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                End If
            Else
                e.Graphics.DrawString("* Relato das Organizações;", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            End If
            cont = cont + 20
            e.Graphics.DrawString("____________________________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 20
            e.Graphics.DrawString("____________________________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 20
            e.Graphics.DrawString("____________________________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)

            cont = cont + 30
            ' The same unit and chkAla test as the reports item above, here choosing between the
            ' two training headings.
            If Form1.lblUnidade.Text.Substring(0, 1) = "E" Then
                If chkAla.Checked Then
                    e.Graphics.DrawString("* Treinamento do Bispado. ", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                Else
                    e.Graphics.DrawString("* Treinamento da Presidência da Estaca. ", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                End If
            Else
                e.Graphics.DrawString("* Treinamento do Bispado. ", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            End If

            cont = cont + 20
            e.Graphics.DrawString("____________________________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 20
            e.Graphics.DrawString("____________________________________________________________________________________________________________", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)

        End If

        ' With RB1 the support grid is listed only when it has between one and six rows; with more
        ' than six, the whole section is left out, headings included. Both headings print even if
        ' no row matches their type.
        If RB1.Checked Then
            If dgvApoio.RowCount > 0 Then
                If dgvApoio.RowCount <= 6 Then
                    cont = cont + 40
                    e.Graphics.DrawString("Desobrigações", TextFont2, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                    wdados = 0
                    ' The grid is scanned twice: the first pass keeps rows whose column 1 reads
                    ' "Desobrigação" and the second keeps those reading "Apoio". Each matching row
                    ' takes 20 units, and a support row takes 20 more for its "DESIGNADO POR"
                    ' line.
                    Do While wdados <= dgvApoio.RowCount - 1
                        If dgvApoio.Rows(wdados).Cells(1).Value = "Desobrigação" Then
                            cont = cont + 20
                            a = dgvApoio.Rows(wdados).Cells(2).Value
                            b = dgvApoio.Rows(wdados).Cells(3).Value
                            e.Graphics.DrawString(a, TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                            e.Graphics.DrawString(b, TextFont4, Brushes.Black, PrintLeft + 310, cont, New StringFormat)
                        End If
                        wdados = wdados + 1
                    Loop
                    cont = cont + 30
                    e.Graphics.DrawString("Apoios/Avançamentos", TextFont2, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                    wdados = 0
                    Do While wdados <= dgvApoio.RowCount - 1
                        If dgvApoio.Rows(wdados).Cells(1).Value = "Apoio" Then
                            cont = cont + 20
                            a = dgvApoio.Rows(wdados).Cells(2).Value
                            b = dgvApoio.Rows(wdados).Cells(3).Value
                            e.Graphics.DrawString(a, TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                            e.Graphics.DrawString(b, TextFont4, Brushes.Black, PrintLeft + 310, cont, New StringFormat)
                            cont = cont + 20
                            e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
                        End If
                        wdados = wdados + 1
                    Loop
                End If
            End If

            cont = cont + 30
            e.Graphics.DrawString("Assuntos p/Reunião ", TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 30
            e.Graphics.DrawString(txtAssunto.Text, TextFont4, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
        Else

            ' The non-RB1 layout lists six speaker slots, each with the name at offset 10, the
            ' theme at 420 and the time from its combo box at 680, with the special hymn placed
            ' between the third and fourth slots.
            cont = cont + 30
            e.Graphics.DrawString("ORADORES", TextFont2, Brushes.Black, PrintLeft + 10, cont, New StringFormat)

            cont = cont + 30
            e.Graphics.DrawString("1º Orador: " + txt1Orador.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            e.Graphics.DrawString("Tema: " + txtT1Orador.Text, TextFont4, Brushes.Black, PrintLeft + 420, cont, New StringFormat)
            e.Graphics.DrawString(cmbTempo1.Text, TextFont4, Brushes.Black, PrintLeft + 680, cont, New StringFormat)

            cont = cont + 30
            e.Graphics.DrawString("2º Orador: " + txt2Orador.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            e.Graphics.DrawString("Tema: " + txtT2Orador.Text, TextFont4, Brushes.Black, PrintLeft + 420, cont, New StringFormat)
            e.Graphics.DrawString(cmbTempo2.Text, TextFont4, Brushes.Black, PrintLeft + 680, cont, New StringFormat)

            cont = cont + 30
            e.Graphics.DrawString("3º Orador: " + txt3Orador.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            e.Graphics.DrawString("Tema: " + txtT3Orador.Text, TextFont4, Brushes.Black, PrintLeft + 420, cont, New StringFormat)
            e.Graphics.DrawString(cmbTempo3.Text, TextFont4, Brushes.Black, PrintLeft + 680, cont, New StringFormat)

            cont = cont + 40
            e.Graphics.DrawString("Hino Especial: " + txtHinoE.Text, TextFont2, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            cont = cont + 40
            e.Graphics.DrawString("4º Orador: " + txt4Orador.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            e.Graphics.DrawString("Tema: " + txtT4Orador.Text, TextFont4, Brushes.Black, PrintLeft + 420, cont, New StringFormat)
            e.Graphics.DrawString(cmbTempo4.Text, TextFont4, Brushes.Black, PrintLeft + 680, cont, New StringFormat)

            cont = cont + 30
            e.Graphics.DrawString("5º Orador: " + txt5Orador.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            e.Graphics.DrawString("Tema: " + txtT5Orador.Text, TextFont4, Brushes.Black, PrintLeft + 420, cont, New StringFormat)
            e.Graphics.DrawString(cmbTempo5.Text, TextFont4, Brushes.Black, PrintLeft + 680, cont, New StringFormat)

            cont = cont + 30
            e.Graphics.DrawString("Último Orador: " + txt6Orador.Text, TextFont1, Brushes.Black, PrintLeft + 10, cont, New StringFormat)
            e.Graphics.DrawString("Tema: " + txtT6Orador.Text, TextFont4, Brushes.Black, PrintLeft + 420, cont, New StringFormat)
            e.Graphics.DrawString(cmbTempo6.Text, TextFont4, Brushes.Black, PrintLeft + 680, cont, New StringFormat)
        End If
        cont = cont + 30
        ' The closing hymn, prayer and postlude are drawn at fixed heights 1010, 1040 and 1070
        ' rather than at cont, so they stay at the foot of the page however long the sections
        ' above run; the cont increments around them do not move them.
        e.Graphics.DrawString("Hino de Encerramento: " + txtUHino.Text, TextFont1, Brushes.Black, PrintLeft + 10, 1010, New StringFormat)
        cont = cont + 30
        e.Graphics.DrawString("Oração de Encerramento: " + txtOFinal.Text, TextFont1, Brushes.Black, PrintLeft + 10, 1040, New StringFormat)
        If RB1.Checked = False Then
            cont = cont + 30
            e.Graphics.DrawString("Pósludio: " + txtPosludio.Text, TextFont4, Brushes.Black, PrintLeft + 10, 1070, New StringFormat)
        End If
        LineCount = ((e.MarginBounds.Height / TextFont4.GetHeight(e.Graphics)) - 10)

        ItemCount += 1
        TotalLines += 20.0
        TotalLines += 20.0
        ItemCount += 1

        ' The logo is drawn last, in a fixed 90 by 70 box near the top left, and is chosen by the
        ' same RB1, RB2 or else rule as the header, so it paints over anything already drawn in
        ' that box.
        If RB1.Checked = True Then
            e.Graphics.DrawImage(My.Resources.Reuniao, 50, 30, 90, 70)
        Else
            If RB2.Checked = True Then
                e.Graphics.DrawImage(My.Resources.treinamento, 50, 30, 90, 70)
            Else
                e.Graphics.DrawImage(My.Resources.Conferencia, 50, 30, 90, 70)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one support record to both DTApoioG and DTApoio, but only when txtChamado has more than
    ''' two characters; otherwise a message asks for all fields. In either case the input boxes are
    ''' cleared, DTApoioG is written to its XML file and the grids are reloaded.
    ''' </summary>
    Private Sub btnApoios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApoios.Click

        If txtChamado.Text.Length > 2 Then
            Dim linhaG As DataRow = DTApoioG.NewRow
            ' The date comes from dtpDtApoio, is parsed by CDate under the current culture and is
            ' stored as day/month/year text.
            linhaG("data") = Format(CDate(dtpDtApoio.Text), "dd/MM/yyyy")
            linhaG("tipo") = cmbApoio.Text
            linhaG("nome") = txtMembApoio.Text
            linhaG("chamado") = txtChamado.Text
            DTApoioG.Rows.Add(linhaG)
            dgvApoioG.Refresh()
            Dim linha As DataRow = DTApoio.NewRow
            linha("data") = Format(CDate(dtpDtApoio.Text), "dd/MM/yyyy")
            linha("tipo") = cmbApoio.Text
            linha("nome") = txtMembApoio.Text
            linha("chamado") = txtChamado.Text
            DTApoio.Rows.Add(linha)
            dgvApoio.Refresh()

        Else
            MsgBox("Preencha todos os campos!")
        End If
        txtMembApoio.Clear()
        txtChamado.Clear()
        txtMembApoio.Focus()
        ' The file name is Form1.lblNumero's text followed by "Apoio.xml" in the application
        ' folder, so each number value has its own file; only DTApoioG is saved.
        DTApoioG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")

        CarregaGrid3()
        ' After the reload, every row in dgvApoio whose date cell differs from dtpData is deleted,
        ' so that grid, which the print handler reads, keeps only the records of the meeting date;
        ' each date cell must parse with CDate.
        wdados = 0
        Dim ultimo As Object = dgvApoio.RowCount - 1
        Do While wdados <= ultimo
            If Date.Compare(CDate(dgvApoio.Rows(wdados).Cells(0).Value), CDate(dtpData.Text)) <> 0 Then

                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    ' A deleted row drops out of the grid and the next row moves into its index,
                    ' so the index steps back to re-examine the same position after the increment
                    ' below. If Delete throws, that row stays and the loop moves past it.
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If

            ' ultimo is re-read on every pass because each deletion shortens the grid; with a
            ' fixed bound the loop would index past the last row.
            ultimo = dgvApoio.RowCount - 1
            wdados = wdados + 1
        Loop
    End Sub

    ''' <summary>
    ''' Adds an ordinance record dated from dtpData to both DTOrdenaG and DTOrdena when txtMembro
    ''' has more than two characters, with "por" left empty. As with supports, the box is cleared,
    ''' DTOrdenaG is saved to lblNumero plus "Ordena.xml" and the grids are reloaded even when the
    ''' check fails.
    ''' </summary>
    Private Sub btnConfOrde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfOrde.Click
        If txtMembro.Text.Length > 2 Then
            Dim linhaG As DataRow = DTOrdenaG.NewRow
            linhaG("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
            linhaG("ordenanca") = cmbOrdena.Text
            linhaG("nome") = txtMembro.Text
            linhaG("por") = ""
            DTOrdenaG.Rows.Add(linhaG)
            dgvOrdenaG.Refresh()
            Dim linha As DataRow = DTOrdena.NewRow
            linha("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
            linha("ordenanca") = cmbOrdena.Text
            linha("nome") = txtMembro.Text
            linha("por") = ""
            DTOrdena.Rows.Add(linha)
            dgvOrdena.Refresh()

        Else
            MsgBox("Preencha todos os campos!")
        End If
        txtMembro.Clear()
        txtMembro.Focus()
        DTOrdenaG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
        CarregaGrid2()
        CarregaGrid6()
    End Sub

    ''' <summary>
    ''' Deletes the current row of dgvOrdenaG through its bound DataRowView after a Yes/No prompt,
    ''' then saves DTOrdenaG back to its XML file. Any exception, not only a missing row, shows the
    ''' nothing-to-delete message, and CarregaGrid2 and CarregaGrid6 run afterwards whatever the
    ''' outcome.
    ''' </summary>
    Private Sub dgvOrdenaG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvOrdenaG.DoubleClick
        Dim a As Integer


        Try
            ' With no current row, CurrentRow is Nothing, the access throws, and the catch reports
            ' that there is nothing to delete.
            a = MessageBox.Show("Deseja excluir o registro? " & dgvOrdenaG.CurrentRow.Cells(0).Value, "Excluir Registro", MessageBoxButtons.YesNo)
            If a = DialogResult.Yes Then
                CType(dgvOrdenaG.CurrentRow.DataBoundItem, DataRowView).Delete()
                MessageBox.Show("Registro excluído com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DTOrdenaG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            End If
        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try
        CarregaGrid2()
        CarregaGrid6()
    End Sub

    ''' <summary>
    ''' Follows the same steps as dgvOrdenaG_DoubleClick for the support grid: the prompt shows the
    ''' row's first cell, DTApoioG is saved to the "Apoio.xml" file, and CarregaGrid3 and
    ''' CarregaGrid7 run afterwards.
    ''' </summary>
    Private Sub dgvApoioG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvApoioG.DoubleClick
        Dim a As Integer


        Try
            a = MessageBox.Show("Deseja excluir o registro? " & dgvApoioG.CurrentRow.Cells(0).Value, "Excluir Registro", MessageBoxButtons.YesNo)
            If a = DialogResult.Yes Then
                CType(dgvApoioG.CurrentRow.DataBoundItem, DataRowView).Delete()
                MessageBox.Show("Registro excluído com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DTApoioG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            End If
        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try
        CarregaGrid3()
        CarregaGrid7()
    End Sub

    ''' <summary>
    ''' Deletes an announcement row after confirmation and uses the meeting date as the caption of
    ''' the success message; this handler writes no file and reloads no grid.
    ''' </summary>
    Private Sub dgvAnuncios_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAnuncios.DoubleClick
        Dim a As Integer
        Try
            a = MessageBox.Show("Deseja excluir o registro? " & dgvAnuncios.CurrentRow.Cells(0).Value, "Excluir Registro", MessageBoxButtons.YesNo)
            If a = DialogResult.Yes Then
                CType(dgvAnuncios.CurrentRow.DataBoundItem, DataRowView).Delete()
                MessageBox.Show("Registro excluído com sucesso", Me.dtpData.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try
    End Sub
    ''' <summary>
    ''' Switches the form to the layout the print handler uses when neither RB1 nor RB2 is checked:
    ''' it sets the colour, a label's text and the picture, and shows the session label and box
    ''' whose text appears under that printout's header.
    ''' </summary>
    Private Sub RB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB3.Click
        Me.BackColor = Color.LightSteelBlue
        Label31.Text = "Numero"

        PicReuniao.Image = My.Resources.Conferencia
        ' The tab swap runs only when the selected tab's text is not "Oradores/Hinos"; the test
        ' looks only at the selected tab, not at whether TabPage4 is already in the control. The
        ' prelude label and the postlude box are reset in the same step.
        If TabControl2.SelectedTab.Text <> "Oradores/Hinos" Then
            TabControl2.TabPages.Add(TabPage4) ''Oradores/Hinos
            TabControl2.TabPages.Remove(TabPage5)
            Label26.Text = "Preludio:"
            Label25.Visible = True
            txtPosludio.Visible = True
        End If
        Label32.Visible = True
        txtSessao.Visible = True

    End Sub

End Class
