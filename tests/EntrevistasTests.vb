''' <summary>Entrevistas, opened from the main window's menu.</summary>
Public Class EntrevistasTests
    Inherits ProgramTest

    ''' <summary>
    ''' Uses an already started main window, so one test can open the window several times against
    ''' the same files. The steps run once the window is open modally.
    ''' </summary>
    Private Shared Sub Open(main As BeltaTo.Form1, steps As Action(Of BeltaTo.Entrevistas))
        Ui.Answer(Ui.Work(steps))
        main.EntrevistasToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ScheduledInterviewIsKeptAndShownOnItsDate()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        Open(main, Sub(w)
                       w.dtpData.Value = Date.Today.AddDays(2)
                       ' The mask takes digits only, so "1000" is 10:00.
                       w.mskHor.Text = "1000"
                       w.txtMembro.Text = "João Souza"
                       w.btnSalvar.PerformClick()
                   End Sub)
        Dim listed As List(Of String) = Nothing
        ' A second opening reads the file again, so the listing shows the interview was stored.
        Open(main, Sub(w) listed = Ui.Column(w.dgvRegistro, 4))
        Assert.Equal({"João Souza"}, listed)

        ' The main window's agenda for that date lists the interview too, and the file keeps the
        ' date as a dd/MM/yyyy text.
        main.dtpData.Value = Date.Today.AddDays(2)
        Assert.Equal({"João Souza"}, Ui.Column(main.dgvAgenda, 4))
        Assert.Equal(Ui.Day(2), Ui.ReadTable("123Entrevistas.xml").Rows(0)("data"))
    End Sub

    <Fact>
    Public Sub InterviewsAreListedByDateAndAMissingFileIsCreated()
        Ui.NewFolder()
        Ui.EmptyFiles()
        ' The February row is written first, yet the listing puts January first, so rows are
        ' ordered by date and not by file position.
        Ui.WriteTable("123Entrevistas.xml", "Entrevistas", Ui.Entrevistas,
                      "10/02/2025|10:00|Recomendação|Bispo|Fevereiro|",
                      "20/01/2025|10:00|Recomendação|Bispo|Janeiro|")
        Dim main = Ui.Start()
        Dim listed As List(Of String) = Nothing
        Open(main, Sub(w) listed = Ui.Column(w.dgvRegistro, 4))
        Assert.Equal({"Janeiro", "Fevereiro"}, listed)

        ' Without the file the program reports that it created it, and the queued "OK" answers
        ' that message.
        File.Delete(Path.Combine(Ui.Folder, "123Entrevistas.xml"))
        Ui.Answer("OK")
        Try
            main.EntrevistasToolStripMenuItem.PerformClick()
        Catch ex As ObjectDisposedException
            ' Application.Exit, after the message, has closed the window before it is shown.
        End Try
        Assert.Contains(Ui.Shown, Function(t) t.StartsWith("O sistema criou o arquivo Entrevistas.xml"))
        Assert.True(File.Exists(Path.Combine(Ui.Folder, "123Entrevistas.xml")))
    End Sub

    <Fact>
    Public Sub AShortNameIsRefused()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        Open(main, Sub(w)
                       ' A two-letter member name is refused and nothing is written.
                       w.txtMembro.Text = "Jo"
                       Ui.Answer("OK")
                       w.btnSalvar.PerformClick()
                   End Sub)
        Assert.Contains("Preencha todos os campos!", Ui.Shown)
        Assert.Equal(0, Ui.ReadTable("123Entrevistas.xml").Rows.Count)
    End Sub

    <Fact>
    Public Sub DoubleClickDeletesAnInterviewButNotOneMarkedOk()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Ui.WriteTable("123Entrevistas.xml", "Entrevistas", Ui.Entrevistas,
                      Ui.Day(1) & "|10:00|Recomendação|Bispo|Maria Lima|",
                      Ui.Day(2) & "|11:00|Recomendação|Bispo|Ana Realizada|Ok")
        Dim main = Ui.Start()
        Open(main, Sub(w)
                       ' No reply is queued, so the refusal for the interview marked Ok is closed
                       ' unanswered and that row stays.
                       Ui.DoubleClickRow(w.dgvRegistro, Ui.Column(w.dgvRegistro, 4).IndexOf("Ana Realizada"))
                       Ui.Answer("Yes", "OK")
                       ' The unmarked interview is confirmed and deleted, leaving only the marked
                       ' one in the grid and in the file.
                       Ui.DoubleClickRow(w.dgvRegistro, Ui.Column(w.dgvRegistro, 4).IndexOf("Maria Lima"))
                       Assert.Equal({"Ana Realizada"}, Ui.Column(w.dgvRegistro, 4))
                   End Sub)
        Assert.Contains(Ui.Shown, Function(t) t.StartsWith("Não é possivel realizar a exclusão"))
        Dim kept = Ui.ReadTable("123Entrevistas.xml")
        Assert.Equal("Ana Realizada", kept.Rows.Cast(Of DataRow).Single()("membro"))
    End Sub
End Class
