' Reloads the agenda data each time the end date picker changes and narrows three of its grids to
' the chosen date range. Five DataTables are rebuilt from XML files in the application folder,
' named by Form1's lblEstaca or lblNumero text, and bound to their grids. If a file is missing, it
' is created empty, the user is told to restart, and Application.Exit is called. After the
' CarregaGrid helpers run on the freshly loaded tables, rows dated before dtpInicio or after
' dtpFim are deleted from the announcement, Ordena and Apoio grids; the G tables are not filtered
' here.
Imports System.IO
Partial Public Class Agenda
    Inherits System.Windows.Forms.Form

    Private Sub dtpFim_ValueChanged(sender As Object, e As EventArgs) Handles dtpFim.ValueChanged

        ' The tables are rebuilt from disk on every change rather than filtered in place, so rows
        ' removed by a narrower range come back when the range is widened again; the filtering
        ' below does not rewrite the files.
        DTAnuncios = New DataTable("Registro")
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")
        ' The announcement file name uses the trimmed lblEstaca text, while the Ordena and Apoio
        ' files below use the lblNumero text untrimmed, so padding spaces in a label give a
        ' different file name.
        Dim existe As Boolean = System.IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
        If existe = True Then
            Try
                ' If the file cannot be read, the Catch writes the column layout into it only when
                ' it is empty (just created); other contents are left as they are.
                DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try
            dgvAnuncios.DataSource = DTAnuncios

            ' When wTipUnidade is "A", a second file named by lblNumero is read into the same
            ' DTAnuncios; with no primary key defined, ReadXml adds its rows after those already
            ' loaded, and the grid shows both sets.
            If Form1.wTipUnidade = "A" Then
                existe = System.IO.File.Exists(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")

                If existe = True Then
                    Try
                        DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch
                        ' Clone copies only the columns, so an empty lblNumero file gets an empty
                        ' table written to it, not the rows already loaded from the lblEstaca
                        ' file.
                        If FileLen(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try
                End If
                dgvAnuncios.DataSource = DTAnuncios
            End If
        Else
            ' Close releases the handle File.Create opens, leaving a zero-length file that the
            ' FileLen check in the Catch treats as newly created on the next start.
            File.Create(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If


        DTOrdena = New DataTable("Ordena")
        DTOrdena.Columns.Add("Nome")
        DTOrdena.Columns.Add("Ordenanca")
        DTOrdena.Columns.Add("por")
        DTOrdena.Columns.Add("Data")
        existe = System.IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
        If existe = True Then
            Try
                DTOrdena.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdena.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try
            dgvOrdena.DataSource = DTOrdena
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        'Ordenados Gerados Automaticamente
        DTOrdenaG = New DataTable("Ordena")
        DTOrdenaG.Columns.Add("Nome")
        DTOrdenaG.Columns.Add("Ordenanca")
        DTOrdenaG.Columns.Add("por")
        DTOrdenaG.Columns.Add("Data")
        ' DTOrdenaG reads the same Ordena file into a separate table, so the date filtering
        ' applied later to dgvOrdena leaves dgvOrdenaG untouched.
        existe = System.IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
        If existe = True Then
            Try
                DTOrdenaG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdenaG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try
            dgvOrdenaG.DataSource = DTOrdenaG
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        'Loc Apoio
        DTApoio = New DataTable("Apoio")
        DTApoio.Columns.Add("Data")
        DTApoio.Columns.Add("Tipo")
        DTApoio.Columns.Add("Nome")
        DTApoio.Columns.Add("Chamado")
        existe = System.IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
        If existe = True Then
            Try
                DTApoio.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoio.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try
            dgvApoio.DataSource = DTApoio
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        'Loc Apoio Geral
        DTApoioG = New DataTable("Apoio")
        DTApoioG.Columns.Add("Data")
        DTApoioG.Columns.Add("Tipo")
        DTApoioG.Columns.Add("Nome")
        DTApoioG.Columns.Add("Chamado")
        ' As with Ordena, DTApoioG is a second, independent load of the Apoio file that the later
        ' date filtering does not touch.
        existe = System.IO.File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
        If existe = True Then
            Try
                DTApoioG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoioG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try
            dgvApoioG.DataSource = DTApoioG
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        ' These calls run before the date filtering below, so they see the tables exactly as
        ' loaded from the files.
        CarregaGrid()
        'Aniversariantes
        CarregaGrid2()
        CarregaGrid3()
        'Copiar Ordena
        CarregaGrid6()
        'LocApoio
        CarregaGrid7()

        'Trata Anuncios
        wdados = 0
        ' Removing a row shifts the next one into the same index, so the index is stepped back to
        ' re-check that position. If the delete throws, the Catch skips the step-back and the loop
        ' moves past that row.
        While wdados <= dgvAnuncios.RowCount - 1
            ' Example: with rows dated the 1st, 2nd and 10th and dtpInicio on the 5th, index 0 is
            ' deleted, stepped back to -1 and then returned to 0. The former second row now sits
            ' at 0 and is deleted the same way. The row for the 10th stays and the loop ends. Cell
            ' and picker text both go through CDate, so the comparison is by date under the
            ' current culture, not as strings.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
                Try
                    ' DataBoundItem is the DataRowView behind the grid row; deleting it drops the
                    ' row from the bound view, so RowCount falls by one.
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try

            End If
            wdados = wdados + 1
        End While
        wdados = 0
        While wdados <= dgvAnuncios.RowCount - 1
            ' Lower and upper bounds are checked in separate passes with strict comparisons, so a
            ' date equal to either bound is kept.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try

            End If
            wdados = wdados + 1
        End While

        'Trata Ordena
        wdados = 0
        While wdados <= dgvOrdena.RowCount - 1
            ' Ordena rows are filtered on column 3, its Data column, whereas the announcement and
            ' Apoio grids use column 0.
            If CDate(dgvOrdena.Rows(wdados).Cells(3).Value) < CDate(dtpInicio.Text) Then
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
            If CDate(dgvOrdena.Rows(wdados).Cells(3).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try

            End If
            wdados = wdados + 1
        End While

        'Trata Apoio
        wdados = 0
        While wdados <= dgvApoio.RowCount - 1
            If CDate(dgvApoio.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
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
            If CDate(dgvApoio.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados = wdados - 1
                Catch ex As Exception

                End Try

            End If
            wdados = wdados + 1
        End While
        ' Setting SelectedIndex to 0 requires each combo to hold at least one item; on an empty
        ' list this assignment throws.
        cmbApoio.SelectedIndex = 0
        cmbOrdena.SelectedIndex = 0
    End Sub

End Class
