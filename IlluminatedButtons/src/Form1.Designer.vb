Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.rbtControlled = New System.Windows.Forms.RadioButton
        Me.rbtIndependent = New System.Windows.Forms.RadioButton
        Me.cmbButtonAction = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.lblButtonState = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.AxGXIllumButton1 = New AxGADGETXLIB1Lib.AxGXIllumButton
        Me.AxGXIllumButton2 = New AxGADGETXLIB1Lib.AxGXIllumButton
        CType(Me.AxGXIllumButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxGXIllumButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(176, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Value Property"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ButtonDown Property"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(176, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "LampOn Property"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(176, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(136, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Text = "TextBox1"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(176, 72)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(136, 20)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Text = "TextBox2"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(176, 112)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(136, 20)
        Me.TextBox3.TabIndex = 7
        Me.TextBox3.Text = "TextBox3"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(176, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Set Lamp On = True"
        '
        'rbtControlled
        '
        Me.rbtControlled.Location = New System.Drawing.Point(336, 24)
        Me.rbtControlled.Name = "rbtControlled"
        Me.rbtControlled.Size = New System.Drawing.Size(176, 32)
        Me.rbtControlled.TabIndex = 10
        Me.rbtControlled.Text = "Lamp State Controlled by Button and resulting Value"
        '
        'rbtIndependent
        '
        Me.rbtIndependent.Location = New System.Drawing.Point(336, 56)
        Me.rbtIndependent.Name = "rbtIndependent"
        Me.rbtIndependent.Size = New System.Drawing.Size(176, 32)
        Me.rbtIndependent.TabIndex = 11
        Me.rbtIndependent.Text = "Lamp State is Independent of Button and Value"
        '
        'cmbButtonAction
        '
        Me.cmbButtonAction.Items.AddRange(New Object() {"0 - Momentary", "1 - Toggle", "2 - Set", "3 - Reset", "4 - Reverse Momentary", "5 - Latching", "6 - Reverse Latching"})
        Me.cmbButtonAction.Location = New System.Drawing.Point(336, 112)
        Me.cmbButtonAction.Name = "cmbButtonAction"
        Me.cmbButtonAction.Size = New System.Drawing.Size(121, 21)
        Me.cmbButtonAction.TabIndex = 12
        Me.cmbButtonAction.Text = "ComboBox1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(336, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Button Action Property Setting"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(336, 144)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Disable Illuminated Button"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(176, 208)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(144, 23)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Generate Alarm Condition"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(176, 240)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(144, 23)
        Me.Button4.TabIndex = 16
        Me.Button4.Text = "Remove Alarm Condition"
        '
        'lblButtonState
        '
        Me.lblButtonState.Location = New System.Drawing.Point(176, 272)
        Me.lblButtonState.Name = "lblButtonState"
        Me.lblButtonState.TabIndex = 17
        Me.lblButtonState.Text = "Button Disabled"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(344, 296)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(136, 20)
        Me.TextBox4.TabIndex = 22
        Me.TextBox4.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(344, 256)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(136, 20)
        Me.TextBox5.TabIndex = 21
        Me.TextBox5.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(344, 216)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(136, 20)
        Me.TextBox6.TabIndex = 20
        Me.TextBox6.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(344, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "LampOn Property"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(344, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Value Property"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(344, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "ButtonDown Property"
        '
        'AxGXIllumButton1
        '
        Me.AxGXIllumButton1.Enabled = True
        Me.AxGXIllumButton1.Location = New System.Drawing.Point(24, 16)
        Me.AxGXIllumButton1.Name = "AxGXIllumButton1"
        Me.AxGXIllumButton1.OcxState = resources.GetObject("AxGXIllumButton1.OcxState")
        Me.AxGXIllumButton1.Size = New System.Drawing.Size(120, 140)
        Me.AxGXIllumButton1.TabIndex = 24
        '
        'AxGXIllumButton2
        '
        Me.AxGXIllumButton2.Enabled = True
        Me.AxGXIllumButton2.Location = New System.Drawing.Point(24, 184)
        Me.AxGXIllumButton2.Name = "AxGXIllumButton2"
        Me.AxGXIllumButton2.OcxState = resources.GetObject("AxGXIllumButton2.OcxState")
        Me.AxGXIllumButton2.Size = New System.Drawing.Size(120, 140)
        Me.AxGXIllumButton2.TabIndex = 25
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 365)
        Me.Controls.Add(Me.AxGXIllumButton2)
        Me.Controls.Add(Me.AxGXIllumButton1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblButtonState)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbButtonAction)
        Me.Controls.Add(Me.rbtIndependent)
        Me.Controls.Add(Me.rbtControlled)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Illuminated Button Control"
        CType(Me.AxGXIllumButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxGXIllumButton2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbButtonAction As System.Windows.Forms.ComboBox
    Friend WithEvents rbtControlled As System.Windows.Forms.RadioButton
    Friend WithEvents rbtIndependent As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblButtonState As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AxGXIllumButton1 As AxGADGETXLIB1Lib.AxGXIllumButton
    Friend WithEvents AxGXIllumButton2 As AxGADGETXLIB1Lib.AxGXIllumButton

End Class
