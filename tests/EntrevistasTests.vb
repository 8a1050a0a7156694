''' <summary>Entrevistas, opened from the main window's menu.</summary>
Public Class EntrevistasTests
    Inherits ProgramTest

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
                       w.mskHor.Text = "1000"
                       w.txtMembro.Text = "João Souza"
                       w.btnSalvar.PerformClick()
                   End Sub)
        Dim listed As List(Of String) = Nothing
        Open(main, Sub(w) listed = Ui.Column(w.dgvRegistro, 4))
        Assert.Equal({"João Souza"}, listed)

        main.dtpData.Value = Date.Today.AddDays(2)
        Assert.Equal({"João Souza"}, Ui.Column(main.dgvAgenda, 4))
        Assert.Equal(Ui.Day(2), Ui.ReadTable("123Entrevistas.xml").Rows(0)("data"))
    End Sub

    <Fact>
    Public Sub AShortNameIsRefused()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        Open(main, Sub(w)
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
                       Ui.DoubleClickRow(w.dgvRegistro, Ui.Column(w.dgvRegistro, 4).IndexOf("Ana Realizada"))
                       Ui.Answer("Yes", "OK")
                       Ui.DoubleClickRow(w.dgvRegistro, Ui.Column(w.dgvRegistro, 4).IndexOf("Maria Lima"))
                       Assert.Equal({"Ana Realizada"}, Ui.Column(w.dgvRegistro, 4))
                   End Sub)
        Assert.Contains(Ui.Shown, Function(t) t.StartsWith("Não é possivel realizar a exclusão"))
        Dim kept = Ui.ReadTable("123Entrevistas.xml")
        Assert.Equal("Ana Realizada", kept.Rows.Cast(Of DataRow).Single()("membro"))
    End Sub
End Class
