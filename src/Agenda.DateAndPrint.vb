' When the chosen date changes, this code sets a window from one day before to 22 days after that
' date. It then rebuilds several DataTables from per-unit XML files beside the executable, binds
' each table to its grid, and deletes grid rows whose date falls outside the window. If a file is
' missing, the code creates it empty and tells the user to restart, so the next start can read it.
' The print button opens page setup on a fresh PrintDocument, then either prints at once or shows
' a preview. The shared index wdados drives every filter loop and is reset before printing.
Imports System.Data
Imports System.Drawing.Printing
Partial Public Class Agenda
    Inherits System.Windows.Forms.Form



    Private Sub dtpData_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged
        ' The window is built from the picked date. For example, 10 March gives a start of 9 March
        ' and an end of 1 April (10 + 22 days crosses March's 31 days). The filter loops further
        ' down compare every row's date against these two pickers.
        dtpInicio.Value = dtpData.Value.AddDays(-1)
        dtpFim.Value = dtpData.Value.AddDays(22)

        ' Columns.Add with only a name makes string columns. ReadXml fills them by matching
        ' element names, so these names must match the tags stored in the file.
        DTAnuncios = New DataTable("Registro")
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")

        ' The file name is the trimmed label text followed by "Registro.xml", inside the startup
        ' folder.
        If (System.IO.File.Exists(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml")) Then
            Try
                DTAnuncios.ReadXml(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml")
            Catch
                ' Only an empty file (just created) is written with the table's column layout.
                If FileLen(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml")
            End Try
            dgvAnuncios.DataSource = DTAnuncios
            ' ReadXml adds rows to a table that already holds data. In this branch, rows from the
            ' second unit's file are appended to those already read, so the grid shows both sets.
            If Form1.wTipUnidade = "A" Then
                If (System.IO.File.Exists(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml")) Then
                    Try
                        DTAnuncios.ReadXml(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml")
                    Catch
                        ' Clone copies the columns but no rows, so the empty file receives only
                        ' the table layout.
                        If FileLen(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml")
                    End Try
                End If
                dgvAnuncios.DataSource = DTAnuncios
            End If
        Else
            ' File.Create returns an open stream. Closing it at once releases the handle, so the
            ' file can be read or written on the next run.
            System.IO.File.Create(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        DTOrdena = New DataTable("Ordena")
        DTOrdena.Columns.Add("Nome")
        DTOrdena.Columns.Add("Ordenanca")
        DTOrdena.Columns.Add("por")
        DTOrdena.Columns.Add("Data")

        ' This path uses lblNumero's text untrimmed, unlike the Registro paths above, so the label
        ' text must not carry spaces.
        If (System.IO.File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")) Then
            Try
                DTOrdena.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml") = 0 Then DTOrdena.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            End Try
            dgvOrdena.DataSource = DTOrdena
        Else
            System.IO.File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        ' DTOrdenaG gets its own table and grid, but it is read from the same Ordena file as
        ' DTOrdena.
        DTOrdenaG = New DataTable("Ordena")
        DTOrdenaG.Columns.Add("Nome")
        DTOrdenaG.Columns.Add("Ordenanca")
        DTOrdenaG.Columns.Add("por")
        DTOrdenaG.Columns.Add("Data")

        If (System.IO.File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")) Then
            Try
                DTOrdenaG.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml") = 0 Then DTOrdenaG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            End Try
            dgvOrdenaG.DataSource = DTOrdenaG
        Else
            System.IO.File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        DTApoio = New DataTable("Apoio")
        DTApoio.Columns.Add("Data")
        DTApoio.Columns.Add("Tipo")
        DTApoio.Columns.Add("Nome")
        DTApoio.Columns.Add("Chamado")

        If (System.IO.File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")) Then
            Try
                DTApoio.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml") = 0 Then DTApoio.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            End Try
            dgvApoio.DataSource = DTApoio
        Else
            System.IO.File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If


        ' DTApoioG mirrors DTApoio: a separate table and grid filled from the same Apoio file.
        DTApoioG = New DataTable("Apoio")
        DTApoioG.Columns.Add("Data")
        DTApoioG.Columns.Add("Tipo")
        DTApoioG.Columns.Add("Nome")
        DTApoioG.Columns.Add("Chamado")

        If (System.IO.File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")) Then
            Try
                DTApoioG.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml") = 0 Then DTApoioG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            End Try
            dgvApoioG.DataSource = DTApoioG
        Else
            System.IO.File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        ' These grid routines run after every table is bound and before any rows are removed by
        ' date.
        Call CarregaGrid()
        Call CarregaGrid2()
        Call CarregaGrid3()
        Call CarregaGrid6()
        Call CarregaGrid7()

        ' After a delete, the index steps back one so the next increment lands on the row that
        ' moved into the freed slot. Without the step back, every row after a removed one would go
        ' unchecked.
        wdados = 0
        While wdados <= dgvAnuncios.RowCount - 1
            ' Column 0 holds the date. Rows strictly before the start are deleted, so with a start
            ' of 9 March, a row dated 8 March goes and one dated 9 March stays. Deleting through
            ' the DataRowView drops the row from the view, so the rows below it move up one index.
            If CDate(dgvAnuncios.Rows.Item(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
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
            ' Rows strictly after the end date go. With an end of 1 April, a 2 April row is
            ' removed and a 1 April row is kept.
            If CDate(dgvAnuncios.Rows.Item(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If
            wdados = wdados + 1
        End While

        wdados = 0
        While wdados <= dgvOrdena.RowCount - 1
            ' For the Ordena grid the date sits in column 3, the "Data" column, not column 0.
            If CDate(dgvOrdena.Rows.Item(wdados).Cells(3).Value) < CDate(dtpInicio.Text) Then
                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If
            wdados = wdados + 1
        End While

        wdados = 0
        While wdados <= dgvOrdena.RowCount - 1
            If CDate(dgvOrdena.Rows.Item(wdados).Cells(3).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If
            wdados = wdados + 1
        End While

        wdados = 0
        While wdados <= dgvApoio.RowCount - 1
            ' The Apoio grid's date is in column 0. The same before-start, then after-end
            ' filtering is applied to it.
            If CDate(dgvApoio.Rows.Item(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If
            wdados = wdados + 1
        End While

        wdados = 0
        While wdados <= dgvApoio.RowCount - 1
            If CDate(dgvApoio.Rows.Item(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try
            End If
            wdados = wdados + 1
        End While

        ' Index 0 selects each list's first entry. Setting it on an empty list throws
        ' ArgumentOutOfRangeException.
        cmbApoio.SelectedIndex = 0
        cmbOrdena.SelectedIndex = 0

    End Sub

    Private Sub btnImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImp.Click

        ' wdados is the same field the date-filter loops advance, so it is set back to 0 here.
        ' paginaAtual starts at 1 for each new print job.
        wdados = 0
        paginaAtual = 1

        Dim conf As DialogResult


        ' Yes sends the document straight to the printer, and No opens a preview. Both branches
        ' first show page setup.
        conf = MessageBox.Show("Deseja Realmente Imprimir? ", "Ata de Reunião", MessageBoxButtons.YesNo)
        If conf = DialogResult.Yes Then
            ' A new PrintDocument is made on each click, and both dialogs are pointed at it, so
            ' page setup changes apply to what is printed or previewed.
            m_PrintDocument = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False

            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            ' The result of page setup is not checked, so Print runs after the dialog closes
            ' whichever button was pressed.
            m_PrintDocument.Print()
        Else

            m_PrintDocument = New System.Drawing.Printing.PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            ' The preview renders the same document that page setup just configured.
            PrintPreviewDialog1.ShowDialog()

        End If
    End Sub


End Class
