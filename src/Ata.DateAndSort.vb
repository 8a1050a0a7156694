' Reacts to a new date in dtpData by working out which Sunday of the month it is, labelling the
' meeting and clearing every entry field. It then rebuilds seven shared DataTables from XML files
' in the startup folder. Announcements come from a stake Registro file and, for unit type "A",
' also from a ward file read into the same table; DTOrdena, DTApoio and DTAtas each load the same
' ward file as their G twin. After binding and the CarregaGrid calls, rows outside the date window
' are deleted from the non-G views, and dgv's current row, if any, fills the form. A missing file
' is created empty and the application is told to exit. A custom SortCompare orders dgv cells as
' dates when both parse.
Imports System.Data.OleDb
Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    Private Sub dtpData_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged
        ' Any day but Sunday skips the loop and leaves semana at 0, which falls to the "Dia da
        ' Semana" branch below.
        Dim wnumdia As Integer = dtpData.Value.DayOfWeek
        Dim mes As Integer = dtpData.Value.Month
        Dim semana As Object = 0
        If wnumdia = DayOfWeek.Sunday Then
            ' Each pass looks one more week back; a date 7*semana days earlier is always a Sunday
            ' too, so only leaving the month ends the loop. Example: for Sunday the 15th, the 8th
            ' and the 1st stay in the month, and 21 days back falls in the prior month, so semana
            ' stops at 3, the third Sunday.
            While wnumdia = DayOfWeek.Sunday

                semana += 1
                wnumdia = dtpData.Value.AddDays(-7 * semana).DayOfWeek
                If mes <> dtpData.Value.AddDays(-7 * semana).Month Then
                    ' 2 is simply a non-Sunday value; it only serves to end the loop.
                    wnumdia = 2
                End If
            End While
        End If
        ' semana runs from 1 to 5 for a Sunday, since a month holds at most five.
        If semana = 1 Or semana = 3 Then
            cmbSacerdocio.Text = "1º e 3º Domingo"
            Label35.Text = "Escola Dominical"
        ElseIf semana = 2 Or semana = 4 Then
            cmbSacerdocio.Text = "2º e 4º Domingo"
            Label35.Text = "Soc. Soc./Moças e Quóruns do Sacerdócio:"
        ElseIf semana = 5 Then
            cmbSacerdocio.Text = "5º Domingo"
            Label35.Text = "Aula do Bispado:"
        Else
            cmbSacerdocio.Text = "Dia da Semana"
            Label35.Text = "Não é Domingo"
        End If
        ' Every field is blanked before loading, so values typed for the previous date never carry
        ' over; a saved minute for the new date refills them further down.
        txtPresidida.Clear()
        txtDirigida.Clear()
        txtFrequencia.Clear()
        txtRegente.Clear()
        txtPianista.Clear()
        txtRecepcionista.Clear()
        txtHinoAbertura.Clear()
        txtPOracao.Clear()
        txtPorador.Clear()
        txtTPOrador.Clear()
        txtSOrador.Clear()
        txtTSOrador.Clear()
        txtHinoE.Clear()
        txtUOrador.Clear()
        txtUHino.Clear()
        txtOFinal.Clear()
        txtHinoQuorum.Clear()
        txtOraQuorum.Clear()
        txtPreludio.Clear()
        txtPosludio.Clear()
        txtPresidida.Focus()
        cmbHinoSacra.Text = "..."
        txtTUOrador.Clear()
        cmbTempo1.SelectedIndex = 0
        cmbTempo2.SelectedIndex = 0
        cmbTempo3.SelectedIndex = 0
        ' dtpInicio and dtpFim bound the announcement window that the deletion loops use: from the
        ' chosen date to 15 days after it.
        dtpInicio.Text = dtpData.Text
        dtpFim.Value = dtpData.Value.AddDays(15)
        'Inicializando o Registro
        DTAnuncios = New DataTable("Registro")
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")
        'Carregando o Registro de Anuncios caso exista
        If IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") Then
            Try
                DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch
                ' A zero-length file, such as one made by File.Create on an earlier run, fails to
                ' parse; writing the empty table over it gives the next ReadXml valid XML. A
                ' non-empty file that fails to parse is left as it is.
                If FileLen(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try
            dgvAnuncios.DataSource = DTAnuncios
            If Form1.wTipUnidade = "A" Then
                ' For unit type "A" the ward's own Registro file is read into the same DTAnuncios,
                ' so its rows are added after the stake rows and both show in one grid.
                If IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") Then
                    Try
                        DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch
                        ' Clone copies only the columns, so the stake rows already in DTAnuncios
                        ' are not written into the ward's file.
                        If FileLen(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try
                End If
                dgvAnuncios.DataSource = DTAnuncios
            End If
        Else
            ' The new empty file is closed at once to release its handle; on the next run it is
            ' zero-length, so the Catch branch above fills it with the empty table.
            IO.File.Create(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        'Inicializando o Sub-grupos Menores de SubOrdenanção
        DTOrdena = New DataTable("Ordena")
        DTOrdena.Columns.Add("Nome")
        DTOrdena.Columns.Add("Ordenanca")
        DTOrdena.Columns.Add("por")
        DTOrdena.Columns.Add("Data")
        'Carregando o Sub-grupos Menores caso exista
        If IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") Then
            Try
                DTOrdena.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdena.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try
            dgvOrdena.DataSource = DTOrdena
        Else
            IO.File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        'Inicializando o Sub-grupos Gerais de SubOrdenanção
        DTOrdenaG = New DataTable("Ordena")
        DTOrdenaG.Columns.Add("Nome")
        DTOrdenaG.Columns.Add("Ordenanca")
        DTOrdenaG.Columns.Add("por")
        DTOrdenaG.Columns.Add("Data")
        'Carregando o Sub-grupos Gerais caso exista
        If IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") Then
            Try
                DTOrdenaG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdenaG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try
            dgvOrdenaG.DataSource = DTOrdenaG
        Else
            IO.File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        'Inicializando o Apoio Ministerial
        DTApoio = New DataTable("Apoio")
        DTApoio.Columns.Add("Data")
        DTApoio.Columns.Add("Tipo")
        DTApoio.Columns.Add("Nome")
        DTApoio.Columns.Add("Chamado")
        'Carregando Apoio Ministerial caso exista
        If IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") Then
            Try
                DTApoio.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoio.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try
            dgvApoio.DataSource = DTApoio
        Else
            IO.File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        'Inicializando o Apoio Ministerial
        DTApoioG = New DataTable("Apoio")
        DTApoioG.Columns.Add("Data")
        DTApoioG.Columns.Add("Tipo")
        DTApoioG.Columns.Add("Nome")
        DTApoioG.Columns.Add("Chamado")
        'Carregando Apoio Ministerial caso exista
        If IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") Then
            Try
                DTApoioG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoioG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try
            dgvApoioG.DataSource = DTApoioG
        Else
            IO.File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        'Inicializando as Atas
        DTAtas = New DataTable("Atas")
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
        'Carregando as Atas
        If IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") Then
            Try
                DTAtas.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") = 0 Then DTAtas.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            End Try
            dgv.DataSource = DTAtas
        Else
            IO.File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml").Close()
            MsgBox("O sistema criou o arquivo Atas.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        'Inicializando as Atas gerais
        DTAtasG = New DataTable("Atas")
        DTAtasG.Columns.Add("Data")
        DTAtasG.Columns.Add("Frequencia")
        DTAtasG.Columns.Add("Presidida")
        DTAtasG.Columns.Add("Dirigida")
        DTAtasG.Columns.Add("Regente")
        DTAtasG.Columns.Add("Pianista")
        DTAtasG.Columns.Add("HinoAbertura")
        DTAtasG.Columns.Add("POracao")
        DTAtasG.Columns.Add("HSacramental")
        DTAtasG.Columns.Add("POrador")
        DTAtasG.Columns.Add("TemaPOrador")
        DTAtasG.Columns.Add("SOrador")
        DTAtasG.Columns.Add("TemaSOrador")
        DTAtasG.Columns.Add("HinoEspecial")
        DTAtasG.Columns.Add("UOrador")
        DTAtasG.Columns.Add("UHino")
        DTAtasG.Columns.Add("OFinal")
        DTAtasG.Columns.Add("HinoQuorum")
        DTAtasG.Columns.Add("OraQuorum")
        DTAtasG.Columns.Add("Preludio")
        DTAtasG.Columns.Add("Posludio")
        DTAtasG.Columns.Add("Tempo1")
        DTAtasG.Columns.Add("Tempo2")
        DTAtasG.Columns.Add("Tempo3")
        DTAtasG.Columns.Add("Recepcionista")
        DTAtasG.Columns.Add("TemaUOrador")
        'Carregando as Atas gerais
        If IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") Then
            Try
                DTAtasG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") = 0 Then DTAtasG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            End Try
            dgvG.DataSource = DTAtasG
        Else
            IO.File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml").Close()
            MsgBox("O sistema criou o arquivo Atas.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        CarregaGrid()
        CarregaGrid2()
        CarregaGrid3()
        CarregaGrid4()
        CarregaGrid5()
        CarregaGrid6()
        CarregaGrid7()
        'Deleta as linhas velhas ou novas == onde existe os parametros
        wdados = 0
        ' After the delete the next row moves into the same index, so the index is stepped back to
        ' avoid skipping it.
        While wdados <= dgvAnuncios.RowCount - 1
            ' Rows dated before the window start are removed. CDate parses both the cell and the
            ' picker text, so stored dates must be in a form the current culture accepts. Deleting
            ' through the DataRowView drops the row from the bound view, which is why RowCount
            ' shrinks during the loop.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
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
            ' This pass removes rows after dtpFim, so only announcements from the chosen date
            ' through 15 days later remain; for a date of 1 March, a row for 10 March stays and
            ' one for 20 March goes.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While
        'Deleta as linhas velhas ou novas == onde existe os parametros
        wdados = 0
        While wdados <= dgvOrdena.RowCount - 1
            ' Cells(3) lines up with Data, the fourth column of DTOrdena. Any row whose date
            ' differs from the chosen one, earlier or later, is removed from dgvOrdena's view
            ' only.
            If (CDate(dgvOrdena.Rows(wdados).Cells(3).Value) = CDate(dtpData.Text)) = False Then
                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While
        'Deleta as linhas velhas ou novas == onde existe os parametros
        wdados = 0
        While wdados <= dgvApoio.RowCount - 1
            ' DTApoio holds Data in its first column, so Cells(0) is tested here; only rows for
            ' exactly the chosen date remain.
            If (CDate(dgvApoio.Rows(wdados).Cells(0).Value) = CDate(dtpData.Text)) = False Then
                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While
        cmbApoio.SelectedIndex = 0
        cmbOrdena.SelectedIndex = 0
        ' Setting SelectedIndex to 0 throws when the combo has no items; the empty Catch lets the
        ' handler go on with the text left as "...".
        Try
            cmbHinoSacra.SelectedIndex = 0
        Catch ex As Exception

        End Try
        wdados = 0
        While wdados <= dgv.RowCount - 1
            ' Leaves in dgv only the minutes saved for the chosen date, which the block below
            ' reads.
            If (CDate(dgv.Rows(wdados).Cells(0).Value) = CDate(dtpData.Text)) = False Then
                Try
                    CType(dgv.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try
            End If
            wdados = wdados + 1
        End While
        ' Cell indexes 1 to 25 follow the DTAtas column order, so HSacramental (8) goes to
        ' cmbHinoSacra and TemaUOrador (25) to txtTUOrador. An empty cell holds DBNull, and
        ' converting it to text throws; the Catch then stops the filling, leaving the later fields
        ' as cleared at the top.
        If dgv.RowCount - 1 >= 0 Then  'Carrega o os campos com os valores da linha selecionada
            Try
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
        Else
            ' With no minute for this date the form is blank, and focus returns to txtPresidida so
            ' a new minute can be typed.
            txtPresidida.Clear()
            txtDirigida.Clear()
            txtFrequencia.Clear()
            txtRegente.Clear()
            txtPianista.Clear()
            txtRecepcionista.Clear()
            txtHinoAbertura.Clear()
            txtPOracao.Clear()
            txtPorador.Clear()
            txtTPOrador.Clear()
            txtSOrador.Clear()
            txtTSOrador.Clear()
            txtHinoE.Clear()
            txtUOrador.Clear()
            txtUHino.Clear()
            txtOFinal.Clear()
            txtHinoQuorum.Clear()
            txtOraQuorum.Clear()
            txtPreludio.Clear()
            txtPosludio.Clear()
            txtPresidida.Focus()
            cmbHinoSacra.Text = "..."
            txtTUOrador.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Gives dgv a comparison that treats cell values as dates when they parse as dates, and falls
    ''' back to text order otherwise.
    ''' </summary>
    Private Sub dgv_SortCompare(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles dgv.SortCompare
        'This code changes the sorter to put duplicate record next to each other
        'Add "handles" to use the same code with all DataGridView
        Dim temp As Date
        ' TryParse only tests whether the value parses; temp is overwritten and unused, and the
        ' original cell values are compared afterwards.
        If Not DateTime.TryParse(e.CellValue1, temp) Then
            ' When the first cell is not a date, the two cells compare as text, even if the second
            ' one is a date.
            e.SortResult = String.Compare(e.CellValue1, e.CellValue2)
        ElseIf Not DateTime.TryParse(e.CellValue2, temp) Then
            ' A date in the first cell against a non-date in the second puts the date first by
            ' returning -1.
            e.SortResult = -1
        Else
            ' Both values parse, so late binding converts them to dates and they compare by time.
            ' For example, "10/01/2023" sorts before "02/01/2024" here, whereas text order would
            ' put it after.
            e.SortResult = DateTime.Compare(e.CellValue1, e.CellValue2)
        End If
        ' Handled makes the grid use SortResult instead of its own comparison.
        e.Handled = True

    End Sub
End Class
