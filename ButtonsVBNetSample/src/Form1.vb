Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex raises SelectedIndexChanged, which writes the same action back to the
    ''' control.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialize the control settings
        cmbButtonAction.SelectedIndex = AxGXButton1.ButtonAction

        txtValue.Text = CStr(AxGXButton1.Value)
        txtButtonDown.Text = CStr(AxGXButton1.ButtonDown)
        ' No change has happened at load, so both flags start False.
        txtValueChanged.Text = CStr(False)
        txtButtonDownChanged.Text = CStr(False)
    End Sub

    Private Sub AxGXButton1_OnChange(ByVal sender As Object, ByVal e As AxGADGETXLIB1Lib._DGXButtonEvents_OnChangeEvent) Handles AxGXButton1.OnChange
        ' e references the event object passed to the event by the control.
        txtValue.Text = CStr(e.value) 'Button value
        txtValueChanged.Text = CStr(e.valueChanged) 'Button value changed
        txtButtonDown.Text = CStr(e.buttonDown) 'Is button down?
        txtButtonDownChanged.Text = CStr(e.buttonDownChanged) 'Button down changed
    End Sub


    Private Sub cmbButtonAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbButtonAction.SelectedIndexChanged
        ' The index is the ButtonAction code, so combo items must stay in order 0 to 6.
        AxGXButton1.ButtonAction = cmbButtonAction.SelectedIndex
    End Sub

End Class
