' A Windows Forms demo that drives two illuminated-button ActiveX controls. Load copies the first
' control's state into three text boxes and syncs the combo box and radio buttons to it. Its
' OnChange event keeps those boxes current, while the combo, radio buttons and two toggle buttons
' write ButtonAction, LampMode, LampOn and CtlEnabled back to it. The second control starts
' disabled and acts as an alarm: Button3 arms it blinking and lit, its OnChange stops the blink
' while the alarm flag is set, and Button4 clears everything.
Option Explicit On 

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Application Entry Point "

    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

#End Region

#Region "Form1 Variable Declarations"

    ''' <summary>
    ''' Set by Button3 and cleared by Button4; only while it is True does a change on the second
    ''' control turn its blinking off.
    ''' </summary>
    Dim bAlarmExists As Boolean

#End Region

#Region "Form Load Procedures"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox1.Text = AxGXIllumButton1.Value
        TextBox2.Text = AxGXIllumButton1.ButtonDown
        TextBox3.Text = AxGXIllumButton1.LampOn

        ' The combo's item order must match the ButtonAction values, because index and value are
        ' assigned to each other directly here and in the combo's change handler.
        cmbButtonAction.SelectedIndex = AxGXIllumButton1.ButtonAction

        ' Button1 toggles the lamp by hand, so it stays disabled until rbtIndependent is checked.
        Button1.Enabled = False

        AxGXIllumButton2.CtlEnabled = False

        ' Checking a radio button here fires its CheckedChanged handler, which writes LampMode
        ' back to the control and sets Button1.Enabled.
        If AxGXIllumButton1.LampMode = GADGETXLIB1Lib.enumLampMode.lampmodeControlled Then
            rbtControlled.Checked = True
        Else
            rbtIndependent.Checked = True
        End If

    End Sub

#End Region

#Region "Illuminated Button #1 Events And Procedures"

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub AxGXIllumButton1_OnChange(ByVal sender As Object, ByVal e As AxGADGETXLIB1Lib._DGXIllumButtonEvents_OnChangeEvent) Handles AxGXIllumButton1.OnChange
        TextBox1.Text = e.value
        TextBox2.Text = e.buttonDown
        TextBox3.Text = e.lampOn
    End Sub

    Private Sub cmbButtonAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbButtonAction.SelectedIndexChanged
        AxGXIllumButton1.ButtonAction = cmbButtonAction.SelectedIndex
    End Sub

    Private Sub rbtControlled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtControlled.CheckedChanged
        AxGXIllumButton1.LampMode = GADGETXLIB1Lib.enumLampMode.lampmodeControlled
        Button1.Enabled = False
    End Sub

    Private Sub rbtIndependent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtIndependent.CheckedChanged
        AxGXIllumButton1.LampMode = GADGETXLIB1Lib.enumLampMode.lampmodeIndependent
        Button1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Reads the control's current lamp state instead of keeping a local flag, so each click
        ' flips whatever state the lamp is really in; the caption then names what the next click
        ' will do.
        If Not AxGXIllumButton1.LampOn Then
            AxGXIllumButton1.LampOn = True
            Button1.Text = "Set Lamp On = False"
        Else
            AxGXIllumButton1.LampOn = False
            Button1.Text = "Set Lamp On = True"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Same toggle pattern as Button1, with the caption naming the next action.
        If Not AxGXIllumButton1.CtlEnabled Then
            AxGXIllumButton1.CtlEnabled = True
            Button2.Text = "Disable Illuminated Button"
        Else
            AxGXIllumButton1.CtlEnabled = False
            Button2.Text = "Enable Illuminated Button"
        End If
    End Sub

#End Region

#Region "Illuminated Button #2 Events And Procedures"

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        AxGXIllumButton2.CtlEnabled = True
        AxGXIllumButton2.Blink = True
        AxGXIllumButton2.LampOn = True
        ' Raising the flag makes the first change reported by this control stop the blinking while
        ' the lamp stays lit.
        bAlarmExists = True
        lblButtonState.Text = "Button Enabled"
    End Sub

    Private Sub AxGXIllumButton2_OnChange(ByVal sender As Object, ByVal e As AxGADGETXLIB1Lib._DGXIllumButtonEvents_OnChangeEvent) Handles AxGXIllumButton2.OnChange
        ' The flag is not cleared here, so every later change while armed just sets Blink to False
        ' again.
        If bAlarmExists Then
            AxGXIllumButton2.Blink = False
        End If

        TextBox6.Text = e.value
        TextBox5.Text = e.buttonDown
        TextBox4.Text = e.lampOn
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Clearing the flag as well means later OnChange events leave Blink untouched until
        ' Button3 arms the alarm again.
        AxGXIllumButton2.Blink = False
        AxGXIllumButton2.LampOn = False
        AxGXIllumButton2.CtlEnabled = False
        bAlarmExists = False
        lblButtonState.Text = "Button Disabled"
    End Sub

#End Region

End Class
