''' <summary>
''' Checks the form around its ActiveX button by simulating presses with Mouse and reading the four
''' text boxes through Boxes. Each test builds its own form inside Using, and Show runs first,
''' raising the form's Load event before any assertion.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Hands the button what WinForms hands it for the mouse going down or up on it.
    ''' </summary>
    Private Shared Sub Mouse(ByVal form As Form1, ByVal method As String)
        ' OnMouseDown and OnMouseUp are protected on Control, hence reflection; the event goes to
        ' the host's first child control as a single left click at (5, 5).
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.AxGXButton1.Controls(0), New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Private Shared Function Boxes(ByVal form As Form1) As String()
        Return New String() {form.txtValue.Text, form.txtValueChanged.Text, form.txtButtonDown.Text, form.txtButtonDownChanged.Text}
    End Function

    <Fact>
    Public Sub LoadShowsTheButtonsState()
        Using form As New Form1()
            form.Show()
            Assert.Equal(New String() {"False", "False", "False", "False"}, Boxes(form))
            Assert.Equal("0 - Momentary", form.cmbButtonAction.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PressAndReleaseFillTheBoxesFromOnChange()
        Using form As New Form1()
            form.Show()
            Mouse(form, "OnMouseDown")
            Assert.Equal(New String() {"True", "True", "True", "True"}, Boxes(form))
            Mouse(form, "OnMouseUp")
            ' Release resets the value and button-down boxes, while both changed boxes keep the
            ' True set on press.
            Assert.Equal(New String() {"False", "True", "False", "True"}, Boxes(form))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingToggleMakesEachPressFlipTheValue()
        Using form As New Form1()
            form.Show()
            form.cmbButtonAction.SelectedIndex = 1
            Assert.Equal(GADGETXLIB1Lib.enumButtonAction.buttonactionToggle, form.AxGXButton1.ButtonAction)
            Mouse(form, "OnMouseDown")
            Mouse(form, "OnMouseUp")
            ' Toggle flips Value on each press and release pair: False to True here, back to False
            ' below.
            Assert.True(form.AxGXButton1.Value)
            Mouse(form, "OnMouseDown")
            Mouse(form, "OnMouseUp")
            Assert.False(form.AxGXButton1.Value)
        End Using
    End Sub

End Class
