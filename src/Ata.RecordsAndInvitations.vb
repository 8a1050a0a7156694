' These handlers belong to the Ata form. They record support assignments and ordinances, delete
' rows from the saved tables, rebuild the meeting-record table for the chosen date, and print
' speaker invitations and blank records. Each new support or ordinance entry goes into a pair of
' tables, DTApoioG/DTApoio or DTOrdenaG/DTOrdena, but only the G table is written to XML. Every
' saved file is named with the application folder plus Form1.lblNumero.Text as a prefix. After
' each change the XML is written first and the CarregaGrid routines run afterwards. Printing
' reuses PrintPreviewDialog1 and PageSetupDialog1, pointing them at a freshly created
' m_PrintDocument3, 4 or 5 on every click.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Ata
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the date picker, cmbApoio, txtMembApoio and txtChamado into one new row in each of
    ''' DTApoioG and DTApoio, with identical values. The length check on txtChamado is the only
    ''' validation, so an empty member name is accepted.
    ''' </summary>
    Private Sub btnApoios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApoios.Click
        ' Entries of two characters or fewer are rejected. The clear, save and reload below run on
        ' both branches, so a rejected entry still rewrites Apoio.xml with the unchanged table.
        If txtChamado.Text.Length > 2 Then
            ' The G table is the one persisted to Apoio.xml below. The matching DTApoio row only
            ' exists in memory.
            Dim linhaG As DataRow = DTApoioG.NewRow

            ' CDate parses the picker text using the current culture, and Format then rewrites it
            ' as a two-digit day, two-digit month and four-digit year. The date is therefore
            ' stored as text in one fixed shape. If the picker text cannot be parsed, an exception
            ' is thrown before any row is added.
            linhaG("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
            linhaG("tipo") = cmbApoio.Text
            linhaG("nome") = txtMembApoio.Text
            linhaG("chamado") = txtChamado.Text
            DTApoioG.Rows.Add(linhaG)
            dgvApoioG.Refresh()

            Dim linha As DataRow = DTApoio.NewRow

            linha("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
            linha("tipo") = cmbApoio.Text
            linha("nome") = txtMembApoio.Text
            linha("chamado") = txtChamado.Text
            DTApoio.Rows.Add(linha)
            dgvApoio.Refresh()
        Else
            MsgBox("Preencha todos os campos!")
        End If

        ' These clears run after a rejected entry too, so the user must retype both fields.
        txtMembApoio.Clear()
        txtChamado.Clear()
        txtMembApoio.Focus()

        ' The path is the startup folder plus the lblNumero text plus "Apoio.xml". A different
        ' number on Form1 therefore reads and writes a different file. The file is written before
        ' CarregaGrid3 is called.
        DTApoioG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
        CarregaGrid3()
    End Sub

    ''' <summary>
    ''' Works the same way as the support button, but for ordinances. Only txtMembro must be longer
    ''' than two characters, so txtOrdPor may be empty. The row goes into both DTOrdenaG and
    ''' DTOrdena, and the clear, save and reload run whether or not the entry was accepted.
    ''' </summary>
    Private Sub btnConfOrde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfOrde.Click
        If txtMembro.Text.Length > 2 Then
            Dim linhaG As DataRow = DTOrdenaG.NewRow
            linhaG("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
            linhaG("ordenanca") = cmbOrdena.Text
            linhaG("nome") = txtMembro.Text
            linhaG("por") = txtOrdPor.Text
            DTOrdenaG.Rows.Add(linhaG)
            dgvOrdenaG.Refresh()

            Dim linha As DataRow = DTOrdena.NewRow
            linha("data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
            linha("ordenanca") = cmbOrdena.Text
            linha("nome") = txtMembro.Text
            linha("por") = txtOrdPor.Text
            DTOrdena.Rows.Add(linha)
            dgvOrdena.Refresh()
        Else
            MsgBox("Preencha todos os campos!")
        End If

        txtMembro.Clear()
        txtOrdPor.Clear()
        txtMembro.Focus()

        ' Only DTOrdenaG reaches Ordena.xml. The file is written before CarregaGrid2 and
        ' CarregaGrid6 run.
        DTOrdenaG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")

        CarregaGrid2()
        CarregaGrid6()
    End Sub

    ''' <summary>
    ''' Asks before deleting the current meeting record, then saves DTAtasG. Whatever the answer,
    ''' and even after an error, it then rebuilds DTAtas from Atas.xml and keeps only the rows dated
    ''' like the picker.
    ''' </summary>
    Private Sub dgvG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvG.DoubleClick
        Try
            ' When the grid has no current row, CurrentRow is Nothing. Reading Cells then throws,
            ' and the Catch shows the "no items" message instead. MessageBox.Show returns a
            ' DialogResult, and DialogResult.Yes has the same value, 6, as vbYes, so the
            ' comparison works.
            Dim Result As Integer = MessageBox.Show("Deseja excluir o registro? " & dgvG.CurrentRow.Cells(0).Value, "Excluir Registro", MessageBoxButtons.YesNo)
            If Result = vbYes Then

                ' DataRowView.Delete marks the underlying DataRow as deleted, and WriteXml leaves
                ' deleted rows out of the file.
                CType(dgvG.CurrentRow.DataBoundItem, DataRowView).Delete()
                txtPresidida.Focus()
                MessageBox.Show("Registro excluído com sucesso", dtpData.Text, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Only DTAtasG is saved, so the deletion reaches the file only through
                ' the grid's binding to that table.
                DTAtasG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")

                txtPresidida.Focus()

            End If
        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try
        ' Recria o Dtatas
        DTAtas = New DataTable("Atas")

        ' The columns are defined before ReadXml, so the XML elements map onto these names in this
        ' order. Column 0, Data, is the one the date filter below reads through Cells(0).
        DTAtas.Columns.Add("Data")      '0
        DTAtas.Columns.Add("Frequencia")        '1
        DTAtas.Columns.Add("Presidida")         '2
        DTAtas.Columns.Add("Dirigida")          '3
        DTAtas.Columns.Add("Regente")           '4
        DTAtas.Columns.Add("Pianista")          '5
        DTAtas.Columns.Add("HinoAbertura")      '6
        DTAtas.Columns.Add("POracao")           '7
        DTAtas.Columns.Add("HSacramental")      '8
        DTAtas.Columns.Add("POrador")   '9
        DTAtas.Columns.Add("TemaPOrador")       '10
        DTAtas.Columns.Add("SOrador")           '11
        DTAtas.Columns.Add("TemaSOrador")       '12
        DTAtas.Columns.Add("HinoEspecial")      '13
        DTAtas.Columns.Add("UOrador")           '14
        DTAtas.Columns.Add("UHino")     '15
        DTAtas.Columns.Add("OFinal")    '16
        DTAtas.Columns.Add("HinoQuorum")        '17
        DTAtas.Columns.Add("OraQuorum") '18
        DTAtas.Columns.Add("Preludio")  '19
        DTAtas.Columns.Add("Posludio")  '20
        DTAtas.Columns.Add("Tempo1")    '21
        DTAtas.Columns.Add("Tempo2")    '22
        DTAtas.Columns.Add("Tempo3")    '23
        DTAtas.Columns.Add("Recepcionista")     '24
        DTAtas.Columns.Add("TemaUOrador")       '25

        ' Every branch uses the same path, built from the startup folder, the lblNumero prefix and
        ' "Atas.xml".
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") Then
            Try 'carrega dados no arquivo xml E no grid com o Dtatas
                ' A file that exists but cannot be parsed raises an exception that lands in the
                ' Catch. DTAtas then keeps only its empty columns.
                DTAtas.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            Catch
                ' Only a zero-length file is overwritten, with the empty table, so the next
                ' ReadXml has valid XML to read. A file that is non-empty but unreadable is left
                ' as it is.
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") = 0 Then DTAtas.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            End Try
            ' Binding the grid to DTAtas makes each grid row's DataBoundItem a DataRowView over a
            ' DTAtas row, which the loop below relies on.
            dgv.DataSource = DTAtas
        Else
            ' File.Create returns an open FileStream. Close releases it at once, so the empty file
            ' is not left locked.
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml").Close()
            MsgBox("O sistema criou o arquivo Atas.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        ' wdados is a form field reused here as the row index. RowCount is evaluated again on
        ' every pass, and a deleted row drops out of the default view, so the grid shrinks as rows
        ' are removed. Example: dates A, B, A with A selected. Index 0 is kept. Index 1 (B) is
        ' deleted and stepped back to 0, then advanced to 1, where the former third row now sits
        ' and is kept. The loop then ends because RowCount is 2.
        wdados = 0
        Do While wdados <= dgv.RowCount - 1
            ' Both sides go through CDate, so the whole DateTime values are compared rather than
            ' the text. The stored dd/MM/yyyy text is parsed with the current culture.
            If CDate(dgv.Rows(wdados).Cells(0).Value) <> CDate(dtpData.Text) Then
                Try
                    ' If the delete throws, the step back is skipped and the row stays, so the loop
                    ' moves on instead of retrying forever. The removal affects only the in-memory
                    ' DTAtas, because nothing is written to Atas.xml here.
                    CType(dgv.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        Loop

        ' The grid reloads run only after the filter has finished, on every path through this
        ' handler.
        CarregaGrid4()
        CarregaGrid5()
        CarregaGrid6()
        CarregaGrid7()
    End Sub

    ''' <summary>
    ''' Asks, then deletes the current support row from DTApoioG through its grid binding. Apoio.xml
    ''' is rewritten only when the answer is Yes. An empty grid throws on CurrentRow and shows the
    ''' "no items" message. CarregaGrid3 and CarregaGrid7 run in every case.
    ''' </summary>
    Private Sub dgvApoioG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvApoioG.DoubleClick
        Dim result As Integer
        Try
            result = MessageBox.Show("Deseja excluir o registro? " & dgvApoioG.CurrentRow.Cells(0).Value, "Excluir Registro", MessageBoxButtons.YesNo)
            If result = vbYes Then
                CType(dgvApoioG.CurrentRow.DataBoundItem, DataRowView).Delete()
                MessageBox.Show("Registro excluído com sucesso", "", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
                DTApoioG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")

            End If
        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try
        CarregaGrid3()
        CarregaGrid7()
    End Sub

    ''' <summary>
    ''' Works like the support-grid delete, but for ordinances. The file is Ordena.xml, and
    ''' CarregaGrid2 and CarregaGrid6 run afterwards whatever the outcome.
    ''' </summary>
    Private Sub dgvOrdenaG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvOrdenaG.DoubleClick
        Dim result As Integer
        Try
            result = MessageBox.Show("Deseja excluir o registro? " & dgvOrdenaG.CurrentRow.Cells(0).Value, "Excluir Registro", MessageBoxButtons.YesNo)
            If result = vbYes Then
                CType(dgvOrdenaG.CurrentRow.DataBoundItem, DataRowView).Delete()
                MessageBox.Show("Registro excluído com sucesso", "", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
                DTOrdenaG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End If
        Catch ex As Exception
            MessageBox.Show("Não existem itens para Exclusão")
        End Try
        CarregaGrid2()
        CarregaGrid6()
    End Sub

    ''' <summary>
    ''' Prints the invitation sheet. Answering Yes sends it straight to the printer after page
    ''' setup, and No shows it in the preview dialog instead. Both paths build a new PrintDocument,
    ''' so settings from an earlier print are not carried over.
    ''' </summary>
    Private Sub btnConvite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvite.Click
        wdados = 0
        paginaAtual = 1
        Dim result As Integer = MessageBox.Show("Deseja Realmente Imprimir? ", "Convite para Reunião Sacramental", MessageBoxButtons.YesNo)
        If result = vbYes Then
            ' Create print document object
            Me.m_PrintDocument3 = New PrintDocument
            Me.PrintPreviewDialog1.Text = "Vizualizando Impressão"
            Me.m_PrintDocument3.PrinterSettings.DefaultPageSettings.Landscape = False
            ' Link preview dialog to print document
            Me.PrintPreviewDialog1.Document = Me.m_PrintDocument3
            ' Link setup dialog to print document
            Me.PageSetupDialog1.Document = Me.m_PrintDocument3
            Me.PageSetupDialog1.PageSettings.Landscape = False
            ' The dialog's return value is not checked, so the code continues the same way
            ' whichever button closes it.
            Me.PageSetupDialog1.ShowDialog()
            ' Print raises PrintPage once. The handler never sets HasMorePages, so the job is a
            ' single page.
            Me.m_PrintDocument3.Print()
        Else
            ' Create print document object
            Me.m_PrintDocument3 = New PrintDocument
            Me.PrintPreviewDialog1.Text = "Vizualizando Impressão"
            Me.m_PrintDocument3.PrinterSettings.DefaultPageSettings.Landscape = False
            ' Link preview dialog to print document
            Me.PrintPreviewDialog1.Document = Me.m_PrintDocument3
            ' Link setup dialog to print document
            Me.PageSetupDialog1.Document = Me.m_PrintDocument3
            Me.PageSetupDialog1.PageSettings.Landscape = False
            Me.PageSetupDialog1.ShowDialog()
            ' The preview dialog renders the document by raising the same PrintPage event, so the
            ' preview matches what Print would produce.
            Me.PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Draws five invitation blocks, one under another on a single page: first prayer, first
    ''' speaker, second speaker, last speaker and closing prayer. Each block has the icon, the ward
    ''' header, the person's name, the invitation sentence with the picker date and a reminder.
    ''' Speaker blocks also carry a theme line and the talk time from cmbTempo1, 2 or 3. The
    ''' vertical position is a single running total, nAreaImpressa, which each step increases.
    ''' </summary>
    Private Sub m_PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument3.PrintPage
        Dim lnX As Single = 0
        Dim lnY As Single = 0
        Dim item As Integer = 0
        Dim cont As Integer = 0
        Dim LeftMargin As Single
        Dim RightMargin As Single
        Dim TopMargin As Single
        Dim BottomMargin As Single
        Dim nAreaImpressa As Integer

        item = 0
        cont = 0

        ' These values come from the page setup margins, but LeftMargin is overwritten with 40 a
        ' few lines below. The horizontal layout is therefore fixed and ignores the margins the
        ' user chose.
        LeftMargin = e.MarginBounds.Left + 10
        TopMargin = e.MarginBounds.Top + 10
        RightMargin = e.MarginBounds.Right - 20

        BottomMargin = e.MarginBounds.Bottom
        Dim line As New Pen(Color.Black, 1)
        ' Deslocamento para Esquerda
        LeftMargin = 40
        ' curFont, bold 9 pt, is used for names, themes and block labels. curFont3 is used for the
        ' header, and curFont5, 8 pt, for the sentences.
        Dim curFont As New Font("Tahoma", 9, FontStyle.Bold)
        Dim curFont2 As New Font("Tahoma", 16, FontStyle.Bold)
        Dim curFont3 As New Font("Verdana", 10, FontStyle.Bold)
        Dim curFont4 As New Font("Arial", 7)
        Dim curFont5 As New Font("Tahoma", 8)

        item = 10
        nAreaImpressa = 40

        ' The icon occupies x 50 to 130 and y 40 to 110, in the Graphics units of the print page.
        e.Graphics.DrawImage(My.Resources.folder_identity_icon, 50, nAreaImpressa, 80, 70)

        ' Only the first header uses a fixed y of 25. The later headers use nAreaImpressa and so
        ' share the y of their block's icon.
        e.Graphics.DrawString("Reunião Sacramental da Ala", curFont3, Brushes.Black, LeftMargin + 220, 25, New StringFormat)

        nAreaImpressa = nAreaImpressa + 40

        ' Worked layout for the first block: name at y 80, sentence at 100, reminder at 120 and
        ' the "1ª Oração" label at 130, all from the increments below.
        e.Graphics.DrawString(txtPOracao.Text, curFont, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("O irmão/irmã esta sendo convidado(a) a realizar a 1ª oração na reunião sacramental do dia " & dtpData.Text, curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("Gostariamos de lembrar que deve chegar com pelo menos 30 minutos de antecedencia.", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 10
        e.Graphics.DrawString("1ª Oração", curFont, Brushes.Black, LeftMargin + 10, nAreaImpressa, New StringFormat)

        ' Adding 110 moves the second icon and header to y 240, so the first two blocks are 200
        ' units apart. Each speaker block then adds 40+20+20+25+20+110, or 235, giving block tops
        ' at 475, 710 and 945.
        nAreaImpressa = nAreaImpressa + 110
        e.Graphics.DrawImage(My.Resources.folder_identity_icon, 50, nAreaImpressa, 80, 70)

        e.Graphics.DrawString("Reunião Sacramental da Ala", curFont3, Brushes.Black, LeftMargin + 220, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 40
        e.Graphics.DrawString(txtPorador.Text, curFont, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("O irmão/irmã esta sendo convidado(a) a ser o(a) nosso(a) 1º orador(a) na reunião sacramental do dia " & dtpData.Text, curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("Gostariamos de lembrar que deve chegar com pelo menos 30 minutos de antecedencia.", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)

        ' The theme label sits at LeftMargin+110 and the theme text 40 units further right, on the
        ' same line.
        nAreaImpressa = nAreaImpressa + 25
        e.Graphics.DrawString("Tema:", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        e.Graphics.DrawString(txtTPOrador.Text, curFont, Brushes.Black, LeftMargin + 150, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("1º Orador  Tempo: " & cmbTempo1.Text, curFont, Brushes.Black, LeftMargin + 10, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 110
        e.Graphics.DrawImage(My.Resources.folder_identity_icon, 50, nAreaImpressa, 80, 70)

        e.Graphics.DrawString("Reunião Sacramental da Ala", curFont3, Brushes.Black, LeftMargin + 220, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 40
        e.Graphics.DrawString(txtSOrador.Text, curFont, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("O irmão/irmã esta sendo convidado(a) a ser o(a) nosso(a) 2ª orador(a) na reunião sacramental do dia " & dtpData.Text, curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("Gostariamos de lembrar que deve chegar com pelo menos 30 minutos de antecedencia.", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 25
        e.Graphics.DrawString("Tema", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        e.Graphics.DrawString(txtTSOrador.Text, curFont, Brushes.Black, LeftMargin + 150, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("2º Orador  Tempo: " & cmbTempo2.Text, curFont, Brushes.Black, LeftMargin + 10, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 110
        e.Graphics.DrawImage(My.Resources.folder_identity_icon, 50, nAreaImpressa, 80, 70)

        e.Graphics.DrawString("Reunião Sacramental da Ala", curFont3, Brushes.Black, LeftMargin + 220, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 40
        e.Graphics.DrawString(txtUOrador.Text, curFont, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("O irmão/irmã esta sendo convidado(a) a ser o(a) nosso(a) ÚLTIMO(A) ORADOR(A) na reunião sacramental do dia " & dtpData.Text, curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("Gostariamos de lembrar que deve chegar com pelo menos 30 minutos de antecedencia.", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 25
        e.Graphics.DrawString("Tema", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        e.Graphics.DrawString(txtTUOrador.Text, curFont, Brushes.Black, LeftMargin + 150, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("Último Orador  Tempo: " & cmbTempo3.Text, curFont, Brushes.Black, LeftMargin + 10, nAreaImpressa, New StringFormat)

        ' The last block starts at 945. Its name, sentence and reminder land at 985, 1005 and
        ' 1025, and the "Última Oração" label at 1035.
        nAreaImpressa = nAreaImpressa + 110
        e.Graphics.DrawImage(My.Resources.folder_identity_icon, 50, nAreaImpressa, 80, 70)

        e.Graphics.DrawString("Reunião Sacramental da Ala", curFont3, Brushes.Black, LeftMargin + 220, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 40
        e.Graphics.DrawString(txtOFinal.Text, curFont, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("O irmão/irmã esta sendo convidado(a) a realizar a última oração na reunião sacramental do dia " & dtpData.Text, curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)
        nAreaImpressa = nAreaImpressa + 20
        e.Graphics.DrawString("Gostariamos de lembrar que deve chegar com pelo menos 30 minutos de antecedencia.", curFont5, Brushes.Black, LeftMargin + 110, nAreaImpressa, New StringFormat)

        nAreaImpressa = nAreaImpressa + 10

        e.Graphics.DrawString("Última Oração", curFont, Brushes.Black, LeftMargin + 10, nAreaImpressa, New StringFormat)

    End Sub

    ''' <summary>
    ''' Prints blank meeting-record sheets. RadioButton1 checked selects the front side through
    ''' m_PrintDocument4, and otherwise the back side is printed through m_PrintDocument5. Answering
    ''' Yes prints txtQtd copies, and answering No previews a single copy.
    ''' </summary>
    Private Sub btnConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirma.Click
        Dim lado As String = ""

        If RadioButton1.Checked = True Then
            lado = "Frente"
        Else
            lado = "Verso"
        End If

        wdados = 0
        paginaAtual = 1

        ' txtQtd.Text is shown in the question exactly as typed. It is only converted to a number
        ' later, by Val.
        Dim result As Integer = MessageBox.Show("Deseja Realmente Imprimir " & txtQtd.Text & " " & lado & " em branco ? ", "Ata Sacramental em Branco", MessageBoxButtons.YesNo)
        If result = vbYes Then
            If RadioButton1.Checked = True Then
                'imprimir
                ' Create print document object
                Me.m_PrintDocument4 = New PrintDocument
                Me.PrintPreviewDialog1.Text = "Vizualizando Impressão"
                Me.m_PrintDocument4.PrinterSettings.DefaultPageSettings.Landscape = False
                ' Link preview dialog to print document
                Me.PrintPreviewDialog1.Document = Me.m_PrintDocument4
                ' Link setup dialog to print document
                Me.PageSetupDialog1.Document = Me.m_PrintDocument4
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.ShowDialog()

                ' Val reads txtQtd.Text; empty or non-numeric text, zero or a negative number
                ' prints nothing. Each pass is a separate Print call, so every
                ' copy goes out as its own job using the single page setup chosen above.
                For copia As Integer = 1 To Val(txtQtd.Text)
                    Me.m_PrintDocument4.Print()

                Next
            Else
                ' Create print document object
                Me.m_PrintDocument5 = New PrintDocument
                Me.PrintPreviewDialog1.Text = "Vizualizando Impressão"
                Me.m_PrintDocument5.PrinterSettings.DefaultPageSettings.Landscape = False
                ' Link preview dialog to print document
                Me.PrintPreviewDialog1.Document = Me.m_PrintDocument5
                ' Link setup dialog to print document
                Me.PageSetupDialog1.Document = Me.m_PrintDocument5
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.ShowDialog()

                ' This is the back-side counterpart of the per-copy loop above, with each copy
                ' sent through m_PrintDocument5 as its own job.
                For copia As Integer = 1 To Val(txtQtd.Text)
                    Me.m_PrintDocument5.Print()

                Next
            End If
        Else
            ' On No, the chosen side is previewed once, and txtQtd plays no part.
            If RadioButton1.Checked = True Then
                'imprimir
                ' Create print document object
                Me.m_PrintDocument4 = New PrintDocument
                Me.PrintPreviewDialog1.Text = "Vizualizando Impressão"
                Me.m_PrintDocument4.PrinterSettings.DefaultPageSettings.Landscape = False
                ' Link preview dialog to print document
                Me.PrintPreviewDialog1.Document = Me.m_PrintDocument4
                ' Link setup dialog to print document
                Me.PageSetupDialog1.Document = Me.m_PrintDocument4
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.ShowDialog()

                ' The preview renders m_PrintDocument4 through its own PrintPage event, so it
                ' shows what one printed front copy would look like.
                Me.PrintPreviewDialog1.ShowDialog()
            Else
                ' Create print document object
                Me.m_PrintDocument5 = New PrintDocument
                Me.PrintPreviewDialog1.Text = "Vizualizando Impressão"
                Me.m_PrintDocument5.PrinterSettings.DefaultPageSettings.Landscape = False
                ' Link preview dialog to print document
                Me.PrintPreviewDialog1.Document = Me.m_PrintDocument5
                ' Link setup dialog to print document
                Me.PageSetupDialog1.Document = Me.m_PrintDocument5
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.ShowDialog()

                ' This is the back-side preview, rendered through m_PrintDocument5 after the same
                ' page setup step.
                Me.PrintPreviewDialog1.ShowDialog()
            End If

        End If

    End Sub


End Class
