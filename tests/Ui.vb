Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the program in this process as a user would: starts it as My.Application joins it,
''' answers the modal windows it opens (message boxes, input boxes, page setup, previews) and
''' reads what it prints through the PDF printer.
''' </summary>
Public Module Ui
    ''' <summary>Texts of the modal windows the program opened, message boxes by their message.</summary>
    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly Replies As New Queue(Of Object)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Clock As Windows.Forms.Timer

    Public ReadOnly Property Folder As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>Clears the startup folder's data and writes the unit's BeltaToCfg.txt (none for Nothing).</summary>
    Public Sub NewFolder(Optional config As String = "Centro|123|A|456")
        For Each f In Directory.GetFiles(Folder, "*.xml").Concat(Directory.GetFiles(Folder, "*.txt"))
            File.Delete(f)
        Next
        If config IsNot Nothing Then File.WriteAllText(Path.Combine(Folder, "BeltaToCfg.txt"), config.Replace("|", vbCrLf) & vbCrLf)
        Shown.Clear()
        Replies.Clear()
    End Sub

    ''' <summary>Writes a data file into the startup folder the way the program does, as a DataTable's XML.</summary>
    Public Sub WriteTable(file As String, table As String, columns As String, ParamArray rows As String())
        Dim t As New DataTable(table)
        For Each c In columns.Split("|"c)
            t.Columns.Add(c)
        Next
        For Each r In rows
            t.Rows.Add(r.Split("|"c))
        Next
        t.WriteXml(Path.Combine(Folder, file))
    End Sub

    Public Const Registro = "data|hor|alaestaca|organizacao|evento"
    Public Const Entrevistas = "data|hor|tipo|quem|membro|St"
    Public Const Ordena = "Nome|Ordenanca|por|Data"
    Public Const Apoio = "Data|Tipo|Nome|Chamado"

    ''' <summary>Writes the unit's and the stake's data files with no rows, as Zerar Registros writes them.</summary>
    Public Sub EmptyFiles(Optional unit As String = "123", Optional stake As String = "456")
        WriteTable(stake & "Registro.xml", "Registro", Registro)
        WriteTable(unit & "Registro.xml", "Registro", Registro)
        WriteTable(unit & "Entrevistas.xml", "Entrevistas", Entrevistas)
        WriteTable(unit & "Ordena.xml", "Ordena", Ordena)
        WriteTable(unit & "Apoio.xml", "Apoio", Apoio)
        WriteTable(unit & "Atas.xml", "Atas", "Data|Frequencia|Presidida|Dirigida|Regente|Pianista|HinoAbertura|POracao|HSacramental|POrador|TemaPOrador|SOrador|TemaSOrador|HinoEspecial|UOrador|UHino|OFinal|HinoQuorum|OraQuorum|Preludio|Posludio|Tempo1|Tempo2|Tempo3|Recepcionista|TemaUOrador")
    End Sub

    ''' <summary>
    ''' A unit's meeting data: the stake's calendar (3 days ago, in 3 and in 30 days), the unit's
    ''' (in 5 days, an Ala only), and ordinances and sustainings of today and of a week ahead.
    ''' </summary>
    Public Sub MeetingData(Optional config As String = "Centro|123|A|456")
        NewFolder(config)
        Dim unit = config.Split("|"c)(1)
        EmptyFiles(unit, "456")
        WriteTable("456Registro.xml", "Registro", Registro,
                   Day(-3) & "|19:30|Estaca|Ala|Evento passado",
                   Day(3) & "|19:30|Estaca|Ala|Baile da estaca",
                   Day(30) & "|19:30|Estaca|Ala|Evento distante")
        If unit <> "456" Then WriteTable(unit & "Registro.xml", "Registro", Registro, Day(5) & "|10:00|Ala|Ala|Noite da ala")
        WriteTable(unit & "Ordena.xml", "Ordena", Ordena, "Pedro Alves|Benção de Crianças|Pai|" & Day(), "Outro Nome|Benção de Crianças|Pai|" & Day(7))
        WriteTable(unit & "Apoio.xml", "Apoio", Apoio, Day() & "|Apoio|Maria Lima|Presidente da Primária", Day(7) & "|Apoio|Outra Irmã|Professora")
    End Sub

    Public Function Sorted(grid As DataGridView, index As Integer) As List(Of String)
        Return Column(grid, index).OrderBy(Function(x) x).ToList()
    End Function

    Public Function ReadTable(file As String) As DataTable
        Dim ds As New DataSet()
        ds.ReadXml(Path.Combine(Folder, file))
        Return If(ds.Tables.Count > 0, ds.Tables(0), New DataTable())
    End Function

    ''' <summary>The folder the FTP stand-in serves (stubs/services.sh).</summary>
    Public ReadOnly Property FtpFolder As String
        Get
            Return Environment.GetEnvironmentVariable("BELTATO_FTP")
        End Get
    End Property

    ''' <summary>Starts the program's main form as My.Application names it, and shows it.</summary>
    Public Function Start() As BeltaTo.Form1
        ' The FTP server and the connection check point at the stand-in on this machine.
        BeltaTo.My.MySettings.Default("ServidorFtp") = "127.0.0.1:2121"
        BeltaTo.My.MySettings.Default("TesteConexao") = "127.0.0.1"
        Dim app As New BeltaTo.My.MyApplication()
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim main = CType(app.GetType().GetProperty("MainForm", flags).GetValue(app), BeltaTo.Form1)
        Pump()
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Closes every window and drops the program's default form instances.</summary>
    Public Sub Finish()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Dim forms = BeltaTo.My.MyProject.Forms
        For Each p In forms.GetType().GetProperties().Where(Function(x) x.CanWrite)
            p.SetValue(forms, Nothing)
        Next
        Answered.Clear()
        ' The program's Application.Exit leaves a quit message that would end the next modal
        ' window at once: a short modal window takes it.
        Using drain As New Form With {.ShowInTaskbar = False}, timer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub() drain.Close()
            timer.Start()
            drain.ShowDialog()
        End Using
        If Clock IsNot Nothing Then Clock.Dispose() : Clock = Nothing
    End Sub

    ''' <summary>
    ''' Queues the answers to the next modal windows, in order: a button's text ("Yes", "No", "OK",
    ''' "Cancel"), "Close", any other text to type and confirm, or an action that works the window.
    ''' </summary>
    Public Sub Answer(ParamArray replies As Object())
        For Each r In replies
            Ui.Replies.Enqueue(r)
        Next
        Pump()
    End Sub

    ''' <summary>An answer that works the window of type T, which is closed after it.</summary>
    Public Function Work(Of T As Form)(steps As Action(Of T)) As Action(Of Form)
        Return Sub(f) steps(CType(f, T))
    End Function

    Public Function Day(Optional offset As Integer = 0) As String
        Return Format(Date.Today.AddDays(offset), "dd/MM/yyyy")
    End Function

    Public ReadOnly Property Pending As Integer
        Get
            Return Replies.Count
        End Get
    End Property

    Private Sub Pump()
        If Clock IsNot Nothing Then Clock.Dispose()
        Clock = New Windows.Forms.Timer With {.Interval = 150}
        AddHandler Clock.Tick, AddressOf Tick
        Clock.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim modal = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
        If modal Is Nothing Then Return
        Answered.Add(modal)
        ' The same window may open again (a dialog or form shown once more): it is answered anew.
        Dim release As EventHandler = Nothing
        release = Sub()
                      If modal.Visible Then Return
                      Answered.Remove(modal)
                      RemoveHandler modal.VisibleChanged, release
                  End Sub
        AddHandler modal.VisibleChanged, release
        Dim text = TryCast(modal.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(modal), String)
        Shown.Add(If(text, modal.Text))
        ' A new clock serves the windows that this answer opens in turn.
        Pump()
        Dim reply As Object = If(Replies.Count > 0, Replies.Dequeue(), "Close")
        Try
            Dim work = TryCast(reply, Action(Of Form))
            If work IsNot Nothing Then
                work(modal)
                modal.Close()
                Return
            End If
            Dim buttons = AllControls(modal).OfType(Of Button)()
            Dim button = buttons.FirstOrDefault(Function(b) b.Text = CStr(reply))
            If button IsNot Nothing Then
                button.PerformClick()
            ElseIf CStr(reply) = "Close" Then
                modal.Close()
            Else
                AllControls(modal).OfType(Of TextBox)().First().Text = CStr(reply)
                buttons.First(Function(b) b.Text = "OK").PerformClick()
            End If
        Catch ex As Exception
            Shown.Add("failed: " & ex.ToString())
            modal.Close()
        End Try
    End Sub

    Public Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Raises a control's DoubleClick as the user's double-click does.</summary>
    Public Sub DoubleClick(control As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Selects a grid row and double-clicks the grid.</summary>
    Public Sub DoubleClickRow(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        DoubleClick(grid)
    End Sub

    Public Function Column(grid As DataGridView, index As Integer) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(index).Value)).ToList()
    End Function

    ''' <summary>
    ''' Prints what a preview shows to the printer (Mono's preview has no working printer button),
    ''' so that its text can be read.
    ''' </summary>
    Public Sub PrintFromPreview(preview As PrintPreviewDialog)
        preview.Document.PrintController = New Printing.StandardPrintController()
        preview.Document.Print()
    End Sub

    ''' <summary>Runs a step that prints, and returns the text of the PDF the printer wrote for it.</summary>
    Public Function Printed(printing As Action, Optional documents As Integer = 1) As String
        Dim outbox = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(outbox)
        Dim before = Directory.GetFiles(outbox, "*.pdf")
        printing()
        For wait = 1 To 120
            Dim made = Directory.GetFiles(outbox, "*.pdf").Except(before).ToList()
            If made.Count >= documents Then
                Thread.Sleep(500)
                Dim text = ""
                For Each pdf In made
                    Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    text &= p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                Next
                Return text
            End If
            Thread.Sleep(500)
        Next
        Throw New TimeoutException("not all was printed")
    End Function

    ''' <summary>Clicks a button as the user does, first choosing the tab pages it stands on.</summary>
    Public Sub Press(button As ButtonBase)
        Dim parent = button.Parent
        While parent IsNot Nothing
            Dim page = TryCast(parent, TabPage)
            If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = page
            parent = parent.Parent
        End While
        Application.DoEvents()
        CObj(button).PerformClick()
    End Sub

    Public Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub
End Module
