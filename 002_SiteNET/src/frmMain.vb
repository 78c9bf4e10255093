''' <summary>
''' The MDI main window. It asks for a login first and ends the program when none succeeds.
''' </summary>
Public Class frmMain
    Public blnLoginOk As Boolean = False

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLogin.ShowDialog()
        If Not blnLoginOk Then
            End
        End If
        PrepareBackGround()
    End Sub

    ''' <summary>
    ''' Shows the picture chosen in ucSecenekler (registry value MainBackground) behind the child
    ''' windows.
    ''' </summary>
    Public Sub PrepareBackGround()
        Dim sFile As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Site.Net3", "MainBackground", "")
        If sFile <> "" AndAlso IO.File.Exists(sFile) Then
            Me.BackgroundImage = Image.FromFile(sFile)
        Else
            Me.BackgroundImage = Nothing
        End If
    End Sub

End Class
