''' <summary>The exchange of the unit's files with the FTP stand-in, from the main window's menu.</summary>
Public Class FtpTests
    Inherits ProgramTest

    ''' <summary>
    ''' Path of a file in the served folder's Estaca directory.
    ''' </summary>
    Private Shared Function Served(name As String) As String
        Return Path.Combine(Ui.FtpFolder, "Estaca", name)
    End Function

    Private Shared Function Local(name As String) As String
        Return Path.Combine(Ui.Folder, name)
    End Function

    ''' <summary>
    ''' Creates the Estaca directory first, since the first serve in a test may find it missing.
    ''' </summary>
    Private Shared Sub Serve(name As String, content As String)
        Directory.CreateDirectory(Path.Combine(Ui.FtpFolder, "Estaca"))
        File.WriteAllText(Served(name), content)
    End Sub

    <Fact>
    Public Sub BaixarCalendárioBringsTheStakesCalendar()
        Ui.NewFolder()
        Ui.EmptyFiles()
        ' The calendar is written locally in the program's table format, then served, so the
        ' downloaded file can be compared byte for byte.
        Ui.WriteTable("serve.xml", "Registro", Ui.Registro, Ui.Day() & "|19:30|Estaca|Ala|Baile da estaca")
        Serve("456Registro.xml", File.ReadAllText(Local("serve.xml")))
        Dim main = Ui.Start()
        ' "Yes" confirms the download.
        Ui.Answer("Yes")
        main.BaixarCalendárioDaEstacaToolStripMenuItem.PerformClick()
        Assert.Equal(File.ReadAllText(Served("456Registro.xml")), File.ReadAllText(Local("456Registro.xml")))
        ' The waiting window must not remain visible after the transfer.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is BeltaTo.Aguardar AndAlso f.Visible)
        Dim listed As List(Of String) = Nothing
        ' The calendar window reads the downloaded file and lists its one event.
        Ui.Answer(Ui.Work(Of BeltaTo.Registro)(Sub(w) listed = Ui.Column(w.dgvRegistro, 4)))
        main.CalendáriosToolStripMenuItem.PerformClick()
        Assert.Equal({"Baile da estaca"}, listed)

        ' Double-clicking the download picture fetches the served file again, replacing the local
        ' copy.
        Serve("456Registro.xml", "<DocumentElement />")
        Ui.DoubleClick(main.PicDow)
        Assert.Equal("<DocumentElement />", File.ReadAllText(Local("456Registro.xml")))

        ' The user and password are the settings' own.
        BeltaTo.My.MySettings.Default("SenhaFtp") = "outra"
        ' With a different password the transfer fails with an error message, and the local file
        ' keeps its previous content.
        Try
            Serve("456Registro.xml", "<Novo />")
            Ui.Answer("OK")
            Ui.DoubleClick(main.PicDow)
            Assert.Contains(Ui.Shown, Function(t) t.StartsWith("Erro durante a realização do FTP"))
            Assert.Equal("<DocumentElement />", File.ReadAllText(Local("456Registro.xml")))
        Finally
            ' The setting is put back even if an assertion fails, so later tests connect normally.
            BeltaTo.My.MySettings.Default("SenhaFtp") = "<FTP_PASSWORD>"
        End Try
    End Sub

    <Fact>
    Public Sub StartFetchesAnOlderCalendarAndTheTemple()
        Ui.NewFolder()
        Ui.EmptyFiles()
        ' The local calendar is dated two days back, so the start replaces it with the served one
        ' and shows the served temple text.
        File.SetLastWriteTime(Local("456Registro.xml"), Date.Today.AddDays(-2))
        Serve("456Registro.xml", "<DocumentElement />")
        Serve("Templo.txt", "Templo fechado para limpeza")
        Dim main = Ui.Start()
        Assert.Equal("<DocumentElement />", File.ReadAllText(Local("456Registro.xml")))
        Assert.Contains("Templo fechado para limpeza", main.txtTemplo.Text)
    End Sub

    <Fact>
    Public Sub DispararSendsTheStakesCalendarOnlyWithTheSendCode()
        Ui.NewFolder("Norte|456|E|456")
        Ui.EmptyFiles("456", "456")
        Ui.WriteTable("456Registro.xml", "Registro", Ui.Registro, Ui.Day() & "|19:30|Estaca|Ala|Conferência")
        File.WriteAllText(Local("Templo.txt"), "Templo aberto")
        ' The served copies are removed so that only a successful send can create them.
        For Each name In {"456Registro.xml", "Templo.txt"}
            File.Delete(Served(name))
        Next
        Dim main = Ui.Start()
        ' The send code is set after start, before the menu is used.
        BeltaTo.My.MySettings.Default("CodigoEnvio") = "8642"
        ' Two wrong codes are tried: "0000" and one made of today's day, month and hour (day 5,
        ' month 3, hour 14 gives "5314"). Neither matches "8642", so both are refused and nothing
        ' is served.
        For Each guess In {"0000", Date.Now.Day.ToString() & Date.Now.Month.ToString() & Date.Now.Hour.ToString()}
            Ui.Answer(guess, "OK")
            main.DisponibilizarCalendárioDaEstacaToolStripMenuItem.PerformClick()
        Next
        Assert.Equal(2, Ui.Shown.Where(Function(t) t = "Senha inválida").Count())
        Assert.False(File.Exists(Served("456Registro.xml")))

        ' The matching code sends the stake calendar and the temple text; "OK" answers the
        ' completion message.
        Ui.Answer("8642", "OK")
        main.DisponibilizarCalendárioDaEstacaToolStripMenuItem.PerformClick()
        Assert.Contains("Processo concluído", Ui.Shown)
        Assert.Equal(File.ReadAllText(Local("456Registro.xml")), File.ReadAllText(Served("456Registro.xml")))
        Assert.Equal("Templo aberto", File.ReadAllText(Served("Templo.txt")))
    End Sub

    <Fact>
    Public Sub ArmazenarSendsTheUnitsFilesAndRecuperarBringsThemBack()
        Ui.NewFolder()
        Ui.EmptyFiles()
        Ui.WriteTable("123Entrevistas.xml", "Entrevistas", Ui.Entrevistas, Ui.Day() & "|10:00|Recomendação|Bispo|Maria Lima|")
        Ui.WriteTable("123Registro.xml", "Registro", Ui.Registro, Ui.Day() & "|19:30|Ala|Ala|Noite da ala")
        Dim names = {"123Atas.xml", "123Apoio.xml", "123Entrevistas.xml", "123Ordena.xml", "123Registro.xml"}
        Dim main = Ui.Start()
        ' "Yes" confirms storing, and "OK" answers the message after it.
        Ui.Answer("Yes", "OK")
        main.ArmazenarAtasToolStripMenuItem.PerformClick()
        For Each name In names
            Assert.Equal(File.ReadAllText(Local(name)), File.ReadAllText(Served(name)))
            ' Deleting the local files lets the recovery below prove that they came back from the
            ' server.
            File.Delete(Local(name))
        Next

        Ui.Answer("Yes")
        main.RecuperarAtasToolStripMenuItem.PerformClick()
        For Each name In names
            Assert.Equal(File.ReadAllText(Served(name)), File.ReadAllText(Local(name)))
        Next
    End Sub

    <Fact>
    Public Sub BaixarAtualizaçãoBringsTheProgramsZip()
        Ui.NewFolder()
        Ui.EmptyFiles()
        ' The update folder exists and holds no zip, so the file checked after the download can
        ' only come from the server.
        Directory.CreateDirectory(Local("Atualizacao"))
        File.Delete(Local("Atualizacao/BeltaTo.zip"))
        Serve("BeltaTo.zip", "PK zip")
        Dim main = Ui.Start()
        Ui.Answer("Yes")
        main.BaixarAtualizaçãoDaAplicaçãoToolStripMenuItem.PerformClick()
        Assert.Equal("PK zip", File.ReadAllText(Local("Atualizacao/BeltaTo.zip")))
    End Sub
End Class
