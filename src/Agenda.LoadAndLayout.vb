' Sets up the form on load and switches its layout between two meeting types. Load reads several
' XML files in the application folder into string-column DataTables, binds each to its grid, and
' then deletes the rows that fall outside the dates on the form. The file names depend on Form1's
' labels, and a missing file is created empty before the application is asked to exit. The RB1 and
' RB2 click handlers swap TabPage4 and TabPage5 and change the labels and fields that belong to
' each layout.
Imports System.IO

Partial Public Class Agenda
    Inherits System.Windows.Forms.Form

    Private Sub Agenda_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' RB3's caption is built from Form1's unit label; when wTipUnidade is "A", RB3 and chkAla
        ' are hidden.
        RB3.Text = "Conferência da " & Form1.lblUnidade.Text
        If Form1.wTipUnidade = "A" Then
            RB3.Visible = False
            chkAla.Visible = False
        End If

        ' Layout at load follows RB1: when it is checked, TabPage4 is removed and the first label
        ' reads "Pensamento:", matching what RB1_Click sets; otherwise only the picture changes.
        If RB1.Checked = True Then
            PicReuniao.Image = My.Resources.Reuniao
            TabControl2.TabPages.Remove(TabPage4)
            Label26.Text = "Pensamento:"
            Label25.Visible = False
            txtPosludio.Visible = False
        Else
            PicReuniao.Image = My.Resources.treinamento
        End If
        ' The announcement window runs from one day before dtpData to 22 days after it; for
        ' dtpData on March 10, dtpInicio becomes March 9 and dtpFim becomes April 1.
        dtpInicio.Value = dtpData.Value.AddDays(-1)
        dtpFim.Value = dtpData.Value.AddDays(22)


        '*********************************************************************************************************

        Dim wnLinhasDados As Object
        'Inicializa o DataTable para anuncios
        DTAnuncios = New DataTable("Registro")
        ' No type is given, so every column is String; they are declared before ReadXml so file
        ' elements with these names fill them, and the date loops below must convert with CDate.
        DTAnuncios.Columns.Add("data")
        DTAnuncios.Columns.Add("hor")
        DTAnuncios.Columns.Add("alaestaca")
        DTAnuncios.Columns.Add("organizacao")
        DTAnuncios.Columns.Add("evento")

        'Carrega as informações da tabela de memória
        If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") Then
            Try
                DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            Catch
                ' Only an empty file (just created) is rewritten, with the column layout; an
                ' unreadable one is left as it is.
                If FileLen(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml") = 0 Then DTAnuncios.WriteXml(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml")
            End Try
            'Mostra as informações no Grid
            dgvAnuncios.DataSource = DTAnuncios

            ' For unit type "A", a second file keyed by lblNumero is read into the same
            ' DTAnuncios, so its rows are added to those already loaded and the grid shows both
            ' sets.
            If Form1.wTipUnidade = "A" Then
                If File.Exists(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") Then
                    Try
                        DTAnuncios.ReadXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    Catch
                        ' Clone copies only the column layout, so the empty unit file receives the
                        ' schema without the rows just loaded from the other file.
                        If FileLen(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml") = 0 Then DTAnuncios.Clone().WriteXml(Application.StartupPath & "\" & Trim(Form1.lblNumero.Text) & "Registro.xml")
                    End Try

                End If
                'Mostra as informações no Grid
                dgvAnuncios.DataSource = DTAnuncios
            End If


        Else
            ' Application.Exit does not leave this handler, so the remaining loads and loops still
            ' run before the application closes. On the next start, the empty file fails to parse
            ' and the Catch writes the column layout into it.
            File.Create(Application.StartupPath & "\" & Trim(Form1.lblEstaca.Text) & "Registro.xml").Close()
            MsgBox("O sistema criou o arquivo registro.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")

            Application.Exit()
        End If

        '*********************************************************************************************************

        'Inicializa o DataTable
        DTOrdena = New DataTable("Ordena")
        ' DTOrdena and DTOrdenaG read the same Ordena.xml; only DTOrdena is later cut down to the
        ' meeting date, so dgvOrdenaG keeps every row.
        DTOrdena.Columns.Add("Nome")
        DTOrdena.Columns.Add("Ordenanca")
        DTOrdena.Columns.Add("por")
        DTOrdena.Columns.Add("Data")
        'Carrega as informações da tabela de memória
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") Then
            Try
                DTOrdena.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdena.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try
            'Mostra as informações no Grid
            dgvOrdena.DataSource = DTOrdena
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        '*********************************************************************************************************
        'Inicializa o DataTable
        DTOrdenaG = New DataTable("Ordena")
        DTOrdenaG.Columns.Add("Nome")
        DTOrdenaG.Columns.Add("Ordenanca")
        DTOrdenaG.Columns.Add("por")
        DTOrdenaG.Columns.Add("Data")
        'Carrega as informações da tabela de memória
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") Then
            Try
                DTOrdenaG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml") = 0 Then DTOrdenaG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml")
            End Try
            'Mostra as informações no Grid
            dgvOrdenaG.DataSource = DTOrdenaG
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Ordena.xml").Close()
            MsgBox("O sistema criou o arquivo Ordena.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        '*********************************************************************************************************

        'Inicializa o DataTable
        DTApoio = New DataTable("Apoio")
        ' DTApoio and DTApoioG share Apoio.xml in the same way: DTApoio is filtered to the meeting
        ' date below, while DTApoioG keeps all rows.
        DTApoio.Columns.Add("Data")
        DTApoio.Columns.Add("Tipo")
        DTApoio.Columns.Add("Nome")
        DTApoio.Columns.Add("Chamado")
        'Carrega as informações da tabela de memória
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") Then
            Try
                DTApoio.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoio.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try
            'Mostra as informações no Grid
            dgvApoio.DataSource = DTApoio
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If

        '*********************************************************************************************************
        'Inicializa o DataTable
        DTApoioG = New DataTable("Apoio")
        DTApoioG.Columns.Add("Data")
        DTApoioG.Columns.Add("Tipo")
        DTApoioG.Columns.Add("Nome")
        DTApoioG.Columns.Add("Chamado")
        'Carrega as informações da tabela de memória
        If File.Exists(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") Then
            Try
                DTApoioG.ReadXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            Catch
                If FileLen(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml") = 0 Then DTApoioG.WriteXml(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml")
            End Try
            'Mostra as informações no Grid
            dgvApoioG.DataSource = DTApoioG
        Else
            File.Create(Application.StartupPath & "\" & Form1.lblNumero.Text & "Apoio.xml").Close()
            MsgBox("O sistema criou o arquivo Apoio.xml na sua pasta " & Application.StartupPath & "\. Reinicie a aplicação!")
            Application.Exit()
        End If
        ' These run after every table is bound and before any row is deleted.
        CarregaGrid()
        CarregaGrid2()
        CarregaGrid3()
        CarregaGrid6()
        CarregaGrid7()
        ' wdados is the shared row index reused by all four filtering loops, so it is reset to 0
        ' before each one.
        wdados = 0
        'elimina registros anteriores à data de início
        wnLinhasDados = dgvAnuncios.RowCount - 1
        ' Each pass recomputes RowCount, and the index is stepped back after a removal. This is
        ' needed because the delete shifts the next row into the same slot; without the step back,
        ' that row would be skipped.
        Do While wdados <= wnLinhasDados
            ' Deleting through the DataRowView marks the DataRow as deleted, which drops it from
            ' the bound view and shrinks RowCount. For rows dated 5, 8 and 12 with a start date of
            ' 9, index 0 is deleted and the index returns to 0, the row dated 8 is then deleted
            ' the same way, and the row dated 12 stays.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) < CDate(dtpInicio.Text) Then
                Try
                    ' If Delete throws, the index is not stepped back and the loop moves on to the
                    ' next row.
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados -= 1
                Catch ex As Exception
                End Try
            End If
            wnLinhasDados = dgvAnuncios.RowCount - 1
            wdados += 1
        Loop

        wdados = 0
        'elimina registros posteriores à data final
        wnLinhasDados = dgvAnuncios.RowCount - 1
        Do While wdados <= wnLinhasDados
            ' Both comparisons are strict, so rows dated exactly on dtpInicio or dtpFim are kept.
            If CDate(dgvAnuncios.Rows(wdados).Cells(0).Value) > CDate(dtpFim.Text) Then
                Try
                    CType(dgvAnuncios.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados -= 1
                Catch ex As Exception
                End Try
            End If
            wnLinhasDados = dgvAnuncios.RowCount - 1
            wdados += 1
        Loop

        wdados = 0

        'elimina registros que não sejam dos dias das reuniões
        wnLinhasDados = dgvOrdena.RowCount - 1
        Do While wdados <= wnLinhasDados
            ' Ordena rows are matched on column 3 (Data) and must equal the meeting date exactly;
            ' any other date is removed from this grid's table.
            If CDate(dgvOrdena.Rows(wdados).Cells(3).Value) <> CDate(dtpData.Text) Then
                Try
                    CType(dgvOrdena.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados -= 1
                Catch ex As Exception
                End Try
            End If
            wnLinhasDados = dgvOrdena.RowCount - 1
            wdados += 1
        Loop

        wdados = 0
        wnLinhasDados = dgvApoio.RowCount - 1
        Do While wdados <= wnLinhasDados
            ' Apoio keeps its date in column 0, so that column is compared with the meeting date
            ' here.
            If CDate(dgvApoio.Rows(wdados).Cells(0).Value) <> CDate(dtpData.Text) Then
                Try
                    CType(dgvApoio.Rows(wdados).DataBoundItem, DataRowView).Delete()
                    wdados -= 1
                Catch ex As Exception
                End Try
            End If
            wnLinhasDados = dgvApoio.RowCount - 1
            wdados += 1
        Loop

        ' Setting SelectedIndex to 0 needs each combo box to hold at least one item, or it throws.
        cmbApoio.SelectedIndex = 0
        cmbOrdena.SelectedIndex = 0
    End Sub

    Private Sub RB2_Click(sender As Object, e As System.EventArgs) Handles RB2.Click
        ' Switches to the layout shown on the dtpData-based form when RB2 is clicked, with an
        ' OldLace background and the other picture.
        BackColor = Color.OldLace
        Label31.Text = "TEMA"
        Label31.Visible = True
        txtTema.Visible = True
        PicReuniao.Image = My.Resources.treinamento
        ' When the selected tab is already "Oradores/Hinos", the tab pages and the Preludio and
        ' Posludio fields are left as they are.
        If TabControl2.SelectedTab.Text = "Oradores/Hinos" Then
        Else
            ' TabPage4 is added before TabPage5 is removed, and the label and txtPosludio are made
            ' visible to match that layout.
            TabControl2.TabPages.Add(TabPage4)
            TabControl2.TabPages.Remove(TabPage5)
            Label26.Text = "Preludio:"
            Label25.Visible = True
            txtPosludio.Visible = True
        End If
        ' Label32 and txtSessao are hidden whichever branch ran.
        Label32.Visible = False
        txtSessao.Visible = False
    End Sub

    Private Sub RB1_Click(sender As Object, e As System.EventArgs) Handles RB1.Click
        ' Mirror of RB2_Click for the RB1 layout, with a Gainsboro background.
        BackColor = Color.Gainsboro
        Label31.Text = "TEMA"
        Label31.Visible = True
        txtTema.Visible = True
        PicReuniao.Image = My.Resources.Reuniao
        ' A selected tab named "Assuntos" skips the swap, so the tab pages and the Pensamento
        ' label stay unchanged.
        If TabControl2.SelectedTab.Text = "Assuntos" Then
        Else
            ' TabPage5 is restored, TabPage4 is removed, and txtPosludio is hidden, matching the
            ' RB1 setup done in Agenda_Load.
            TabControl2.TabPages.Add(TabPage5)
            TabControl2.TabPages.Remove(TabPage4)
            Label26.Text = "Pensamento:"
            Label25.Visible = False
            txtPosludio.Visible = False
        End If
        ' These two fields are hidden by both click handlers, so neither layout shows them after a
        ' switch.
        Label32.Visible = False
        txtSessao.Visible = False
    End Sub

End Class
