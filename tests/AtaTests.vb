Imports System.Text.RegularExpressions
''' <summary>Ata Sacramental, opened from the main window's menu.</summary>
Public Class AtaTests
    Inherits ProgramTest

    ''' <summary>
    ''' Starts the main window, queues a reply that runs the steps on the Ata window, then clicks
    ''' the menu item. Ui answers only modal windows, so the steps run only if the window opens
    ''' modally, and Ui closes it after them. The returned main form stays open for further checks.
    ''' </summary>
    Private Shared Function Open(steps As Action(Of BeltaTo.Ata)) As BeltaTo.Form1
        Dim main = Ui.Start()
        Ui.Answer(Ui.Work(steps))
        main.AtaSacramentalToolStripMenuItem.PerformClick()
        Return main
    End Function

    <Fact>
    Public Sub OpenShowsTheDatesAnnouncementsOrdinancesSustainingsAndMinute()
        ' MeetingData gives the stake events 3 days ago, in 3 days and in 30 days, and the unit's
        ' event in 5 days. It also adds ordinances and sustainings for today and for a week ahead.
        Ui.MeetingData()
        ' Replaces the empty minutes file with one minute for today, so the minute grid has a row
        ' on today's date and none a week later.
        Ui.WriteTable("123Atas.xml", "Atas", "Data|Frequencia|Presidida", Ui.Day() & "|120|Bispo Lima")
        ' Values are collected here and asserted after the window closes, because an exception
        ' thrown inside the steps is caught by Ui's reply handler and only recorded as a "failed:"
        ' text.
        Dim seen As New Dictionary(Of String, List(Of String))
        Open(Sub(w)
                 ' Column 4 is the event text, and sorting makes the check independent of grid
                 ' order. With the default range the events in 3 and 5 days show, while the past
                 ' one (-3) and the one in 30 days do not.
                 seen("anuncios") = Ui.Sorted(w.dgvAnuncios, 4)
                 seen("ordena") = Ui.Column(w.dgvOrdena, 0)
                 seen("apoio") = Ui.Column(w.dgvApoio, 2)
                 seen("ata") = Ui.Column(w.dgv, 2)
                 ' Moving the end to 35 days brings in the event at 30 days, so three events are
                 ' expected.
                 w.dtpFim.Value = Date.Today.AddDays(35)
                 seen("fim") = Ui.Sorted(w.dgvAnuncios, 4)
                 ' Moving the start to 4 days drops the stake ball at 3 days and keeps the events
                 ' at 5 and 30 days.
                 w.dtpInicio.Value = Date.Today.AddDays(4)
                 seen("inicio") = Ui.Sorted(w.dgvAnuncios, 4)
                 ' A week ahead, the ordinance and sustaining grids show the rows dated in 7 days,
                 ' and the minute grid empties because the only minute is today's.
                 w.dtpData.Value = Date.Today.AddDays(7)
                 seen("ordena7") = Ui.Column(w.dgvOrdena, 0)
                 seen("apoio7") = Ui.Column(w.dgvApoio, 2)
                 seen("ata7") = Ui.Column(w.dgv, 2)
             End Sub)
        Assert.Equal({"Baile da estaca", "Noite da ala"}, seen("anuncios"))
        Assert.Equal({"Pedro Alves"}, seen("ordena"))
        Assert.Equal({"Maria Lima"}, seen("apoio"))
        Assert.Equal({"Bispo Lima"}, seen("ata"))
        Assert.Equal({"Baile da estaca", "Evento distante", "Noite da ala"}, seen("fim"))
        Assert.Equal({"Evento distante", "Noite da ala"}, seen("inicio"))
        Assert.Equal({"Outro Nome"}, seen("ordena7"))
        Assert.Equal({"Outra Irmã"}, seen("apoio7"))
        Assert.Empty(seen("ata7"))
    End Sub

    <Fact>
    Public Sub GravarSavesOneMinuteADayThatLoadsAndDeletes()
        Ui.MeetingData()
        Dim loaded = ""
        Open(Sub(w)
                 ' Both fields filled let the first Gravar save; each "OK" is queued before its
                 ' press so the message box it opens is answered.
                 w.txtPresidida.Text = "Bispo Lima"
                 w.txtPorador.Text = "Irmão Souza"
                 Ui.Answer("OK")
                 Ui.Press(w.btnGravar)
                 ' A second save on the same day must be refused with the one-minute-per-day
                 ' message.
                 Ui.Answer("OK")
                 Ui.Press(w.btnGravar)
                 ' A week later the day is free, but the two-letter presider makes the save fail
                 ' with the fill-all-fields message.
                 w.dtpData.Value = Date.Today.AddDays(7)
                 w.txtPresidida.Text = "Bi"
                 Ui.Answer("OK")
                 Ui.Press(w.btnGravar)
             End Sub)
        ' Only the first press saved, so the saved message appears exactly once and the file holds
        ' one row.
        Assert.Single(Ui.Shown.Where(Function(t) t = "Ata Gravada.."))
        Assert.Contains("Não é possivel Gerar outra Ata para este dia..", Ui.Shown)
        Assert.Contains("Preencha todos os campos!", Ui.Shown)
        Dim saved = Ui.ReadTable("123Atas.xml")
        Assert.Equal({"Bispo Lima"}, saved.Rows.Cast(Of DataRow).Select(Function(r) r("Presidida")))
        ' Finish closes every window and drops the default form instances, so the next Open starts
        ' a new main window that reads the saved file.
        Ui.Finish()

        Open(Sub(w)
                 ' Clearing the field shows that the click below loads the stored minute back into
                 ' the form.
                 w.txtPresidida.Text = ""
                 ' Selecting row 0 and raising Click loads the minute; the speaker field then
                 ' holds the value saved earlier.
                 w.dgv.CurrentCell = w.dgv.Rows(0).Cells(0)
                 Ui.Click(w.dgv)
                 loaded = w.txtPorador.Text
                 ' "Yes" confirms the deletion and "OK" closes the message that follows; the
                 ' double-click on row 0 of the other grid does the deleting.
                 Ui.Answer("Yes", "OK")
                 Ui.DoubleClickRow(w.dgvG, 0)
             End Sub)
        Assert.Equal("Irmão Souza", loaded)
        Assert.Equal(0, Ui.ReadTable("123Atas.xml").Rows.Count)
    End Sub

    <Fact>
    Public Sub OpenAndADateChangeKeepAnUnreadableFile()
        Ui.MeetingData()
        ' An Apoio file cut off inside its elements and an empty calendar file: neither can be
        ' read as XML.
        File.WriteAllText(Path.Combine(Ui.Folder, "123Apoio.xml"), "<DocumentElement><Apoio>")
        File.WriteAllText(Path.Combine(Ui.Folder, "123Registro.xml"), "")
        ' Changing the date makes the window reload its data from these files.
        Open(Sub(w) w.dtpData.Value = Date.Today.AddDays(7))
        ' The unit's empty calendar gets the columns, not the stake's events.
        Assert.Equal(0, Ui.ReadTable("123Registro.xml").Rows.Count)
        ' The unreadable file is left exactly as it was, byte for byte.
        Assert.Equal("<DocumentElement><Apoio>", File.ReadAllText(Path.Combine(Ui.Folder, "123Apoio.xml")))
    End Sub

    <Fact>
    Public Sub SustainingsAndOrdinancesAreRecordedAndDeleted()
        ' No meeting data: every file is empty, so the rows saved below are the only ones.
        Ui.NewFolder()
        Ui.EmptyFiles()
        Open(Sub(w)
                 w.txtMembApoio.Text = "Ana Costa"
                 w.txtChamado.Text = "Secretária"
                 ' Press selects the tab page the button sits on before clicking; no reply is
                 ' queued, so any window a valid save opens is simply closed.
                 Ui.Press(w.btnApoios)
                 w.txtMembro.Text = "Lucas Reis"
                 w.txtOrdPor.Text = "Pai"
                 Ui.Press(w.btnConfOrde)
                 ' Two-letter names must be refused; each refusal's message box takes its queued
                 ' "OK".
                 w.txtMembApoio.Text = "Jo"
                 w.txtChamado.Text = "Jo"
                 Ui.Answer("OK")
                 Ui.Press(w.btnApoios)
                 w.txtMembro.Text = "Jo"
                 Ui.Answer("OK")
                 Ui.Press(w.btnConfOrde)
             End Sub)
        ' Two refusals, one for each button, and neither wrote a row.
        Assert.Equal(2, Ui.Shown.Where(Function(t) t = "Preencha todos os campos!").Count())
        Assert.Equal("Ana Costa", Ui.ReadTable("123Apoio.xml").Rows.Cast(Of DataRow).Single()("nome"))
        Assert.Equal("Lucas Reis", Ui.ReadTable("123Ordena.xml").Rows.Cast(Of DataRow).Single()("nome"))
        Ui.Finish()

        Dim listed As New List(Of String)
        Open(Sub(w)
                 ' Sustaining names are in column 2 and ordinance names in column 0; the
                 ' concatenation keeps that order for the assertion.
                 listed.AddRange(Ui.Column(w.dgvApoio, 2).Concat(Ui.Column(w.dgvOrdena, 0)))
                 ' Each deletion asks for confirmation ("Yes") and then reports ("OK").
                 Ui.Answer("Yes", "OK")
                 Ui.DoubleClickRow(w.dgvApoioG, 0)
                 Ui.Answer("Yes", "OK")
                 Ui.DoubleClickRow(w.dgvOrdenaG, 0)
             End Sub)
        Assert.Equal({"Ana Costa", "Lucas Reis"}, listed)
        Assert.Equal(0, Ui.ReadTable("123Apoio.xml").Rows.Count)
        Assert.Equal(0, Ui.ReadTable("123Ordena.xml").Rows.Count)
    End Sub

    <Fact>
    Public Sub PrintsTheMinutesFrontBackAndInvitations()
        Ui.MeetingData()
        ' An event with no text does not stop the printing.
        Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro, Ui.Day(3) & "|19:30|Estaca|Ala|Baile da estaca", Ui.Day(4) & "|20:00|Estaca|Ala")
        Dim front = "", back = "", invitations = ""
        Open(Sub(w)
                 w.txtPresidida.Text = "Bispo Lima"
                 w.txtPorador.Text = "Irmão Souza"
                 w.txtTPOrador.Text = "Fé em Cristo"
                 ' Printed records the PDFs already present, runs the press, then waits for a new
                 ' PDF and returns its text. "Yes" chooses printing rather than the preview that
                 ' "No" opens.
                 front = Ui.Printed(Sub()
                                        Ui.Answer("Yes", "OK")
                                        Ui.Press(w.btnImpre)
                                    End Sub)
                 back = Ui.Printed(Sub()
                                       Ui.Answer("Yes", "OK")
                                       Ui.Press(w.btnImpVerso)
                                   End Sub)
                 invitations = Ui.Printed(Sub()
                                              Ui.Answer("Yes", "OK")
                                              Ui.Press(w.btnConvite)
                                          End Sub)
             End Sub)
        ' The front carries the presider, the stake event 3 days ahead and today's ordinance; the
        ' back carries today's sustaining.
        Assert.Contains("Bispo Lima", front)
        Assert.Contains("Baile da estaca", front)
        Assert.Contains("Pedro Alves", front)
        Assert.Contains("Maria Lima", back)
        ' The invitation carries the speaker and the topic typed above.
        Assert.Contains("Irmão Souza", invitations)
        Assert.Contains("Fé em Cristo", invitations)
    End Sub

    <Fact>
    Public Sub PrintsBlankSheetsAndThePriesthoodMeetingSheet()
        Ui.MeetingData()
        Dim blank = "", priesthood = "", previewed = ""
        Open(Sub(w)
                 ' With no quantity, the confirm press still consumes its two replies, and no PDF
                 ' is awaited.
                 w.txtQtd.Text = ""
                 Ui.Answer("Yes", "OK")
                 Ui.Press(w.btnConfirma)
                 ' Two sheets are asked for, so Printed waits until two new PDFs exist and joins
                 ' their texts.
                 w.txtQtd.Text = "2"
                 w.RadioButton2.Checked = True
                 blank = Ui.Printed(Sub()
                                        Ui.Answer("Yes", "OK")
                                        Ui.Press(w.btnConfirma)
                                    End Sub, 2)
                 priesthood = Ui.Printed(Sub()
                                             Ui.Answer("Yes", "OK")
                                             Ui.DoubleClick(w.PicSacerdocio)
                                         End Sub)
                 previewed = Ui.Printed(Sub()
                                            ' "No" opens the preview route and "OK" answers the
                                            ' next message. The preview dialog itself is then
                                            ' worked by printing its document, and closed.
                                            Ui.Answer("No", "OK", Ui.Work(Of PrintPreviewDialog)(Sub(p) Ui.PrintFromPreview(p)))
                                            Ui.DoubleClick(w.PicSacerdocio)
                                        End Sub)
             End Sub)
        ' Any reply that raised an exception would have left a "failed:" text in Shown.
        Assert.DoesNotContain(Ui.Shown, Function(t) t.StartsWith("failed"))
        ' One heading per printed sheet gives two matches for a quantity of 2.
        Assert.Equal(2, Regex.Matches(blank, "DESOBRIGAÇÕES").Count)
        Assert.Contains("Baile da estaca", priesthood)
        Assert.Contains("Baile da estaca", previewed)
    End Sub
End Class
