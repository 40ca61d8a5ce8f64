Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtButtonDown As System.Windows.Forms.TextBox
    Friend WithEvents txtValueChanged As System.Windows.Forms.TextBox
    Friend WithEvents txtButtonDownChanged As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbButtonAction As System.Windows.Forms.ComboBox
    Friend WithEvents AxGXButton1 As AxGADGETXLIB1Lib.AxGXButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.txtButtonDown = New System.Windows.Forms.TextBox()
        Me.txtValueChanged = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtButtonDownChanged = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbButtonAction = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AxGXButton1 = New AxGADGETXLIB1Lib.AxGXButton()
        CType(Me.AxGXButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(136, 24)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(120, 20)
        Me.txtValue.TabIndex = 1
        Me.txtValue.Text = "TextBox1"
        '
        'txtButtonDown
        '
        Me.txtButtonDown.Location = New System.Drawing.Point(136, 104)
        Me.txtButtonDown.Name = "txtButtonDown"
        Me.txtButtonDown.Size = New System.Drawing.Size(120, 20)
        Me.txtButtonDown.TabIndex = 2
        Me.txtButtonDown.Text = "TextBox2"
        '
        'txtValueChanged
        '
        Me.txtValueChanged.Location = New System.Drawing.Point(136, 64)
        Me.txtValueChanged.Name = "txtValueChanged"
        Me.txtValueChanged.Size = New System.Drawing.Size(120, 20)
        Me.txtValueChanged.TabIndex = 3
        Me.txtValueChanged.Text = "TextBox3"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(136, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Value"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(136, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Button Down"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(136, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Value Changed"
        '
        'txtButtonDownChanged
        '
        Me.txtButtonDownChanged.Location = New System.Drawing.Point(136, 144)
        Me.txtButtonDownChanged.Name = "txtButtonDownChanged"
        Me.txtButtonDownChanged.Size = New System.Drawing.Size(120, 20)
        Me.txtButtonDownChanged.TabIndex = 8
        Me.txtButtonDownChanged.Text = "TextBox1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(136, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Button Down Changed"
        '
        'cmbButtonAction
        '
        Me.cmbButtonAction.Items.AddRange(New Object() {"0 - Momentary", "1 - Toggle", "2 - Set", "3 - Reset", "4 - Reverse Momentary", "5 - Latching", "6 - Reverse Latching"})
        Me.cmbButtonAction.Location = New System.Drawing.Point(8, 184)
        Me.cmbButtonAction.Name = "cmbButtonAction"
        Me.cmbButtonAction.Size = New System.Drawing.Size(248, 21)
        Me.cmbButtonAction.TabIndex = 10
        Me.cmbButtonAction.Text = "ComboBox1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "ButtonAction Property"
        '
        'AxGXButton1
        '
        Me.AxGXButton1.Enabled = True
        Me.AxGXButton1.Location = New System.Drawing.Point(8, 16)
        Me.AxGXButton1.Name = "AxGXButton1"
        Me.AxGXButton1.OcxState = resources.GetObject("AxGXButton1.OcxState")
        Me.AxGXButton1.Size = New System.Drawing.Size(120, 140)
        Me.AxGXButton1.TabIndex = 12
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(264, 213)
        Me.Controls.Add(Me.AxGXButton1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbButtonAction)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtButtonDownChanged)
        Me.Controls.Add(Me.txtValueChanged)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtButtonDown)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "VB.NET Button Sample"
        CType(Me.AxGXButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
