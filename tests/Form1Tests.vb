''' <summary>The main window, started as the program starts it.</summary>
Public Class Form1Tests
    Inherits ProgramTest

    <Fact>
    Public Sub StartShowsTheUnitOfTheConfiguration()
        ' The configuration is name, unit number, type and stake number. Type "A" shows the name
        ' as an Ala, enables Ata Batismal and disables publishing the stake calendar.
        Ui.NewFolder("Centro|123|A|456")
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        Assert.Equal("Ala Centro", main.lblUnidade.Text)
        Assert.Equal("123", main.lblNumero.Text)
        Assert.Equal("456", main.lblEstaca.Text)
        Assert.True(main.AtaBatismalToolStripMenuItem.Enabled)
        Assert.False(main.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Enabled)
        Ui.Finish()

        ' Type "E", with the stake number as its own unit number, turns the label to Estaca and
        ' swaps which menu items are enabled.
        Ui.NewFolder("Norte|456|E|456")
        Ui.EmptyFiles("456", "456")
        main = Ui.Start()
        Assert.Equal("Estaca Norte", main.lblUnidade.Text)
        Assert.False(main.AtaBatismalToolStripMenuItem.Enabled)
        Assert.True(main.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub FirstStartAsksForTheUnitAndWritesTheConfiguration()
        ' With no configuration file, the start opens the configuration window worked below, and
        ' "Yes" answers what follows it.
        Ui.NewFolder(Nothing)
        Ui.EmptyFiles("77", "78")
        Ui.Answer(Ui.Work(Of BeltaTo.UnidadeCfg)(Sub(cfg)
                                                     cfg.txtUnidade.Text = "Sul"
                                                     cfg.txtNumero.Text = "77"
                                                     ' Index 1 of the type list is written as "E", as the
                                                     ' file check below shows.
                                                     cfg.cmbTipo.SelectedIndex = 1
                                                     cfg.txtNumEstaca.Text = "78"
                                                     cfg.btnGravar.PerformClick()
                                                 End Sub), "Yes")
        Dim main = Ui.Start()
        Assert.Equal({"Sul", "77", "E", "78"}, File.ReadAllLines(Path.Combine(Ui.Folder, "BeltaToCfg.txt")))
        Assert.Equal("Estaca Sul", main.lblUnidade.Text)
        Assert.False(main.AtaBatismalToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub AMissingDataFileIsCreatedAndTheNextStartWorks()
        ' Only the stake calendar exists and the unit's files are missing, so the start creates
        ' them and asks for a restart.
        Ui.NewFolder()
        Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro)
        Ui.Answer("OK")
        Ui.Start()
        Assert.Contains(Ui.Shown, Function(t) t.Contains("Reinicie"))
        Assert.True(File.Exists(Path.Combine(Ui.Folder, "123Entrevistas.xml")))
        Ui.Finish()
        Ui.Shown.Clear()

        ' With the files now in place, a second start shows no message at all.
        Dim main = Ui.Start()
        Assert.Empty(Ui.Shown)
        Assert.Equal("Ala Centro", main.lblUnidade.Text)
    End Sub

    <Fact>
    Public Sub MainWindowListsTheInterviewsOfTheChosenDateByHour()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Ui.WriteTable("123Entrevistas.xml", "Entrevistas", Ui.Entrevistas,
                      Ui.Day(3) & "|10:00|Recomendação|Bispo|Maria Lima|",
                      Ui.Day(1) & "|09:00|Recomendação|Bispo|Outro Dia|",
                      Ui.Day(3) & "|08:30|Periódico|Bispo|José Silva|")
        File.WriteAllText(Path.Combine(Ui.Folder, "Templo.txt"), "Templo aberto às terças")
        Dim main = Ui.Start()
        ' Today has no interviews, so the group stays hidden.
        Assert.False(main.GroupBox1.Visible)
        Assert.Contains("Templo aberto às terças", main.txtTemplo.Text)
        ' Events are pumped for 1.5 seconds before the date label is read, since the label is
        ' checked only after the start has run for a while.
        Dim clock = Date.Now.AddSeconds(1.5)
        While Date.Now < clock
            Application.DoEvents()
        End While
        Assert.StartsWith(Ui.Day(), main.Label1.Text)

        ' In 3 days two interviews exist, listed by hour: 08:30 José Silva comes before 10:00
        ' Maria Lima, and the row one day ahead is left out.
        main.dtpData.Value = Date.Today.AddDays(3)
        Application.DoEvents()
        Assert.True(main.GroupBox1.Visible)
        Assert.Equal({"José Silva", "Maria Lima"}, Ui.Column(main.dgvAgenda, 4))
    End Sub

    <Fact>
    Public Sub PrintsTheDaysInterviewsOrShowsThemInPreview()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Ui.WriteTable("123Entrevistas.xml", "Entrevistas", Ui.Entrevistas, Ui.Day() & "|10:00|Recomendação|Bispo|Maria Lima|")
        Dim main = Ui.Start()
        Dim text = Ui.Printed(Sub()
                                  Ui.Answer("Yes", "OK")
                                  Ui.DoubleClick(main.PicImp)
                              End Sub)
        Assert.Contains("Maria Lima", text)
        Assert.Contains("Ala Centro", text)

        ' "No" opens the preview, "OK" answers the message and "Close" closes the preview. No
        ' reply is left over, and the last window shown is the preview.
        Ui.Answer("No", "OK", "Close")
        Ui.DoubleClick(main.PicImp)
        Assert.Equal(0, Ui.Pending)
        Assert.Equal("Vizualizando Impressão", Ui.Shown.Last())
    End Sub

    <Fact>
    Public Sub ZerarEmptiesTheFilesOnlyForTheUnitNumber()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Ui.WriteTable("123Entrevistas.xml", "Entrevistas", Ui.Entrevistas, Ui.Day() & "|10:00|Recomendação|Bispo|Maria Lima|")
        Dim main = Ui.Start()
        ' A typed number other than the unit's (999) leaves the files untouched.
        Ui.Answer("999")
        main.ZerarAtasToolStripMenuItem.PerformClick()
        Assert.Equal(1, Ui.ReadTable("123Entrevistas.xml").Rows.Count)

        ' Typing the unit's number empties all five unit files, and afterwards the program has no
        ' window open.
        Ui.Answer("123", "OK")
        main.ZerarAtasToolStripMenuItem.PerformClick()
        For Each name In {"Registro", "Ordena", "Apoio", "Entrevistas", "Atas"}
            Assert.Equal(0, Ui.ReadTable("123" & name & ".xml").Rows.Count)
        Next
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub MenusOpenTheirWindowsAndSairCloses()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        ' Each menu item opens a modal window that the queued "Close" ends, and Shown keeps the
        ' titles checked below.
        For Each item In {main.CalendáriosToolStripMenuItem, main.AtaSacramentalToolStripMenuItem, main.AtaBatismalToolStripMenuItem,
                          main.EntrevistasToolStripMenuItem, main.AgendaPReuniãoToolStripMenuItem, main.RecibosComprovantesToolStripMenuItem}
            Ui.Answer("Close")
            item.PerformClick()
        Next
        Assert.Contains("Calendário de Atividades", Ui.Shown)
        Assert.Contains("Ata", Ui.Shown)
        Assert.Contains("ABatis", Ui.Shown)
        Assert.Contains("Entrevistas", Ui.Shown)
        Assert.Contains("Agenda", Ui.Shown)
        Assert.Contains("Formuário de Despesas", Ui.Shown)
        ' Sair hides the main window.
        main.SairToolStripMenuItem.PerformClick()
        Assert.False(main.Visible)
    End Sub
End Class
