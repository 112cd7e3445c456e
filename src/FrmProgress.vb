''' <summary>
''' Declares the class with an empty body, so it defines no fields, methods or handlers.
''' </summary>
Public Class FrmProgress

End Class
