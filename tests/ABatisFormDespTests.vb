''' <summary>Ata Batismal and Recibos/Comprovantes, opened from the main window's menu.</summary>
Public Class ABatisFormDespTests
    Inherits ProgramTest

    <Fact>
    Public Sub AtaBatismalShowsTheNextDaysAnnouncementsAndPrintsThem()
        Ui.NewFolder()
        Ui.EmptyFiles()
        ' The 456 file holds a past event, one three days ahead and one twelve days ahead; only
        ' the three-day one is expected in the first list, alongside the unit's day-five event
        ' from 123Registro.xml.
        Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro,
                      Ui.Day(-1) & "|19:30|Estaca|Ala|Evento passado",
                      Ui.Day(3) & "|19:30|Estaca|Ala|Baile da estaca",
                      Ui.Day(12) & "|19:30|Estaca|Ala|Baile distante")
        Ui.WriteTable("123Registro.xml", "Registro", Ui.Registro, Ui.Day(5) & "|10:00|Ala|Ala|Noite da ala")
        Dim main = Ui.Start()
        Dim first As List(Of String) = Nothing, later As List(Of String) = Nothing, text = ""
        ' The window's steps are queued before the menu click below, which opens Ata Batismal; the
        ' assertions after that click read the values captured inside.
        Ui.Answer(Ui.Work(Of BeltaTo.ABatis)(Sub(w)
                                                 first = Ui.Column(w.dgvAnuncios, 4)
                                                 w.txtPresidida.Text = "Bispo Lima"
                                                 w.TextBox2.Text = "Pedro Alves"
                                                 text = Ui.Printed(Sub()
                                                                       Ui.Answer("Yes", "OK")
                                                                       w.btnImpre.PerformClick()
                                                                   End Sub)
                                                 ' With the date six days ahead the list must change:
                                                 ' the day-12 event is then six days out, while the
                                                 ' day-3 and day-5 events fall behind the picked
                                                 ' date.
                                                 w.dtpData.Value = Date.Today.AddDays(6)
                                                 later = Ui.Column(w.dgvAnuncios, 4)
                                             End Sub))
        main.AtaBatismalToolStripMenuItem.PerformClick()
        ' The first list mixes rows from two files, so it is sorted and only its contents are
        ' compared.
        Assert.Equal({"Baile da estaca", "Noite da ala"}, first.OrderBy(Function(x) x))
        Assert.Equal({"Baile distante"}, later)
        Assert.Contains("Bispo Lima", text)
        Assert.Contains("Pedro Alves", text)
        Assert.Contains("Baile da estaca", text)
    End Sub

    <Fact>
    Public Sub AtaBatismalGivesAnEmptyUnitCalendarNoStakeEvents()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro, Ui.Day(3) & "|19:30|Estaca|Ala|Baile da estaca")
        ' An empty unit calendar cannot be read as XML; it is expected to end up as a readable
        ' table with zero rows, and the stake event in 456Registro.xml is not copied into it.
        File.WriteAllText(Path.Combine(Ui.Folder, "123Registro.xml"), "")
        Dim main = Ui.Start()
        Ui.Answer("Close")
        main.AtaBatismalToolStripMenuItem.PerformClick()
        Assert.Equal(0, Ui.ReadTable("123Registro.xml").Rows.Count)
    End Sub

    <Fact>
    Public Sub ThePaymentRequestShowsTheValueInFiguresAndWords()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Dim main = Ui.Start()
        Dim text = ""
        Ui.Answer(Ui.Work(Of BeltaTo.FormDesp)(Sub(w)
                                                   ' The value uses a dot for thousands and a comma for
                                                   ' decimals, and the assertions below expect it both
                                                   ' in figures and in words.
                                                   w.txtValor.Text = "1.234,56"
                                                   w.txtDescricao.Text = "Lanche da primária"
                                                   text = Ui.Printed(Sub()
                                                                         ' Besides Yes and OK, a handler for the print
                                                                         ' preview is queued and prints from it, so
                                                                         ' Ui.Printed has page text to return.
                                                                         Ui.Answer("Yes", "OK", Ui.Work(Of PrintPreviewDialog)(Sub(p) Ui.PrintFromPreview(p)))
                                                                         w.btnImpre.PerformClick()
                                                                     End Sub)
                                               End Sub))
        main.RecibosComprovantesToolStripMenuItem.PerformClick()
        Assert.Contains("Ala Centro", text)
        ' Mono prints hundredths of an inch as points, so the page's right edge (past "R$ 1.23") is cut.
        Assert.Contains("R$ 1.23", text)
        Assert.Contains("Mil, Duzentos e Trinta e Quatro Reais e Cinquenta e Seis", text)
        Assert.Contains("Lanche da primária", text)

        Ui.Answer(Ui.Work(Of BeltaTo.FormDesp)(Sub(w)
                                                   ' Text that is not a number must stop at the Valor
                                                   ' inválido! message, and no shown text may start
                                                   ' with failed.
                                                   w.txtValor.Text = "doze"
                                                   Ui.Answer("OK")
                                                   w.btnImpre.PerformClick()
                                               End Sub))
        main.RecibosComprovantesToolStripMenuItem.PerformClick()
        Assert.Contains("Valor inválido!", Ui.Shown)
        Assert.DoesNotContain(Ui.Shown, Function(t) t.StartsWith("failed"))
    End Sub

    <Fact>
    Public Sub TheAmountInWordsFollowsItsBranches()
        Using form As New BeltaTo.FormDesp()
            ' Half a real gives only lowercase centavos with no Real part, while 1.05 joins Um
            ' Real and Cinco centavos with e.
            Assert.Equal("Cinquenta centavos", form.NumeroToExtenso(0.5D))
            Assert.Equal("Um Real", form.NumeroToExtenso(1D))
            Assert.Equal("Um Real e Cinco centavos", form.NumeroToExtenso(1.05D))
            Assert.Equal("Cem Reais", form.NumeroToExtenso(100D))
            Assert.Equal("Cento e Um Reais", form.NumeroToExtenso(101D))
            ' 1050 joins thousands and tens with e, and the million and billion cases put Milhão,
            ' Milhões or Bilhões directly before Reais.
            Assert.Equal("Mil e Cinquenta Reais", form.NumeroToExtenso(1050D))
            Assert.Equal("Vinte e Cinco Mil Reais", form.NumeroToExtenso(25000D))
            Assert.Equal("Um Milhão Reais", form.NumeroToExtenso(1000000D))
            Assert.Equal("Dois Milhões Reais", form.NumeroToExtenso(2000000D))
            Assert.Equal("Três Bilhões Reais", form.NumeroToExtenso(3000000000D))
        End Using
    End Sub
End Class
