''' <summary>
''' Declares the class; this declaration adds no fields, methods or event handlers.
''' </summary>
Public Class ucOzet

End Class
