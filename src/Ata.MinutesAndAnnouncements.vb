' Records and shows meeting minutes for a chosen day. Each minute is one row of 26 text fields,
' saved per unit to an XML file named from Form1.lblNumero.Text followed by Atas.xml. Saving adds
' a row to DTAtasG only when dgv shows no row for the selected date, then writes that table to the
' file. It then reloads the file into DTAtas and trims dgv to the rows dated like dtpData.
' Clicking a dgv row copies its cells back into the input controls by position. Double-clicking
' dgvAnuncios deletes its current bound row after confirmation.
Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click

        Dim Row As DataRow
        ' RowCount - 1 < 0 holds only when dgv is empty. The reload further down leaves dgv with
        ' just the rows dated like dtpData, so any row here means that day already has a minute.
        If dgv.RowCount - 1 < 0 Then


            ' Only txtPresidida is checked, and it needs at least three characters. Every other
            ' field may be empty.
            If txtPresidida.Text.Length > 2 Then
                'Cadastrando todos os dados
                Row = DTAtasG.NewRow
                ' The date is stored as dd/MM/yyyy text. The filter below parses it back with
                ' CDate, which follows the current culture, so the stored text must stay parseable
                ' there.
                Row("Data") = Format(CDate(dtpData.Text), "dd/MM/yyyy")
                Row("Frequencia") = txtFrequencia.Text
                Row("Presidida") = txtPresidida.Text
                Row("Dirigida") = txtDirigida.Text
                Row("Regente") = txtRegente.Text
                Row("Pianista") = txtPianista.Text
                Row("HinoAbertura") = txtHinoAbertura.Text
                Row("POracao") = txtPOracao.Text
                Row("HSacramental") = cmbHinoSacra.Text
                Row("POrador") = txtPorador.Text
                Row("TemaPOrador") = txtTPOrador.Text
                Row("SOrador") = txtSOrador.Text
                Row("TemaSOrador") = txtTSOrador.Text
                Row("HinoEspecial") = txtHinoE.Text
                Row("UOrador") = txtUOrador.Text
                Row("UHino") = txtUHino.Text
                Row("OFinal") = txtOFinal.Text
                Row("HinoQuorum") = txtHinoQuorum.Text
                Row("OraQuorum") = txtOraQuorum.Text
                Row("Preludio") = txtPreludio.Text
                Row("Posludio") = txtPosludio.Text
                Row("Tempo1") = cmbTempo1.Text
                Row("Tempo2") = cmbTempo2.Text
                Row("Tempo3") = cmbTempo3.Text
                Row("Recepcionista") = txtRecepcionista.Text
                Row("TemaUOrador") = txtTUOrador.Text
                DTAtasG.Rows.Add(Row)
                dgvG.Refresh()
            Else
                MsgBox("Preencha todos os campos!")
                Exit Sub
            End If
            ' The file name is Form1.lblNumero.Text followed by Atas.xml, so each unit gets its
            ' own file.
            DTAtasG.WriteXml(Application.StartupPath() + "\" + Form1.lblNumero.Text + "Atas.xml")
            ' Reached only after a successful write. The duplicate-day branch skips both this call
            ' and the file write.
            CarregaGrid5()

            MsgBox("Ata Gravada..")
        Else

            MsgBox("Não é possivel Gerar outra Ata para este dia..")

        End If

        'Original VERSÃO USANDO arquivos XML

        DTAtas = New DataTable("Atas")
        ' dgv_Click reads these columns by index, Cells(0) for Data through Cells(25) for
        ' TemaUOrador. Inserting or reordering a column here shifts every control that handler
        ' fills.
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


        If IO.File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Atas.xml") Then
            Try
                DTAtas.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Atas.xml")
            Catch
                ' An empty file is rewritten from the empty table, so the next read finds a
                ' valid XML layout.
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Atas.xml") = 0 Then DTAtas.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Atas.xml")
            End Try
            dgv.DataSource = DTAtas
        Else

            ' Close releases the stream that File.Create opens, so later reads and writes can open
            ' the file. The file starts empty until the catch above writes the table layout into
            ' it.
            IO.File.Create(Application.StartupPath() + "\" + Form1.lblNumero.Text + "Atas.xml").Close()
            MsgBox("O sistema criou o arquivo Atas.xml na sua pasta " + Application.StartupPath + "\. " + "Reinicie a aplicação!")
            ' Application.Exit does not end this method, so the filter loop and CarregaGrid4 still
            ' run before the application closes.
            Application.Exit()
        End If

        ' The loop below trims only the in-memory DTAtas view. Nothing in this method writes
        ' DTAtas back, so the file keeps every day's minute.
        wdados = 0

        ' Deleting a row shifts the next one into the same index, so the index steps back before
        ' the increment. With three rows where row 0 has another date, wdados goes 0, -1, 0, and
        ' the former row 1 is checked at index 0.
        Do While wdados <= dgv.RowCount - 1

            ' CDate compares dates, not text, so a cell and the picker written in different
            ' formats still match when they name the same day.
            If CDate(dgv.Rows(wdados).Cells(0).Value) <> CDate(dtpData.Text) Then
                Try
                    ' If Delete throws, the catch swallows it and skips the step back, so that row
                    ' stays in the grid and the loop moves on.
                    CType(dgv.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If

            wdados = wdados + 1
        Loop

        CarregaGrid4()

    End Sub
    Private Sub dgv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv.Click
        ' Cell indexes follow the column order built in btnGravar_Click. Any exception, such as no
        ' current row or a cell that will not convert, is swallowed and leaves the controls from
        ' that cell onward unchanged.
        Try
            dtpData.Text = dgv.CurrentRow.Cells(0).Value
            txtFrequencia.Text = dgv.CurrentRow.Cells(1).Value
            txtPresidida.Text = dgv.CurrentRow.Cells(2).Value
            txtDirigida.Text = dgv.CurrentRow.Cells(3).Value
            txtRegente.Text = dgv.CurrentRow.Cells(4).Value
            txtPianista.Text = dgv.CurrentRow.Cells(5).Value
            txtHinoAbertura.Text = dgv.CurrentRow.Cells(6).Value
            txtPOracao.Text = dgv.CurrentRow.Cells(7).Value
            cmbHinoSacra.Text = dgv.CurrentRow.Cells(8).Value
            txtPorador.Text = dgv.CurrentRow.Cells(9).Value
            txtTPOrador.Text = dgv.CurrentRow.Cells(10).Value
            txtSOrador.Text = dgv.CurrentRow.Cells(11).Value
            txtTSOrador.Text = dgv.CurrentRow.Cells(12).Value
            txtHinoE.Text = dgv.CurrentRow.Cells(13).Value
            txtUOrador.Text = dgv.CurrentRow.Cells(14).Value
            txtUHino.Text = dgv.CurrentRow.Cells(15).Value
            txtOFinal.Text = dgv.CurrentRow.Cells(16).Value
            txtHinoQuorum.Text = dgv.CurrentRow.Cells(17).Value
            txtOraQuorum.Text = dgv.CurrentRow.Cells(18).Value
            txtPreludio.Text = dgv.CurrentRow.Cells(19).Value
            txtPosludio.Text = dgv.CurrentRow.Cells(20).Value
            cmbTempo1.Text = dgv.CurrentRow.Cells(21).Value
            cmbTempo2.Text = dgv.CurrentRow.Cells(22).Value
            cmbTempo3.Text = dgv.CurrentRow.Cells(23).Value
            txtRecepcionista.Text = dgv.CurrentRow.Cells(24).Value
            txtTUOrador.Text = dgv.CurrentRow.Cells(25).Value

        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgvAnuncios_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvAnuncios.DoubleClick
        Try
            Dim resposta As Integer
            ' The first cell's value is shown so the user can see which record is about to go.
            resposta = MessageBox.Show("Deseja excluir o registro? " + CStr(dgvAnuncios.CurrentRow.Cells(0).Value), "Excluir Registro", MessageBoxButtons.YesNo)

            If resposta = DialogResult.Yes Then

                ' Delete acts on the bound DataRow through its DataRowView. Nothing in this
                ' handler saves the change to a file.
                CType(dgvAnuncios.CurrentRow.DataBoundItem, DataRowView).Delete()

                MessageBox.Show("Registro excluído com sucesso", dtpData.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Every exception ends here with this message, including a double-click when there is
            ' no current row.
            MessageBox.Show("Não existem itens para Exclusão")
        End Try


    End Sub



End Class
