''' <summary>
''' Sealed class whose Load handler is empty, so loading runs no code here.
''' </summary>
Public NotInheritable Class Aguardar

    Private Sub Aguardar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
