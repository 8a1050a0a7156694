''' <summary>
''' Declares a public class Login that defines no fields or methods.
''' </summary>
Public Class Login

End Class
