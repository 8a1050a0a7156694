' Loads announcement records for a date range into a grid and prints a one-page priesthood meeting
' sheet from them. Changing the end date rebuilds a five-column table from one or two XML registry
' files in the executable's folder and binds it to dgvAnuncios. It then deletes, in memory only,
' every row dated before dtpInicio or after dtpFim, so the start date must already be set when the
' end date changes. The print handler reads the remaining grid rows together with cmbSacerdocio,
' Label35 and the text boxes. The double-click handler builds a fresh PrintDocument and either
' prints it at once or previews it. The field wdados serves as the row index for both the filter
' loops and the print loop, and each loop resets it to 0.
Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    Private Sub dtpFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFim.ValueChanged

        ' A fresh table replaces any earlier one each time the end date changes, so rows removed
        ' by an earlier filter come back from the files. Columns.Add with only a name creates
        ' String columns, which is why the dates are converted with CDate below.
        DTAnuncios = New DataTable("Registro")
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")
        ' The path is the executable's folder plus the trimmed text of Form1.lblEstaca plus
        ' Registro.xml. For example, a label reading " 123 " gives 123Registro.xml.
        If IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") Then

            Try
                DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch
                ' If the file is empty, it is written with the table's empty schema; one that
                ' cannot be parsed is left as it is.
                If FileLen(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try
            dgvAnuncios.DataSource = DTAnuncios

            ' For a unit whose type is "A", the file named after Form1.lblNumero is read into the
            ' same table. With no primary key, its rows are appended to those from the lblEstaca
            ' file, and both sets show in one grid.
            If Form1.wTipUnidade = "A" Then
                If IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") Then
                    Try
                        DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch
                        ' An empty second file receives the schema of an empty clone, so the rows
                        ' already loaded from the first file are not copied into it.
                        If FileLen(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try
                End If
                dgvAnuncios.DataSource = DTAnuncios
            End If

        Else

            ' When the lblEstaca file is missing, an empty one is created and closed at once to
            ' release its handle. On the next start, that empty file reaches the zero-length
            ' branch above, which writes the table schema into it.
            IO.File.Create(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()

        End If

        CarregaGrid()

        wdados = 0
        ' This pass removes rows dated before the start date; a row dated exactly on it stays.
        ' Delete marks the row Deleted, which takes it out of the bound view, so the later rows
        ' move up by one. The decrement keeps the index on the row that moved into the gap. For
        ' example, with rows 0, 1 and 2, deleting row 1 sends the index from 1 to 0 and back to 1,
        ' so the former row 2 is checked next. A failed delete is swallowed and the index simply
        ' moves on.
        While wdados <= dgvAnuncios.RowCount - 1
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados -= 1
                Catch ex As Exception
                End Try
            End If
            wdados += 1
        End While

        wdados = 0
        ' The same pass runs against the end date; a row dated exactly on dtpFim stays. Both
        ' passes convert the values with CDate under the current culture, so a cell that does not
        ' parse as a date raises an error here.
        While wdados <= dgvAnuncios.RowCount - 1
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados -= 1
                Catch ex As Exception

                End Try
            End If
            wdados += 1
        End While

    End Sub
    Private Sub CBConferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBConferencia.Click
        ' The whole form's background color reflects the checkbox state.
        If CBConferencia.Checked Then
            Me.BackColor = Color.LightSteelBlue
        Else
            Me.BackColor = Color.Silver
        End If
    End Sub
    Private Sub cmbSacerdocio_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSacerdocio.SelectedValueChanged
        ' The match is on the exact combo text. Any other text, including empty text, gives the
        ' third caption. Label35's caption is printed beside the combo text on the sheet.
        If cmbSacerdocio.Text = "1º e 3º Domingo" Then
            Label35.Text = "Escola Dominical"
        ElseIf cmbSacerdocio.Text = "2º e 4º Domingo" Then
            Label35.Text = "Soc. Soc./Moças e Quóruns do Sacerdócio:"
        Else
            Label35.Text = "Aula do Bispado:"
        End If
    End Sub
    ''' <summary>
    ''' The whole sheet is drawn at fixed coordinates on a single page. HasMorePages is never set,
    ''' so each render ends after one page, and all announcements, however many, are placed on that
    ''' page.
    ''' </summary>
    Private Sub m_PrintDocument6_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument6.PrintPage

        Dim copiaLinhas As Single = 0.0
        Dim longestLine As Single = 0.0
        Dim I As Integer = 0
        Dim Y As Integer = 0
        Dim leftMargin As Single
        Dim topMargin As Single
        Dim rightMargin As Single
        Dim bottomMargin As Single

        leftMargin = e.MarginBounds.Left + 10
        topMargin = e.MarginBounds.Top + 10
        rightMargin = e.MarginBounds.Right - 20
        bottomMargin = e.MarginBounds.Bottom

        Dim framePen As New Pen(Color.Black, 1)
        ' The left margin taken from MarginBounds is overwritten with a fixed 40. Page setup
        ' margins therefore move only the right edge (MarginBounds.Right - 20), where the
        ' horizontal rules end.
        leftMargin = 40
        Dim fontCorpo As New Font("Tahoma", 9, FontStyle.Bold)
        Dim fontCabec As New Font("Tahoma", 16, FontStyle.Bold)
        Dim fontTit As New Font("Tahoma", 10, FontStyle.Bold)
        Dim fontFoot As New Font("Tahoma", 7)
        Dim fontCorpoNorm As New Font("Tahoma", 8)
        I = 10
        Y = 150
        e.Graphics.DrawString("Reunião do Sacerdócio " & Form1.lblUnidade.Text, fontCabec, Brushes.Black, leftMargin + 100, 25, New StringFormat)
        e.Graphics.DrawString(dtpData.Text, fontTit, Brushes.Black, leftMargin + 580, 30, New StringFormat)

        ' Text shorter than four characters counts as blank and prints a line to fill in by hand.
        ' The same rule applies to txtDirigida and txtAulaSacer.
        If txtPresidida.Text.Length < 4 Then e.Graphics.DrawString("PRESIDIDA: ____________________________________________", fontCorpo, Brushes.Black, leftMargin + 100, 70, New StringFormat) Else e.Graphics.DrawString("PRESIDIDA: " & txtPresidida.Text, fontCorpo, Brushes.Black, leftMargin + 100, 70, New StringFormat)
        e.Graphics.DrawString("Frequencia: ________", fontCorpo, Brushes.Black, leftMargin + 580, 70, New StringFormat)
        If txtDirigida.Text.Length < 4 Then e.Graphics.DrawString("DIRIGIDA: ______________________________________________", fontCorpo, Brushes.Black, leftMargin + 100, 100, New StringFormat) Else e.Graphics.DrawString("DIRIGIDA: " & txtDirigida.Text, fontCorpo, Brushes.Black, leftMargin + 100, 100, New StringFormat)
        e.Graphics.DrawLine(framePen, leftMargin + 10, 120, rightMargin, 120)

        e.Graphics.DrawString("Visitantes/Pesquisadores", fontTit, Brushes.Black, leftMargin + 10, 150, New StringFormat)
        ' Y starts at 150 with the visitors heading, so the two blank lines fall at 180 and 210
        ' and the announcements heading falls at 240.
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)

        Y += 30
        e.Graphics.DrawString("ANÚNCIOS", fontTit, Brushes.Blue, leftMargin + 10, Y, New StringFormat)

        ' Starts from the first row on each render, the preview's and the printer's alike. Each
        ' row moves down 20 units.
        wdados = 0
        ' Only the grid rows that survived the date filter are printed. The first row sits at 260
        ' and each following row 20 lower, so with 3 rows the last one sits at 300. Longer event
        ' text is cut to its first 65 characters.
        While wdados <= dgvAnuncios.RowCount - 1
            Y += 20
            Dim data As String = CStr(dgvAnuncios.Rows(wdados).Cells(0).Value)
            Dim hora As String = CStr(dgvAnuncios.Rows(wdados).Cells(1).Value)
            Dim organizacao As String = CStr(dgvAnuncios.Rows(wdados).Cells(2).Value)
            Dim alaestaca As String = CStr(dgvAnuncios.Rows(wdados).Cells(3).Value)
            Dim evento As String = CStr(dgvAnuncios.Rows(wdados).Cells(4).Value)
            If evento.Length > 65 Then evento = evento.Substring(0, 65)
            e.Graphics.DrawString(data, fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
            e.Graphics.DrawString(hora, fontCorpoNorm, Brushes.Black, leftMargin + 80, Y, New StringFormat)
            e.Graphics.DrawString(organizacao, fontCorpoNorm, Brushes.Black, leftMargin + 130, Y, New StringFormat)
            e.Graphics.DrawString(alaestaca, fontCorpoNorm, Brushes.Black, leftMargin + 190, Y, New StringFormat)
            e.Graphics.DrawString(evento, fontCorpoNorm, Brushes.Black, leftMargin + 300, Y, New StringFormat)
            wdados += 1
        End While
        Y += 30
        e.Graphics.DrawString("_______________________________________________________________________________________________", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 40
        ' The combo text and Label35's caption print together here;
        ' cmbSacerdocio_SelectedValueChanged keeps the two in step.
        e.Graphics.DrawString(cmbSacerdocio.Text & " ( " & Label35.Text & " )", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        e.Graphics.DrawString(" Aula dada por: _________________________________", fontCorpoNorm, Brushes.Black, leftMargin + 410, Y, New StringFormat)

        Y += 30
        If txtAulaSacer.Text.Length < 4 Then e.Graphics.DrawString("____________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat) Else e.Graphics.DrawString(txtAulaSacer.Text, fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("Oração de Encerramento: ____________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)

        Y += 30
        e.Graphics.DrawLine(framePen, leftMargin + 10, Y, rightMargin, Y)

        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)

        Y += 40
        e.Graphics.DrawString("Designações para próxima Semana", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)

        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("________________________________________________________________________________________", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)

        Y += 40
        e.Graphics.DrawString("Pontos a serem discutidos nas reuniões do Quórum/Grupo. (Manual 2 Item 7.7.2)", fontCorpo, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 30
        e.Graphics.DrawString("1. Planejar meios de fortalecer os membros do quórum ou do grupo(inclusive os élderes em perspectiva) e suas respectivas famílias.", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 20
        e.Graphics.DrawString("2. Ler e discutir passagens das escrituras e ensinamentos dos líderes da Igreja relacionados às responsabilidades dos líderes do sacerdócio.", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 20
        e.Graphics.DrawString("3. Discutir as responsabilidades e o desempenho dos mestres familiares e planejar meios de melhorá-lo.", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 20
        e.Graphics.DrawString("4. Discutir o ensino do evangelho nas reuniões do quórum ou do grupo e planejar meios de melhorá-lo.", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 20
        e.Graphics.DrawString("5. Apresentar relatório das designações dadas na reunião do conselho da ala.", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)
        Y += 20
        e.Graphics.DrawString("6. Planejar meios de desenvolver união no quórum ou no grupo, incluindo a prestação de serviço e outras atividades do quórum ou do grupo.", fontCorpoNorm, Brushes.Black, leftMargin + 10, Y, New StringFormat)

        copiaLinhas = (e.MarginBounds.Height / fontCorpoNorm.GetHeight(e.Graphics)) - 10
        I += 1
        ' longestLine starts at 0, so this top rule is drawn at y 20, just above the header text
        ' at 25, and runs from 50 to the right edge.
        longestLine = longestLine + 20
        'linha do topo
        e.Graphics.DrawLine(framePen, leftMargin + 10, longestLine, rightMargin, longestLine)

        longestLine = longestLine + 20
        I += 1

        ' The icon is drawn last, at 50,30 with a size of 90 by 70. It fills the space left of the
        ' title, which begins at 140.
        e.Graphics.DrawImage(My.Resources.Office_Client_Male_Dark_icon, 50, 30, 90, 70)

    End Sub

    Private Sub PicSacerdocio_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicSacerdocio.DoubleClick

        ' The shared row index and the page counter are reset before a new job. The print handler
        ' also resets wdados on its own.
        wdados = 0
        paginaAtual = 1

        Dim imprimir = MessageBox.Show("Deseja Realmente Imprimir? ", "Reunião do Sacerdócio", MessageBoxButtons.YesNo)
        Select Case imprimir
            Case DialogResult.Yes
                ' A new PrintDocument is created on each double-click. Because m_PrintDocument6 is
                ' bound with Handles, assigning it moves the PrintPage handler to the new
                ' instance. Landscape is set to False both on the printer defaults and in the page
                ' setup dialog, so the dialog opens in portrait.
                m_PrintDocument6 = New System.Drawing.Printing.PrintDocument
                PrintPreviewDialog1.Text = "Vizualizando Impressão"
                m_PrintDocument6.PrinterSettings.DefaultPageSettings.Landscape = False
                PrintPreviewDialog1.Document = m_PrintDocument6
                PageSetupDialog1.Document = m_PrintDocument6
                PageSetupDialog1.PageSettings.Landscape = False
                ' The dialog's result is not read, so the job continues after either OK or Cancel,
                ' using whatever settings the dialog holds.
                PageSetupDialog1.ShowDialog()

                ' Yes sends the document straight to the printer without showing a preview.
                m_PrintDocument6.Print()
            Case Else
                m_PrintDocument6 = New System.Drawing.Printing.PrintDocument
                PrintPreviewDialog1.Text = "Vizualizando Impressão"
                m_PrintDocument6.PrinterSettings.DefaultPageSettings.Landscape = False
                PrintPreviewDialog1.Document = m_PrintDocument6
                PageSetupDialog1.Document = m_PrintDocument6
                PageSetupDialog1.PageSettings.Landscape = False
                PageSetupDialog1.ShowDialog()


                ' No prepares the same document and only previews it. The preview renders through
                ' the same PrintPage handler, which starts again from the first grid row.
                PrintPreviewDialog1.ShowDialog()
        End Select



    End Sub

End Class
