''' <summary>The main window, started as the program starts it.</summary>
Public Class Form1Tests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Finish()
    End Sub

    <Fact>
    Public Sub StartShowsTheUnitOfTheConfiguration()
        Ui.NewFolder("Centro|123|A|456")
        Ui.WriteTable("123Entrevistas.xml", "Entrevistas", "data|hor|tipo|quem|membro|St")
        Ui.WriteTable("456Registro.xml", "Registro", "data|hor|alaestaca|organizacao|evento")
        Dim main = Ui.Start()
        Assert.Equal("Ala Centro", main.lblUnidade.Text)
        Assert.Equal("123", main.lblNumero.Text)
        Assert.Equal("456", main.lblEstaca.Text)
        Assert.True(main.AtaBatismalToolStripMenuItem.Enabled)
        Assert.False(main.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub AnEstacaHasNoAtaBatismal()
        Ui.NewFolder("Norte|456|E|456")
        Ui.WriteTable("456Entrevistas.xml", "Entrevistas", "data|hor|tipo|quem|membro|St")
        Ui.WriteTable("456Registro.xml", "Registro", "data|hor|alaestaca|organizacao|evento")
        Dim main = Ui.Start()
        Assert.Equal("Estaca Norte", main.lblUnidade.Text)
        Assert.False(main.AtaBatismalToolStripMenuItem.Enabled)
        Assert.True(main.DisponibilizarCalendárioDaEstacaToolStripMenuItem.Enabled)
    End Sub
End Class
