''' <summary>
''' Declares the class; this declaration adds no fields, methods or event handlers.
''' </summary>
Public Class ucGenelBakis

End Class
