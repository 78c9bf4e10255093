' Gives input controls a highlight background while they have focus and sets them back to white
' when focus leaves. BindControlsToAdress looks at each direct child of the object it is given and
' attaches a pair of focus handlers chosen by the child's type. All focus-gained handlers share
' one module-level colour. TextBox, MaskedTextBox and NumericUpDown also select their whole text
' on focus. The NumericUpDown lost-focus handler also commits the typed text.
Imports System.Windows.Forms

Module mdlBindControlsToAdress

    ''' <summary>
    ''' Shared by every focus-gained handler; the lost-focus handlers always reset to White, not to
    ''' the colour the control had before.
    ''' </summary>
    Private myColor As System.Drawing.Color = Drawing.Color.FromArgb(253, 253, 172)

    ''' <summary>
    ''' BindingObject is late-bound, so any object with a Controls collection works. Only its direct
    ''' children get handlers; controls inside a nested Panel or GroupBox need their own call. Each
    ''' call adds handlers again, so binding the same container twice runs every handler twice.
    ''' </summary>
    Public Sub BindControlsToAdress(ByVal BindingObject As Object)
        Dim c As Control

        For Each c In BindingObject.Controls
            ' The match is on the exact runtime type name, so subclasses of these controls and all
            ' other types get no handlers.
            Select Case c.GetType.ToString
                Case "System.Windows.Forms.TextBox"
                    AddHandler c.GotFocus, AddressOf txtGotFocus
                    AddHandler c.LostFocus, AddressOf txtLostFocus
                Case "System.Windows.Forms.ComboBox"
                    AddHandler c.GotFocus, AddressOf cbGotFocus
                    AddHandler c.LostFocus, AddressOf cbLostFocus
                Case "System.Windows.Forms.DateTimePicker"
                    AddHandler c.GotFocus, AddressOf dtGotFocus
                    AddHandler c.LostFocus, AddressOf dtLostFocus
                Case "System.Windows.Forms.MaskedTextBox"
                    AddHandler c.GotFocus, AddressOf mskGotFocus
                    AddHandler c.LostFocus, AddressOf mskLostFocus
                Case "System.Windows.Forms.NumericUpDown"
                    AddHandler c.GotFocus, AddressOf nuGotFocus
                    AddHandler c.LostFocus, AddressOf nuLostFocus
            End Select
        Next
    End Sub

    Private Sub txtGotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mytxt As TextBox = CType(sender, TextBox)
        mytxt.BackColor = mdlBindControlsToAdress.myColor
        ' Selecting the whole text means the first keystroke replaces the old value. CanSelect is
        ' false for a hidden or disabled control.
        If mytxt.CanSelect Then mytxt.Select(0, mytxt.Text.Length)
    End Sub
    Private Sub txtLostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mytxt As TextBox = CType(sender, TextBox)
        mytxt.BackColor = Drawing.Color.White
    End Sub

    Private Sub cbGotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myCb As ComboBox = CType(sender, ComboBox)
        ' ComboBox and DateTimePicker only change colour; their text is not selected.
        myCb.BackColor = mdlBindControlsToAdress.myColor
    End Sub
    Private Sub cbLostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myCb As ComboBox = CType(sender, ComboBox)
        myCb.BackColor = Drawing.Color.White
    End Sub

    Private Sub dtGotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myDt As DateTimePicker = CType(sender, DateTimePicker)
        myDt.BackColor = mdlBindControlsToAdress.myColor
    End Sub
    Private Sub dtLostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myDt As DateTimePicker = CType(sender, DateTimePicker)
        myDt.BackColor = Drawing.Color.White
    End Sub

    Private Sub mskGotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mymskd As MaskedTextBox = CType(sender, MaskedTextBox)
        mymskd.BackColor = mdlBindControlsToAdress.myColor
        ' Same whole-text selection as the TextBox handler.
        If mymskd.CanSelect Then mymskd.Select(0, mymskd.Text.Length)
    End Sub
    Private Sub mskLostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mymskd As MaskedTextBox = CType(sender, MaskedTextBox)
        mymskd.BackColor = Drawing.Color.White
    End Sub

    Private Sub nuGotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myNU As NumericUpDown = CType(sender, NumericUpDown)
        myNU.BackColor = mdlBindControlsToAdress.myColor
        ' The whole displayed text is selected, so typing replaces the value.
        If myNU.CanSelect Then myNU.Select(0, myNU.Text.Length)
    End Sub
    Private Sub nuLostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mynu As NumericUpDown = CType(sender, NumericUpDown)
        mynu.BackColor = Drawing.Color.White
        ' The typed text becomes the Value, as reading Value does on Windows: Mono's spinner misses
        ' the first change typed after it has set its own text (a floor typed as 3 stayed 0).
        GetType(UpDownBase).GetMethod("ValidateEditText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(mynu, Nothing)
    End Sub

End Module
