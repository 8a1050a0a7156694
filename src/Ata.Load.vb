' Prepares the meeting-record form for the date in dtpData. First it decides which Sunday of the
' month that date is and fills the schedule labels and default fields. Next it builds in-memory
' tables for announcements, ordinances, supports and minutes, loads each from an XML file in the
' startup folder named after a Form1 label, and binds it to a grid. Each "G" table reads the same
' file as its partner but is never filtered. After the CarregaGrid calls, the bound tables lose
' every row outside the date window or not on the chosen date. The remaining minutes row fills the
' text boxes, and the unfiltered minutes supply autocomplete suggestions.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data

Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    Private Sub Ata_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim wnumdia As Integer
        Dim mes As Integer

        ' Assigning a DayOfWeek to an Integer yields Sunday as 0, which is the value the loop
        ' below tests for.
        wnumdia = Me.dtpData.Value.DayOfWeek

        mes = dtpData.Value.Month

        Dim semana = 0


        ' Counts which Sunday of its month the chosen date is. Each pass steps one more week back
        ' and stops once that week falls in another month, where wnumdia is set to 2 only to end
        ' the loop. Example: a Sunday on the 15th reaches the 8th and the 1st, then the previous
        ' month at 21 days back, so semana = 3. A weekday never enters the loop and leaves semana
        ' at 0.
        While wnumdia = DayOfWeek.Sunday
            semana += 1
            wnumdia = Me.dtpData.Value.AddDays(-7 * semana).DayOfWeek
            If mes <> Me.dtpData.Value.AddDays(-7 * semana).Month Then
                wnumdia = 2
            End If

        End While


        ' semana selects the schedule shown: 1 or 3, 2 or 4, 5, and 0 for a date that is not a
        ' Sunday.
        If semana = 1 Or semana = 3 Then
            Me.cmbSacerdocio.Text = "1º e 3º Domingo"
            Me.Label35.Text = "Escola Dominical"
        Else
            If semana = 2 Or semana = 4 Then
                Me.cmbSacerdocio.Text = "2º e 4º Domingo"
                Me.Label35.Text = "Soc. Soc./Moças e Quóruns do Sacerdócio:"
            Else
                If semana = 5 Then
                    Me.cmbSacerdocio.Text = "5º Domingo"
                    Me.Label35.Text = "Aula do Bispado:"
                Else
                    Me.cmbSacerdocio.Text = "Dia da Semana"
                    Me.Label35.Text = "Não é Domingo"
                End If
            End If
        End If


        ' Form1 is used through its default instance, so the unit name comes from whatever that
        ' form's label shows at this moment.
        Me.txtUnidade.Text = Form1.lblUnidade.Text

        Me.cmbTempo1.SelectedIndex = 0
        Me.cmbTempo2.SelectedIndex = 0
        Me.cmbTempo3.SelectedIndex = 0

        ' The Integer 1 becomes the text "1" through VB's implicit conversion.
        Me.txtQtd.Text = 1
        Me.RadioButton1.Checked = True

        ' The announcement window runs from the chosen date to 15 days after it. Example: a date
        ' of the 10th keeps announcements dated the 10th through the 25th. Both pickers must be
        ' set here, before the announcement filters below read their Text.
        Me.dtpInicio.Text = Me.dtpData.Text
        Me.dtpFim.Value = Me.dtpData.Value.AddDays(15)


        ' Every column is added without a type, so it holds strings. Later code turns the date
        ' cells into dates with CDate before comparing them.
        DTAnuncios = New DataTable("Registro")

        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")

        ' The file name is the startup folder, the trimmed lblEstaca text and "Registro.xml". The
        ' Ordena, Apoio and Atas paths below use lblNumero without trimming it.
        If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") Then
            Try
                DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch
                ' When reading fails and the file has zero bytes, the empty table is written over
                ' it, so the next start finds readable XML. A non-empty file that fails to read is
                ' left as it is.
                If FileLen(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try

            dgvAnuncios.DataSource = DTAnuncios

            ' For unit type "A", a second file named after lblNumero is read into the same table.
            ' Its rows join the stake rows in one grid.
            If Form1.wTipUnidade = "A" Then

                If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") Then

                    Try
                        DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch
                        ' Clone copies only the columns and not the rows. The unit's empty file
                        ' therefore gets the schema without the stake announcements already loaded
                        ' above.
                        If FileLen(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try

                End If

                dgvAnuncios.DataSource = DTAnuncios

            End If

        Else

            ' A zero-byte file is created here. On the next start, ReadXml fails on it and the
            ' catch above writes a valid empty table into it.
            File.Create(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()

            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            ' Application.Exit returns to this method, so the rest of Load still runs before the
            ' forms close.
            Application.Exit()

        End If


        '============================

        DTOrdena = New DataTable("Ordena")

        DTOrdena.Columns.Add("Nome")
        DTOrdena.Columns.Add("Ordenanca")
        DTOrdena.Columns.Add("por")
        DTOrdena.Columns.Add("Data")

        ' DTOrdena and DTOrdenaG read the same file. Only DTOrdena is cut down to the chosen date
        ' below, while dgvOrdenaG keeps every date.
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") Then
            Try
                DTOrdena.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdena.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try

            dgvOrdena.DataSource = DTOrdena

        Else

            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()

            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            Application.Exit()
        End If

        '============================

        DTOrdenaG = New DataTable("Ordena")

        ' Same columns and file as DTOrdena, but this table is left unfiltered.
        DTOrdenaG.Columns.Add("Nome")
        DTOrdenaG.Columns.Add("Ordenanca")
        DTOrdenaG.Columns.Add("por")
        DTOrdenaG.Columns.Add("Data")

        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") Then
            Try
                DTOrdenaG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdenaG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try

            dgvOrdenaG.DataSource = DTOrdenaG

        Else

            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()

            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            Application.Exit()
        End If

        '================================

        DTApoio = New DataTable("Apoio")

        DTApoio.Columns.Add("Data")
        DTApoio.Columns.Add("Tipo")
        DTApoio.Columns.Add("Nome")
        DTApoio.Columns.Add("Chamado")

        ' Supports file, with the date in the first column. The filter below keeps only the rows
        ' for the chosen date.
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") Then
            Try
                DTApoio.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoio.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try

            dgvApoio.DataSource = DTApoio

        Else

            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()

            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            Application.Exit()
        End If

        '=================================

        DTApoioG = New DataTable("Apoio")

        DTApoioG.Columns.Add("Data")
        DTApoioG.Columns.Add("Tipo")
        DTApoioG.Columns.Add("Nome")
        DTApoioG.Columns.Add("Chamado")

        ' Unfiltered copy of the supports file, bound to dgvApoioG.
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") Then
            Try
                DTApoioG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoioG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try

            dgvApoioG.DataSource = DTApoioG

        Else

            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()

            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            Application.Exit()
        End If

        '=====================================

        DTAtas = New DataTable("Atas")

        ' The order of these columns fixes the cell indexes used later: 0 Data, 1 Frequencia, up
        ' to 25 TemaUOrador. Adding, removing or reordering columns here shifts every Cells(n)
        ' read below that fills the fields and the autocomplete lists.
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

        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") Then
            Try
                DTAtas.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") = 0 Then DTAtas.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            End Try

            dgv.DataSource = DTAtas

        Else

            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml").Close()

            MsgBox("O sistema criou o arquivo Atas.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            Application.Exit()
        End If


        ' Unfiltered copy of the minutes. Its grid dgvG later supplies the autocomplete
        ' suggestions, so names from every recorded date are offered.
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

        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") Then
            Try
                DTAtasG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml") = 0 Then DTAtasG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml")
            End Try

            dgvG.DataSource = DTAtasG

        Else

            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Atas.xml").Close()

            MsgBox("O sistema criou o arquivo Atas.xml na sua pasta " & Application.StartupPath & "\" & ". Reinicie a aplicação!")
            Application.Exit()
        End If


        ' These routines run after every grid is bound and before the filters below remove rows.
        CarregaGrid()

        CarregaGrid2()

        CarregaGrid3()

        CarregaGrid4()

        CarregaGrid5()

        CarregaGrid6()

        CarregaGrid7()

        ' wdados is not declared here. It is reused as the row index for each filter loop that
        ' follows and is reset to 0 before each one.
        wdados = 0
        Dim wfim As Object

        wfim = dgvAnuncios.RowCount - 1

        ' Deletes announcements dated before the start date. After the delete the next row slides
        ' into the same index, so wdados steps back one to check it. wfim is recomputed because
        ' the count shrinks. If the delete throws, the row stays and the index still moves past it.
        While wdados <= wfim

            ' Delete only marks the DataRow as deleted, and the bound view stops showing it.
            ' Nothing in this method writes the file back, so the filter affects only what the
            ' form displays.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try

            End If

            wfim = dgvAnuncios.RowCount - 1
            wdados += 1

        End While

        wdados = 0

        wfim = dgvAnuncios.RowCount - 1

        ' Second pass over the same grid: it removes announcements dated after dtpFim, so only
        ' those inside the start-to-end window stay.
        While wdados <= wfim

            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then

                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try

            End If

            wfim = dgvAnuncios.RowCount - 1
            wdados += 1

        End While

        wdados = 0

        wfim = dgvOrdena.RowCount - 1

        While wdados <= wfim

            ' Ordinances keep their date in the fourth column, Cells(3). Unlike announcements,
            ' they must match the chosen date exactly, not fall within a window.
            If CDate(dgvOrdena.Rows(wdados).Cells(3).Value) <> CDate(dtpData.Text) Then

                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try

            End If

            wfim = dgvOrdena.RowCount - 1
            wdados += 1

        End While

        wdados = 0

        wfim = dgvApoio.RowCount - 1

        While wdados <= wfim

            ' For supports, the date is in Cells(0), and only rows equal to the chosen date
            ' survive.
            If CDate(dgvApoio.Rows(wdados).Cells(0).Value) <> CDate(dtpData.Text) Then

                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try

            End If

            wfim = dgvApoio.RowCount - 1
            wdados += 1

        End While


        ' The supports and ordinance combos are set to their first item directly, without a Try.
        cmbApoio.SelectedIndex = 0
        cmbOrdena.SelectedIndex = 0

        Try

            ' Setting SelectedIndex to 0 throws when the combo has no items. The Try lets Load go
            ' on in that case.
            cmbHinoSacra.SelectedIndex = 0

        Catch ex As Exception

        End Try

        wdados = 0

        wfim = dgv.RowCount - 1

        While wdados <= wfim

            ' Only minutes recorded for the chosen date remain. Any remaining row is what fills
            ' the fields below.
            If CDate(dgv.Rows(wdados).Cells(0).Value) <> CDate(dtpData.Text) Then

                Try
                    CType(dgv.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception
                End Try

            End If

            wfim = dgv.RowCount - 1
            wdados += 1

        End While

        If dgv.RowCount - 1 >= 0 Then

            Try

                ' Cell indexes follow the DTAtas column order: 1 Frequencia, 8 HSacramental, and
                ' so on through 25 TemaUOrador. If any assignment throws, the rest are skipped,
                ' and the fields already set keep their values.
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

            ' With no minutes for this date, the text fields are emptied and the sacramental hymn
            ' combo shows "...". The cmbTempo combos are not touched and keep index 0 from earlier
            ' in Load.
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


        ' The loop walks every row of dgvG, the unfiltered minutes. Each listed field gets the
        ' value from its matching column in each row. Values repeated across dates are added again
        ' each time they appear.
        Dim wNome As String = ""
        For n = 0 To dgvG.RowCount - 1

            ' Cells(2) is the Presidida column.
            wNome = dgvG.Rows(n).Cells(2).Value.ToString
            With txtPresidida
                txtPresidida.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(3).Value.ToString
            With txtDirigida
                txtDirigida.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(4).Value.ToString
            With txtRegente
                txtRegente.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(5).Value.ToString
            With txtPianista
                txtPianista.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(6).Value.ToString
            With txtHinoAbertura
                txtHinoAbertura.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(7).Value.ToString
            With txtPOracao
                txtPOracao.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            ' Index 8 (the sacramental hymn) and index 10 (the first speaker's topic) are skipped.
            ' Those fields get no suggestions from this loop.
            wNome = dgvG.Rows(n).Cells(9).Value.ToString
            With txtPorador
                txtPorador.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            ' Cells(11) is SOrador. The topic in Cells(12) is skipped in the same way.
            wNome = dgvG.Rows(n).Cells(11).Value.ToString
            With txtSOrador
                txtSOrador.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            ' Cells(13) is HinoEspecial.
            wNome = dgvG.Rows(n).Cells(13).Value.ToString
            With txtHinoE
                txtHinoE.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            ' Cells(14) is UOrador. Its topic column, TemaUOrador at 25, is never read for
            ' suggestions.
            wNome = dgvG.Rows(n).Cells(14).Value.ToString
            With txtUOrador
                txtUOrador.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(15).Value.ToString
            With txtUHino
                txtUHino.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            ' Cells(16) is OFinal.
            wNome = dgvG.Rows(n).Cells(16).Value.ToString
            With txtOFinal
                txtOFinal.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(17).Value.ToString
            With txtHinoQuorum
                txtHinoQuorum.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            ' Cells(18) is OraQuorum.
            wNome = dgvG.Rows(n).Cells(18).Value.ToString
            With txtOraQuorum
                txtOraQuorum.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            wNome = dgvG.Rows(n).Cells(19).Value.ToString
            With txtPreludio
                txtPreludio.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


            ' Cells(20) is Posludio. It is the last column read here, so columns 21 to 25 add
            ' nothing to any suggestion list.
            wNome = dgvG.Rows(n).Cells(20).Value.ToString
            With txtPosludio
                txtPosludio.AutoCompleteCustomSource.Add(wNome)
                .AutoCompleteMode = AutoCompleteMode.Suggest
                .AutoCompleteSource = AutoCompleteSource.CustomSource
            End With


        Next

    End Sub

End Class
