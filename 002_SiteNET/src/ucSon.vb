''' <summary>
''' Declares the public class ucSon, with no members in this declaration.
''' </summary>
Public Class ucSon

End Class
