''' <summary>Agenda p/Reunião, opened from the main window's menu.</summary>
Public Class AgendaTests
    Inherits ProgramTest

    ''' <summary>
    ''' Ui.MeetingData runs before the optional data step, so that step can replace the files it
    ''' wrote; the steps are queued for the Agenda window before the menu click opens it.
    ''' </summary>
    Private Shared Sub Open(steps As Action(Of BeltaTo.Agenda), Optional config As String = "Centro|123|A|456", Optional data As Action = Nothing)
        Ui.MeetingData(config)
        If data IsNot Nothing Then data()
        Dim main = Ui.Start()
        Ui.Answer(Ui.Work(steps))
        main.AgendaPReuniãoToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub OpenShowsAnnouncementsOrdinancesAndSustainingsAndDatesReloadThem()
        ' The expected names come from Ui.MeetingData, and each grid is read right after the
        ' picker that should refilter it.
        Dim seen As New Dictionary(Of String, List(Of String))
        Open(Sub(w)
                 seen("anuncios") = Ui.Sorted(w.dgvAnuncios, 4)
                 seen("ordena") = Ui.Column(w.dgvOrdena, 0)
                 seen("apoio") = Ui.Column(w.dgvApoio, 2)
                 ' Pushing the end date to 35 days adds Evento distante, and moving the start to 4
                 ' days then drops Baile da estaca, so both pickers must reload the announcements.
                 w.dtpFim.Value = Date.Today.AddDays(35)
                 seen("fim") = Ui.Sorted(w.dgvAnuncios, 4)
                 w.dtpInicio.Value = Date.Today.AddDays(4)
                 seen("inicio") = Ui.Sorted(w.dgvAnuncios, 4)
                 ' A date a week ahead must switch the ordinance and sustaining grids to that
                 ' day's records, Outro Nome and Outra Irmã.
                 w.dtpData.Value = Date.Today.AddDays(7)
                 seen("ordena7") = Ui.Column(w.dgvOrdena, 0)
                 seen("apoio7") = Ui.Column(w.dgvApoio, 2)
             End Sub)
        Assert.Equal({"Baile da estaca", "Noite da ala"}, seen("anuncios"))
        Assert.Equal({"Pedro Alves"}, seen("ordena"))
        Assert.Equal({"Maria Lima"}, seen("apoio"))
        Assert.Equal({"Baile da estaca", "Evento distante", "Noite da ala"}, seen("fim"))
        Assert.Equal({"Evento distante", "Noite da ala"}, seen("inicio"))
        Assert.Equal({"Outro Nome"}, seen("ordena7"))
        Assert.Equal({"Outra Irmã"}, seen("apoio7"))
    End Sub

    <Fact>
    Public Sub OpenAndADateChangeKeepAnUnreadableFile()
        Open(Sub(w) w.dtpData.Value = Date.Today.AddDays(7), data:=Sub()
                                                                   ' The sustaining file is cut off mid-element; after
                                                                   ' opening and a date change it must still hold
                                                                   ' exactly this text, so a failed read is not
                                                                   ' followed by a rewrite.
                                                                   File.WriteAllText(Path.Combine(Ui.Folder, "123Apoio.xml"), "<DocumentElement><Apoio>")
                                                                   File.WriteAllText(Path.Combine(Ui.Folder, "123Registro.xml"), "")
                                                               End Sub)
        ' The unit's empty calendar gets the columns, not the stake's events.
        Assert.Equal(0, Ui.ReadTable("123Registro.xml").Rows.Count)
        Assert.Equal("<DocumentElement><Apoio>", File.ReadAllText(Path.Combine(Ui.Folder, "123Apoio.xml")))
    End Sub

    <Fact>
    Public Sub TheMeetingTypeChangesTheLayout()
        Dim ala As Boolean = True
        Dim layouts As New List(Of String)
        ' Each layout is summarised as the back colour name, the tab titles joined by commas, and
        ' whether txtSessao is visible.
        Dim describe = Function(w As BeltaTo.Agenda) w.BackColor.Name & " " & String.Join(",", w.TabControl2.TabPages.Cast(Of TabPage).Select(Function(t) t.Text)) & " " & w.txtSessao.Visible
        Open(Sub(w)
                 ala = w.RB3.Visible
                 layouts.Add(describe(w))
                 Ui.Press(w.RB2)
                 layouts.Add(describe(w))
             End Sub)
        ' Under the default config RB3 is hidden; the second Open uses Norte|456|E|456, under
        ' which RB3 is pressed.
        Assert.False(ala)
        Ui.Finish()
        Open(Sub(w)
                 Ui.Press(w.RB3)
                 layouts.Add(describe(w))
                 Ui.Press(w.RB1)
                 layouts.Add(describe(w))
             End Sub, "Norte|456|E|456")
        ' RB1 after RB3 gives Gainsboro, not the Control colour of the first window.
        Assert.Equal({"Control Assuntos False", "OldLace Oradores/Hinos False",
                      "LightSteelBlue Oradores/Hinos True", "Gainsboro Assuntos False"}, layouts)
    End Sub

    <Fact>
    Public Sub SustainingsAndOrdinancesAreRecordedRefusedAndDeleted()
        Dim listed As New List(Of String)
        Open(Sub(w)
                 w.dtpDtApoio.Value = Date.Today.AddDays(14)
                 w.txtMembApoio.Text = "Ana Costa"
                 w.txtChamado.Text = "Secretária"
                 Ui.Press(w.btnApoios)
                 w.txtMembro.Text = "Lucas Reis"
                 Ui.Press(w.btnConfOrde)
                 w.txtChamado.Text = "Jo"
                 Ui.Answer("OK")
                 Ui.Press(w.btnApoios)
                 w.txtMembro.Text = "Jo"
                 Ui.Answer("OK")
                 Ui.Press(w.btnConfOrde)
                 ' The sustaining grid's names come first, then the ordinance grid's, each in the
                 ' order the rows were added.
                 listed.AddRange(Ui.Column(w.dgvApoioG, 2).Concat(Ui.Column(w.dgvOrdenaG, 0)))
                 Ui.Answer("Yes", "OK")
                 ' Rows are found by name, so the deletions do not depend on grid position; both
                 ' files must then hold only the remaining names.
                 Ui.DoubleClickRow(w.dgvApoioG, Ui.Column(w.dgvApoioG, 2).IndexOf("Maria Lima"))
                 Ui.Answer("Yes", "OK")
                 Ui.DoubleClickRow(w.dgvOrdenaG, Ui.Column(w.dgvOrdenaG, 0).IndexOf("Pedro Alves"))
             End Sub)
        Assert.Equal(2, Ui.Shown.Where(Function(t) t = "Preencha todos os campos!").Count())
        Assert.Equal({"Maria Lima", "Outra Irmã", "Ana Costa", "Pedro Alves", "Outro Nome", "Lucas Reis"}, listed)
        Assert.Equal({"Outra Irmã", "Ana Costa"}, Ui.ReadTable("123Apoio.xml").Rows.Cast(Of DataRow).Select(Function(r) r("nome")))
        Assert.Equal({"Outro Nome", "Lucas Reis"}, Ui.ReadTable("123Ordena.xml").Rows.Cast(Of DataRow).Select(Function(r) r("nome")))

        ' Ata Sacramental reads the same files.
        Dim ata As List(Of String) = Nothing
        ' Ata Sacramental is opened from the single Form1 and reads 123Apoio.xml, so it must list
        ' the same two sustainings left after the deletion.
        Dim main = Application.OpenForms.OfType(Of BeltaTo.Form1)().Single()
        Ui.Answer(Ui.Work(Of BeltaTo.Ata)(Sub(w) ata = Ui.Column(w.dgvApoioG, 2)))
        main.AtaSacramentalToolStripMenuItem.PerformClick()
        Assert.Equal({"Outra Irmã", "Ana Costa"}, ata)
    End Sub

    <Fact>
    Public Sub PrintsTheAgendaOfEachMeetingTypeAndTheSustainings()
        Dim printed As New List(Of String)
        ' Each call captures the text of one print, so printed(0) to printed(3) follow the four
        ' calls below in order.
        Dim print = Sub(w As BeltaTo.Agenda, button As Button)
                        printed.Add(Ui.Printed(Sub()
                                                   Ui.Answer("Yes", "OK")
                                                   Ui.Press(button)
                                               End Sub))
                    End Sub
        Open(Sub(w)
                 w.txtTema.Text = "Fé"
                 w.txtPresidida.Text = "Presidente Alves"
                 print(w, w.btnImp)
                 Ui.Press(w.RB2)
                 print(w, w.btnImp)
                 Ui.Press(w.RB3)
                 w.txtSessao.Text = "Sessão de Sábado"
                 print(w, w.btnImp)
                 print(w, w.btnApoioAge)
             End Sub, "Norte|456|E|456",
             Sub() Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro, Ui.Day(3) & "|19:30|Estaca|Ala|Baile da estaca", Ui.Day(4) & "|20:00|Estaca|Ala"))
        Assert.Contains("Agenda de Reunião ( Fé )", printed(0))
        Assert.Contains("Presidente Alves", printed(0))
        Assert.Contains("Baile da estaca", printed(0))
        Assert.Contains("Agenda de Reunião de Treinamento ( Fé )", printed(1))
        Assert.Contains("Fé ESTACA NORTE", printed(2))
        Assert.Contains("Sessão de Sábado", printed(2))
        Assert.Contains("Maria Lima", printed(3))
    End Sub
End Class
