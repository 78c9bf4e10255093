''' <summary>
''' Settings of the open season that the forms share.
''' </summary>
Module ProgramParametreleri
    Public AktifFirma As String = ""
    Public TahakkukYuvarla As Boolean = False
    Public AdminPassword As String = ""
    Public PasswordConfirmed As Boolean = False
End Module
