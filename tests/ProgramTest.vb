''' <summary>A test of the program's windows: each ends with every window closed.</summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Finish()
    End Sub
End Class
