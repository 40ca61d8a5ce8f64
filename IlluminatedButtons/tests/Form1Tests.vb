''' <summary>
''' Checks the form holding two illuminated ActiveX buttons: button one with its action combo,
''' lamp-mode radio buttons and lamp and enable buttons, and button two used as an alarm. Shown
''' builds and shows each test's form, Mouse feeds protected mouse handlers on a button's first
''' child control, and each test disposes its form through Using. Assertions read the text boxes,
''' captions and the buttons' LampOn, Blink, CtlEnabled and Value properties.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Hands the button what WinForms hands it for the mouse going down or up on it.
    ''' </summary>
    Private Shared Sub Mouse(ByVal button As AxGADGETXLIB1Lib.AxGXIllumButton, ByVal method As String)
        ' Reflection reaches the protected Control handler; the argument is one left click at (5,
        ' 5).
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(button.Controls(0), New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>
    ''' Show raises Load before the form is returned, so tests start from the loaded state; the
    ''' caller owns disposal.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub LoadShowsButtonOneAndDisablesButtonTwo()
        Using form As Form1 = Shown()
            Assert.Equal(New String() {"False", "False", "False"}, New String() {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text})
            Assert.Equal("0 - Momentary", form.cmbButtonAction.Text)
            Assert.True(form.rbtIndependent.Checked)
            Assert.True(form.Button1.Enabled)
            Assert.False(form.AxGXIllumButton2.CtlEnabled)
        End Using
    End Sub

    <Fact>
    Public Sub PressOnButtonOneFillsItsBoxes()
        Using form As Form1 = Shown()
            Mouse(form.AxGXIllumButton1, "OnMouseDown")
            ' In independent mode a press fills the first two boxes while the third stays False.
            Assert.Equal(New String() {"True", "True", "False"}, New String() {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAnActionSetsButtonAction()
        Using form As Form1 = Shown()
            form.cmbButtonAction.SelectedIndex = 4
            Assert.Equal("4 - Reverse Momentary", form.cmbButtonAction.Text)
            Assert.Equal(GADGETXLIB1Lib.enumButtonAction.buttonactionReverseMomentary, form.AxGXIllumButton1.ButtonAction)
        End Using
    End Sub

    <Fact>
    Public Sub ControlledLampFollowsValueAndIndependentFreesIt()
        Using form As Form1 = Shown()
            ' Controlled mode disables Button1 and makes TextBox3 follow the value: True on press,
            ' False on release.
            form.rbtControlled.Checked = True
            Assert.False(form.Button1.Enabled)
            Mouse(form.AxGXIllumButton1, "OnMouseDown")
            Assert.Equal("True", form.TextBox3.Text)
            Mouse(form.AxGXIllumButton1, "OnMouseUp")
            Assert.Equal("False", form.TextBox3.Text)
            form.rbtIndependent.Checked = True
            Assert.True(form.Button1.Enabled)
            ' After switching back, a press leaves LampOn False, so the lamp no longer tracks the
            ' value.
            Mouse(form.AxGXIllumButton1, "OnMouseDown")
            Assert.False(form.AxGXIllumButton1.LampOn)
        End Using
    End Sub

    <Fact>
    Public Sub LampAndEnableButtonsToggleTheirStateAndCaption()
        Using form As Form1 = Shown()
            form.Button1.PerformClick()
            Assert.True(form.AxGXIllumButton1.LampOn)
            ' The caption names the state the next click will set, so it flips with each click.
            Assert.Equal("Set Lamp On = False", form.Button1.Text)
            form.Button1.PerformClick()
            Assert.False(form.AxGXIllumButton1.LampOn)
            Assert.Equal("Set Lamp On = True", form.Button1.Text)
            form.Button2.PerformClick()
            Assert.False(form.AxGXIllumButton1.CtlEnabled)
            Assert.Equal("Enable Illuminated Button", form.Button2.Text)
            ' While CtlEnabled is False a press leaves Value False.
            Mouse(form.AxGXIllumButton1, "OnMouseDown")
            Assert.False(form.AxGXIllumButton1.Value)
            form.Button2.PerformClick()
            Assert.True(form.AxGXIllumButton1.CtlEnabled)
            Assert.Equal("Disable Illuminated Button", form.Button2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AlarmIsRaisedAcknowledgedAndRemoved()
        Using form As Form1 = Shown()
            Dim alarm As AxGADGETXLIB1Lib.AxGXIllumButton = form.AxGXIllumButton2
            form.Button3.PerformClick()
            ' Button3 raises the alarm on button two by enabling it, lighting it and making it
            ' blink.
            Assert.True(alarm.CtlEnabled AndAlso alarm.LampOn AndAlso alarm.Blink)
            Assert.Equal("Button Enabled", form.lblButtonState.Text)
            ' Pressing acknowledges the alarm: blinking stops but the lamp stays lit.
            Mouse(alarm, "OnMouseDown")
            Assert.False(alarm.Blink)
            Assert.True(alarm.LampOn)
            Assert.Equal(New String() {"True", "True", "True"}, New String() {form.TextBox6.Text, form.TextBox5.Text, form.TextBox4.Text})
            Mouse(alarm, "OnMouseUp")
            form.Button4.PerformClick()
            ' Button4 clears lamp, blink and enable together.
            Assert.False(alarm.LampOn OrElse alarm.Blink OrElse alarm.CtlEnabled)
            Assert.Equal("Button Disabled", form.lblButtonState.Text)
        End Using
    End Sub

End Class
