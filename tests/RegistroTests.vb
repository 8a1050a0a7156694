''' <summary>Calendários (Registro), opened from the main window's menu.</summary>
Public Class RegistroTests
    Inherits ProgramTest

    ''' <summary>
    ''' Opens the calendar window from the given main window and runs the steps while it is open
    ''' modally.
    ''' </summary>
    Private Shared Sub Open(main As BeltaTo.Form1, steps As Action(Of BeltaTo.Registro))
        Ui.Answer(Ui.Work(steps))
        main.CalendáriosToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Fills the form with today's date, 19:30, the second organization in the list and the given
    ''' text, then saves.
    ''' </summary>
    Private Shared Sub Record(w As BeltaTo.Registro, text As String)
        w.dtpData.Value = Date.Today
        w.mskHor.Text = "1930"
        w.cmbOrganizacao.SelectedIndex = 1
        w.txtEvento.Text = text
        w.btnGravar.PerformClick()
    End Sub

    <Fact>
    Public Sub EventsAreRecordedInTheUnitsOrTheStakesCalendar()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        ' Under a unit configuration the event goes to the unit's file and grid, and the stake's
        ' calendar stays empty.
        Open(main, Sub(w) Record(w, "Noite familiar da ala"))
        Dim listed As List(Of String) = Nothing
        Open(main, Sub(w) listed = Ui.Column(w.dgvRegAla, 4))
        Assert.Equal({"Noite familiar da ala"}, listed)
        Assert.Equal(0, Ui.ReadTable("456Registro.xml").Rows.Count)
        Ui.Finish()

        ' Under a stake configuration the same recording is listed in the stake grid.
        Ui.NewFolder("Norte|456|E|456")
        Ui.EmptyFiles("456", "456")
        main = Ui.Start()
        Open(main, Sub(w) Record(w, "Conferência de estaca"))
        Open(main, Sub(w) listed = Ui.Column(w.dgvRegistro, 4))
        Assert.Equal({"Conferência de estaca"}, listed)
    End Sub

    <Fact>
    Public Sub AnEventOfThreeCharactersIsRefused()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        Open(main, Sub(w)
                       ' The "OK" is queued before Record so the refusal message is answered; a
                       ' three-letter event is refused and no row is written.
                       Ui.Answer("OK")
                       Record(w, "Ala")
                   End Sub)
        Assert.Contains("Preencha todos os campos!", Ui.Shown)
        Assert.Equal(0, Ui.ReadTable("123Registro.xml").Rows.Count)
    End Sub

    <Fact>
    Public Sub DoubleClickDeletesAnEvent()
        Ui.NewFolder()
        Ui.EmptyFiles()
        ' Two stake events and one unit event exist. Double-clicking row 0 of each grid deletes
        ' that event after "Yes" and "OK".
        Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro, Ui.Day() & "|19:30|Estaca|Ala|Primeiro evento", Ui.Day() & "|20:00|Estaca|Ala|Segundo evento")
        Ui.WriteTable("123Registro.xml", "Registro", Ui.Registro, Ui.Day() & "|19:30|Ala|Ala|Evento da ala")
        Dim main = Ui.Start()
        Open(main, Sub(w)
                       Ui.Answer("Yes", "OK")
                       Ui.DoubleClickRow(w.dgvRegistro, 0)
                       Ui.Answer("Yes", "OK")
                       Ui.DoubleClickRow(w.dgvRegAla, 0)
                   End Sub)
        ' The first stake event is gone and the second remains.
        Assert.Equal({"Segundo evento"}, Ui.ReadTable("456Registro.xml").Rows.Cast(Of DataRow).Select(Function(r) r("evento")))
        Assert.Equal(0, Ui.ReadTable("123Registro.xml").Rows.Count)
    End Sub

    <Fact>
    Public Sub PrintsTheMonthsEventsOfBothCalendars()
        Ui.NewFolder()
        Ui.EmptyFiles()
        ' A stake event one year back is outside the current month and must not be printed.
        Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro, Ui.Day() & "|19:30|Estaca|Ala|Baile da estaca",
                      Format(Date.Today.AddYears(-1), "dd/MM/yyyy") & "|19:30|Estaca|Ala|Baile do ano passado")
        Ui.WriteTable("123Registro.xml", "Registro", Ui.Registro, Ui.Day() & "|19:30|Ala|Ala|Noite da ala")
        Dim main = Ui.Start()
        Dim text = ""
        ' The announcements button prints both calendars' events for the month; "Yes" chooses
        ' printing.
        Open(main, Sub(w) text = Ui.Printed(Sub()
                                                Ui.Answer("Yes", "OK")
                                                w.btnAnuncios.PerformClick()
                                            End Sub))
        Assert.Contains("Baile da estaca", text)
        Assert.Contains("Noite da ala", text)
        Assert.DoesNotContain("Baile do ano passado", text)
    End Sub
End Class
