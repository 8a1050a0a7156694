''' <summary>
''' Users window, opened from Utilitários; its menu item is disabled in the designer.
''' </summary>
Public Class Usuarios

End Class
