' When dtpInicio changes, rebuilds the DataTables for the Registro, Ordena and Apoio XML files,
' binds each to its grid, runs the CarregaGrid routines, then deletes rows dated before dtpInicio
' or after dtpFim from dgvAnuncios, dgvOrdena and dgvApoio. The printing half reads those filtered
' grids: btnApoioAge_Click builds a fresh m_PrintDocument2 and either prints or previews it, and
' m_PrintDocument2_PrintPage draws a header, the announcements, then the Apoio rows split by their
' Tipo cell. Both halves use the shared wdados field as a row cursor. The filter has to run before
' printing for the sheet to hold only the chosen range. A missing XML file is created empty and
' the user is told to restart.
Imports System.Drawing.Printing
Imports System.Math
Imports System.io
Imports System.IO.File

Partial Public Class Agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each run throws away the previous tables and rereads every file, so rows deleted by an
    ''' earlier run come back before the new range is applied. The Registro path is the startup
    ''' folder, the trimmed lblEstaca text and "Registro.xml".
    ''' </summary>
    Private Sub dtpInicio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpInicio.ValueChanged

        ' Columns are added before ReadXml so the file's elements land in these five names. They
        ' are all string columns, which is why the date filters below parse the cells with CDate.
        DTAnuncios = New DataTable("Registro")
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")
        ' caso não exista o XML na pasta
        If File.Exists(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml") Then
            'se tiver coneúdo corrompido uma pessoa pode dar um zero no arquivo 
            ' antes de carregar, e isso gera o arquivo novamente sem erro
            Try
                ' If the read fails on an empty file, WriteXml saves the table's column layout
                ' into it; unreadable content is left as it is.
                DTAnuncios.ReadXml(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml")
            End Try
            ' The grid binds through the table's default view, so rows deleted further down vanish
            ' from it at once.
            dgvAnuncios.DataSource = DTAnuncios
            ' For unit type "A" a second Registro file, named from lblNumero, is read into the
            ' same table. ReadXml adds its rows after those of the first file, so the grid shows
            ' both sets together.
            If Form1.wTipUnidade = "A" Then
                If File.Exists(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml") Then
                    Try
                        DTAnuncios.ReadXml(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml")
                    Catch
                        ' Clone copies the columns but no rows, so a zero-length second file gets
                        ' only the layout and none of the rows already loaded from the first file.
                        If FileLen(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath + "\" + Trim(Form1.lblNumero.Text) + "Registro.xml")
                    End Try
                End If
                dgvAnuncios.DataSource = DTAnuncios
            End If

        Else
            ' The empty file made here is the zero-length case that the Catch above turns into a
            ' layout-only file on the next start.
            File.Create(Application.StartupPath + "\" + Trim(Form1.lblEstaca.Text) + "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        ' arquivo auxiliar para a ordem de chamada, organização de estacas só leva um arquivo

        DTOrdena = New DataTable("Ordena")
        DTOrdena.Columns.Add("Nome")
        DTOrdena.Columns.Add("Ordenanca")
        DTOrdena.Columns.Add("por")
        DTOrdena.Columns.Add("Data")

        If File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml") Then
            Try
                DTOrdena.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml") = 0 Then DTOrdena.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            End Try
            dgvOrdena.DataSource = DTOrdena
        Else
            File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        '========================================================================================
        DTOrdenaG = New DataTable("Ordena")
        ' DTOrdenaG reads the same Ordena.xml into a separate table for dgvOrdenaG. The date loops
        ' below never touch dgvOrdenaG, so that grid keeps every row of the file.
        DTOrdenaG.Columns.Add("Nome")
        DTOrdenaG.Columns.Add("Ordenanca")
        DTOrdenaG.Columns.Add("por")
        DTOrdenaG.Columns.Add("Data")

        If File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml") Then
            Try
                DTOrdenaG.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml") = 0 Then DTOrdenaG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml")
            End Try
            dgvOrdenaG.DataSource = DTOrdenaG
        Else
            File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        ' arquivo auxiliar para a ordem de chamada, organização de estacas só leva um arquivo

        DTApoio = New DataTable("Apoio")
        DTApoio.Columns.Add("Data")
        DTApoio.Columns.Add("Tipo")
        DTApoio.Columns.Add("Nome")
        DTApoio.Columns.Add("Chamado")

        If File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml") Then
            Try
                DTApoio.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml") = 0 Then DTApoio.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            End Try
            dgvApoio.DataSource = DTApoio
        Else
            File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        '=================================================================================
        DTApoioG = New DataTable("Apoio")
        ' DTApoioG reads the same Apoio.xml as DTApoio. Like dgvOrdenaG, dgvApoioG is not
        ' date-filtered below and keeps every row.
        DTApoioG.Columns.Add("Data")
        DTApoioG.Columns.Add("Tipo")
        DTApoioG.Columns.Add("Nome")
        DTApoioG.Columns.Add("Chamado")

        If File.Exists(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml") Then
            Try
                DTApoioG.ReadXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml") = 0 Then DTApoioG.WriteXml(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml")
            End Try
            dgvApoioG.DataSource = DTApoioG
        Else
            File.Create(Application.StartupPath + "\" + Form1.lblNumero.Text + "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " + Application.StartupPath + "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        '=========================================================================================
        ' subrotina que cria os grids do estaca, grids de organizações por setor, organize por grupos
        CarregaGrid()
        CarregaGrid2()
        CarregaGrid3()
        CarregaGrid6()
        CarregaGrid7()
        '====================================================================================

        wdados = 0
        ' After the delete the next row shifts into the same index, so the cursor steps back one to
        ' recheck it. Example: dates 1, 2, 3 with start 3 remove index 0 twice and keep the third
        ' row. The comparison is strict, so a row dated exactly on dtpInicio stays. CDate sits
        ' outside the Try, so a cell that is not a date raises an error here.
        Do While wdados <= dgvAnuncios.RowCount - 1
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
                Try
                    ' Delete marks the underlying DataRow as deleted and the bound view hides it.
                    ' This method writes nothing back to the XML files after filtering.
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try

            End If
            wdados = wdados + 1
        Loop
        wdados = 0
        Do While wdados <= dgvAnuncios.RowCount - 1
            ' The second pass drops rows dated after dtpFim and keeps a row equal to it, so the
            ' two passes together keep dtpInicio <= date <= dtpFim. Example: start 5 and end 10
            ' keep rows dated 5 and 10 and drop 4 and 11.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try

            End If
            wdados = wdados + 1
        Loop

        wdados = 0
        Do While wdados <= dgvOrdena.RowCount - 1
            ' Ordena rows hold their date in the fourth column (index 3, Data), not the first.
            If CDate(dgvOrdena.Rows(wdados).Cells(3).Value) < CDate(dtpInicio.Text) Then
                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        Loop
        wdados = 0
        Do While wdados <= dgvOrdena.RowCount - 1
            If CDate(dgvOrdena.Rows(wdados).Cells(3).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try

            End If
            wdados = wdados + 1
        Loop

        wdados = 0
        Do While wdados <= dgvApoio.RowCount - 1
            ' Apoio rows hold their date in the first column, Data, like the Registro rows.
            If CDate(dgvApoio.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        Loop
        wdados = 0
        Do While wdados <= dgvApoio.RowCount - 1
            If CDate(dgvApoio.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        Loop

        ' Selects the first item of each combo. Setting index 0 raises an error if a combo has no
        ' items.
        cmbApoio.SelectedIndex = 0
        cmbOrdena.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resets paginaAtual and wdados, then makes a new m_PrintDocument2 on each click, so PrintPage
    ''' draws from the grids as they are now.
    ''' </summary>
    Private Sub btnApoioAge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApoioAge.Click
        wdados = 0
        Dim wOpcao As Integer
        paginaAtual = 1

        ' MessageBox.Show returns a DialogResult whose Yes value equals vbYes. Yes sends the page
        ' straight to the printer and No opens the preview instead; both paths show page setup
        ' first.
        wOpcao = MessageBox.Show("Deseja Realmente Imprimir? ", "Relação de Apoios", MessageBoxButtons.YesNo)
        If wOpcao = vbYes Then

            m_PrintDocument2 = New PrintDocument()

            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument2.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument2
            PageSetupDialog1.Document = m_PrintDocument2
            PageSetupDialog1.PageSettings.Landscape = False
            ' The dialog's result is not checked, so pressing Cancel still goes on to print or
            ' preview with the settings as they stood.
            PageSetupDialog1.ShowDialog()

            ' Because PrintPage is attached with Handles, assigning the new instance to
            ' m_PrintDocument2 wires the handler to it. Print then raises PrintPage.
            m_PrintDocument2.Print()
        Else
            m_PrintDocument2 = New PrintDocument()

            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument2.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument2
            PageSetupDialog1.Document = m_PrintDocument2
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()

            PrintPreviewDialog1.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Draws the whole sheet on one page. HasMorePages is never set, so it stays False and the job
    ''' ends after this call, however many rows the grids hold.
    ''' </summary>
    Private Sub m_PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument2.PrintPage
        Dim linesPerPage As Single = 0
        Dim count As Int32
        Dim y2 As Single = 0.0F
        Dim Linha1 As Integer
        Dim caneta As Pen

        Dim Tamanho_Tahoma9b As Font
        Dim Tamanho_Tahoma16b As Font
        Dim Tamanho_Tahoma10b As Font
        Dim Tamanho_Tahoma7 As Font
        Dim Tamanho_Tahoma8 As Font
        Dim posicaoY As Integer

        Linha1 = 0
        count = 0

        Dim Margem_Esquerda As Single = e.MarginBounds.Left + 10
        Dim Margem_Superior As Single = e.MarginBounds.Top + 10
        Dim Margem_Direita As Single = e.MarginBounds.Right - 20
        Dim Margem_Inferior As Single = e.MarginBounds.Bottom

        caneta = New Pen(Color.Black, 1)

        ' This replaces the margin-based left edge, so every x offset below counts from 40
        ' whatever margins page setup chose. The right edge still follows MarginBounds less 20.
        Margem_Esquerda = 40

        Tamanho_Tahoma9b = New Font("Tahoma", 9, FontStyle.Bold)
        Tamanho_Tahoma16b = New Font("Tahoma", 16, FontStyle.Bold)
        Tamanho_Tahoma10b = New Font("Tahoma", 10, FontStyle.Bold)
        Tamanho_Tahoma7 = New Font("Tahoma", 7)
        Tamanho_Tahoma8 = New Font("Tahoma", 8)
        '============================================================================================
        Dim texto1, texto2, texto3, texto4 As String
        Dim texto5 As String
        Linha1 = 10
        ' posicaoY is the running y position and starts at the rule drawn at 110. RB1 moves the
        ' first heading down to 140; the other modes leave it at 110.
        posicaoY = 110

        ' RB1 and RB2 print a one-line title with the theme at y 40. The third mode prints the
        ' theme and unit name in 16-point type at y 20, with the session text below it at y 50.
        If RB1.Checked = True Then
            e.Graphics.DrawString("Agenda de Reunião ( " + txtTema.Text + " )", Tamanho_Tahoma10b, Brushes.Black, Margem_Esquerda + 200, 40, New StringFormat())
            posicaoY = posicaoY + 30
        ElseIf RB2.Checked = True Then
            e.Graphics.DrawString("Agenda de Reunião de Treinamento ( " + txtTema.Text + " )", Tamanho_Tahoma10b, Brushes.Black, Margem_Esquerda + 140, 40, New StringFormat())
        Else
            e.Graphics.DrawString(txtTema.Text + " " + Form1.lblUnidade.Text, Tamanho_Tahoma16b, Brushes.Black, Margem_Esquerda + 140, 20, New StringFormat())
            e.Graphics.DrawString(txtSessao.Text, Tamanho_Tahoma10b, Brushes.Black, Margem_Esquerda + 140, 50, New StringFormat())
        End If
        e.Graphics.DrawString("Relação de Apoios e Desobrigações", Tamanho_Tahoma10b, Brushes.Black, Margem_Esquerda + 180, 80, New StringFormat())
        ' The meeting date sits at x 620 (40 + 580), to the right of the titles.
        e.Graphics.DrawString(dtpData.Text, Tamanho_Tahoma10b, Brushes.Black, Margem_Esquerda + 580, 55, New StringFormat())

        ' This top rule at y 110 is also where the side borders drawn at the end begin.
        e.Graphics.DrawLine(caneta, Margem_Esquerda, 110, Margem_Direita, 110)
        wdados = 0
        e.Graphics.DrawString("ANÚNCIOS", Tamanho_Tahoma10b, Brushes.Blue, Margem_Esquerda + 10, posicaoY, New StringFormat())
        ' Each announcement row moves down 20 units before it is drawn. Example: RB1 with three
        ' rows starts at 140 and puts the rows at 160, 180 and 200. The five cells go at x 50,
        ' 120, 170, 230 and 340.
        Do While wdados <= dgvAnuncios.RowCount - 1
            posicaoY = posicaoY + 20
            ' Convert.ToString gives "" for a DBNull cell, such as one from an element missing in
            ' the XML.
            texto1 = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(0).Value)
            texto2 = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(1).Value)
            texto3 = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(2).Value)
            texto4 = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(3).Value)
            texto5 = Convert.ToString(dgvAnuncios.Rows(wdados).Cells(4).Value)
            ' A 70-character event prints only its first 65 characters.
            If texto5.Length > 65 Then
                texto5 = texto5.Substring(0, 65)
            End If

            e.Graphics.DrawString(texto1, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 10, posicaoY, New StringFormat())
            e.Graphics.DrawString(texto2, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 80, posicaoY, New StringFormat())
            e.Graphics.DrawString(texto3, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 130, posicaoY, New StringFormat())
            e.Graphics.DrawString(texto4, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 190, posicaoY, New StringFormat())
            e.Graphics.DrawString(texto5, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 300, posicaoY, New StringFormat())
            wdados = wdados + 1
        Loop

        ' Each section heading sits 30 units below the last row of the section before. Continuing
        ' the example, DESOBRIGAÇÕES lands at 230.
        posicaoY = posicaoY + 30
        e.Graphics.DrawString("DESOBRIGAÇÕES", Tamanho_Tahoma10b, Brushes.Black, Margem_Esquerda + 10, posicaoY, New StringFormat())
        wdados = 0
        Do While wdados <= dgvApoio.RowCount - 1
            ' Only rows whose Tipo cell equals "Desobrigação" print here, with Nome at x 50 and
            ' Chamado at x 380. Rows with any Tipo other than this or "Apoio" appear in neither
            ' list.
            If CStr(dgvApoio.Rows(wdados).Cells(1).Value) = "Desobrigação" Then
                posicaoY = posicaoY + 20
                texto1 = dgvApoio.Rows(wdados).Cells(2).Value
                texto2 = dgvApoio.Rows(wdados).Cells(3).Value

                e.Graphics.DrawString(texto1, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(texto2, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 340, posicaoY, New StringFormat())
            End If
            wdados = wdados + 1
        Loop

        posicaoY = posicaoY + 30
        e.Graphics.DrawString("APOIOS/AVANÇAMENTOS", Tamanho_Tahoma10b, Brushes.Black, Margem_Esquerda + 10, posicaoY, New StringFormat())
        wdados = 0
        Do While wdados <= dgvApoio.RowCount - 1
            If CStr(dgvApoio.Rows(wdados).Cells(1).Value) = "Apoio" Then
                posicaoY = posicaoY + 20
                texto1 = dgvApoio.Rows(wdados).Cells(2).Value
                texto2 = dgvApoio.Rows(wdados).Cells(3).Value

                e.Graphics.DrawString(texto1, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 10, posicaoY, New StringFormat())
                e.Graphics.DrawString(texto2, Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 340, posicaoY, New StringFormat())
                posicaoY = posicaoY + 20
                e.Graphics.DrawString("DESIGNADO POR:___________________________________________________________________________ ", Tamanho_Tahoma8, Brushes.Black, Margem_Esquerda + 10, posicaoY, New StringFormat())

            End If
            wdados = wdados + 1
        Loop
        ' The closing rule is drawn 20 units below the last printed line.
        posicaoY = posicaoY + 20
        e.Graphics.DrawLine(caneta, Margem_Esquerda, posicaoY, Margem_Direita, posicaoY)

        '=====================================================================================================================================

        linesPerPage = e.MarginBounds.Height / Tamanho_Tahoma8.GetHeight(e.Graphics) - 10

        Linha1 = Linha1 + 1
        ' y2 starts at 0, so it is 20 here. The line below is drawn at y 20, and the two side
        ' lines run between y 110 and y 20, across the header area.
        y2 += 20

        e.Graphics.DrawLine(caneta, Margem_Esquerda, y2, Margem_Direita, y2)
        e.Graphics.DrawLine(caneta, Margem_Direita, 110, Margem_Direita, y2)
        e.Graphics.DrawLine(caneta, Margem_Esquerda, 110, Margem_Esquerda, y2)

        y2 += 20
        Linha1 = Linha1 + 1

        ' The resource image fills a 90 by 70 box at (50, 30), left of the titles. It is drawn
        ' last, so it sits over anything already drawn in that box.
        e.Graphics.DrawImage(My.Resources._6261_64x64, 50, 30, 90, 70)

    End Sub

End Class
