<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Spiraz
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CyclesBox = New System.Windows.Forms.TextBox()
        Me.infoLabel = New System.Windows.Forms.Label()
        Me.LoopsBox = New System.Windows.Forms.TextBox()
        Me.RadiusBox = New System.Windows.Forms.TextBox()
        Me.SmoothnessBox = New System.Windows.Forms.TextBox()
        Me.HoleBox = New System.Windows.Forms.TextBox()
        Me.DrawnBox = New System.Windows.Forms.TextBox()
        Me.PickedList = New System.Windows.Forms.TextBox()
        Me.StartBox = New System.Windows.Forms.TextBox()
        Me.StopBox = New System.Windows.Forms.CheckBox()
        Me.ClearCheckBox = New System.Windows.Forms.CheckBox()
        Me.PenButton = New System.Windows.Forms.RadioButton()
        Me.OneColourButton = New System.Windows.Forms.CheckBox()
        Me.RainbowButton = New System.Windows.Forms.CheckBox()
        Me.BlackButton = New System.Windows.Forms.RadioButton()
        Me.PickedButton = New System.Windows.Forms.CheckBox()
        Me.LeftButton = New System.Windows.Forms.RadioButton()
        Me.MiddleButton = New System.Windows.Forms.RadioButton()
        Me.RightButton = New System.Windows.Forms.RadioButton()
        Me.PickedVals = New System.Windows.Forms.TextBox()
        Me.SystemButton = New System.Windows.Forms.RadioButton()
        Me.PickColours = New System.Windows.Forms.CheckBox()
        Me.DemoButton = New System.Windows.Forms.Button()
        Me.Epitrochoid = New System.Windows.Forms.CheckBox()
        Me.Hypotrochoid = New System.Windows.Forms.CheckBox()
        Me.DrawButton = New System.Windows.Forms.Button()
        Me.PalettePanel = New System.Windows.Forms.Panel()
        Me.ColourPanel = New System.Windows.Forms.Panel()
        Me.RedButton = New System.Windows.Forms.RadioButton()
        Me.OrangeButton = New System.Windows.Forms.RadioButton()
        Me.YellowButton = New System.Windows.Forms.RadioButton()
        Me.GreenButton = New System.Windows.Forms.RadioButton()
        Me.CyanButton = New System.Windows.Forms.RadioButton()
        Me.BlueButton = New System.Windows.Forms.RadioButton()
        Me.MagentaButton = New System.Windows.Forms.RadioButton()
        Me.CyclesLabel = New System.Windows.Forms.Label()
        Me.LoopsLabel = New System.Windows.Forms.Label()
        Me.RadiusLabel = New System.Windows.Forms.Label()
        Me.SmoothnessLabel = New System.Windows.Forms.Label()
        Me.DrawnLabel = New System.Windows.Forms.Label()
        Me.HoleLabel = New System.Windows.Forms.Label()
        Me.StartLabel = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PalettePanel.SuspendLayout()
        Me.ColourPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1263, 792)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'CyclesBox
        '
        Me.CyclesBox.Location = New System.Drawing.Point(12, 20)
        Me.CyclesBox.Name = "CyclesBox"
        Me.CyclesBox.Size = New System.Drawing.Size(40, 20)
        Me.CyclesBox.TabIndex = 1
        '
        'infoLabel
        '
        Me.infoLabel.AutoSize = True
        Me.infoLabel.Location = New System.Drawing.Point(760, 50)
        Me.infoLabel.Name = "infoLabel"
        Me.infoLabel.Size = New System.Drawing.Size(24, 13)
        Me.infoLabel.TabIndex = 2
        Me.infoLabel.Text = "info"
        '
        'LoopsBox
        '
        Me.LoopsBox.Location = New System.Drawing.Point(56, 20)
        Me.LoopsBox.Name = "LoopsBox"
        Me.LoopsBox.Size = New System.Drawing.Size(40, 20)
        Me.LoopsBox.TabIndex = 3
        '
        'RadiusBox
        '
        Me.RadiusBox.Location = New System.Drawing.Point(100, 20)
        Me.RadiusBox.Name = "RadiusBox"
        Me.RadiusBox.Size = New System.Drawing.Size(40, 20)
        Me.RadiusBox.TabIndex = 4
        '
        'SmoothnessBox
        '
        Me.SmoothnessBox.Location = New System.Drawing.Point(144, 20)
        Me.SmoothnessBox.Name = "SmoothnessBox"
        Me.SmoothnessBox.Size = New System.Drawing.Size(64, 20)
        Me.SmoothnessBox.TabIndex = 5
        '
        'HoleBox
        '
        Me.HoleBox.Location = New System.Drawing.Point(260, 20)
        Me.HoleBox.Name = "HoleBox"
        Me.HoleBox.Size = New System.Drawing.Size(40, 20)
        Me.HoleBox.TabIndex = 6
        '
        'DrawnBox
        '
        Me.DrawnBox.Location = New System.Drawing.Point(212, 20)
        Me.DrawnBox.Name = "DrawnBox"
        Me.DrawnBox.Size = New System.Drawing.Size(44, 20)
        Me.DrawnBox.TabIndex = 7
        '
        'PickedList
        '
        Me.PickedList.Location = New System.Drawing.Point(525, 44)
        Me.PickedList.Name = "PickedList"
        Me.PickedList.Size = New System.Drawing.Size(125, 20)
        Me.PickedList.TabIndex = 8
        '
        'StartBox
        '
        Me.StartBox.Location = New System.Drawing.Point(304, 20)
        Me.StartBox.Name = "StartBox"
        Me.StartBox.Size = New System.Drawing.Size(40, 20)
        Me.StartBox.TabIndex = 9
        '
        'StopBox
        '
        Me.StopBox.AutoSize = True
        Me.StopBox.Location = New System.Drawing.Point(525, 4)
        Me.StopBox.Name = "StopBox"
        Me.StopBox.Size = New System.Drawing.Size(48, 17)
        Me.StopBox.TabIndex = 10
        Me.StopBox.Text = "Stop"
        Me.StopBox.UseVisualStyleBackColor = True
        '
        'ClearCheckBox
        '
        Me.ClearCheckBox.AutoSize = True
        Me.ClearCheckBox.Location = New System.Drawing.Point(525, 22)
        Me.ClearCheckBox.Name = "ClearCheckBox"
        Me.ClearCheckBox.Size = New System.Drawing.Size(49, 17)
        Me.ClearCheckBox.TabIndex = 11
        Me.ClearCheckBox.Text = "clear"
        Me.ClearCheckBox.UseVisualStyleBackColor = True
        '
        'PenButton
        '
        Me.PenButton.AutoSize = True
        Me.PenButton.Location = New System.Drawing.Point(0, 2)
        Me.PenButton.Name = "PenButton"
        Me.PenButton.Size = New System.Drawing.Size(14, 13)
        Me.PenButton.TabIndex = 12
        Me.PenButton.TabStop = True
        Me.PenButton.Text = "Pen"
        Me.PenButton.UseVisualStyleBackColor = True
        '
        'OneColourButton
        '
        Me.OneColourButton.AutoSize = True
        Me.OneColourButton.Location = New System.Drawing.Point(660, 22)
        Me.OneColourButton.Name = "OneColourButton"
        Me.OneColourButton.Size = New System.Drawing.Size(15, 14)
        Me.OneColourButton.TabIndex = 13
        Me.OneColourButton.Text = "One colour"
        Me.OneColourButton.UseVisualStyleBackColor = True
        '
        'RainbowButton
        '
        Me.RainbowButton.AutoSize = True
        Me.RainbowButton.Location = New System.Drawing.Point(660, 4)
        Me.RainbowButton.Name = "RainbowButton"
        Me.RainbowButton.Size = New System.Drawing.Size(15, 14)
        Me.RainbowButton.TabIndex = 14
        Me.RainbowButton.Text = "Rainbow"
        Me.RainbowButton.UseVisualStyleBackColor = True
        '
        'BlackButton
        '
        Me.BlackButton.AutoSize = True
        Me.BlackButton.Location = New System.Drawing.Point(235, 20)
        Me.BlackButton.Name = "BlackButton"
        Me.BlackButton.Size = New System.Drawing.Size(14, 13)
        Me.BlackButton.TabIndex = 15
        Me.BlackButton.TabStop = True
        Me.BlackButton.Text = "Black"
        Me.BlackButton.UseVisualStyleBackColor = True
        '
        'PickedButton
        '
        Me.PickedButton.AutoSize = True
        Me.PickedButton.Location = New System.Drawing.Point(660, 40)
        Me.PickedButton.Name = "PickedButton"
        Me.PickedButton.Size = New System.Drawing.Size(15, 14)
        Me.PickedButton.TabIndex = 16
        Me.PickedButton.Text = "Picked"
        Me.PickedButton.UseVisualStyleBackColor = True
        '
        'LeftButton
        '
        Me.LeftButton.AutoSize = True
        Me.LeftButton.Location = New System.Drawing.Point(356, 4)
        Me.LeftButton.Name = "LeftButton"
        Me.LeftButton.Size = New System.Drawing.Size(43, 17)
        Me.LeftButton.TabIndex = 19
        Me.LeftButton.TabStop = True
        Me.LeftButton.Text = "Left"
        Me.LeftButton.UseVisualStyleBackColor = True
        '
        'MiddleButton
        '
        Me.MiddleButton.AutoSize = True
        Me.MiddleButton.Location = New System.Drawing.Point(356, 22)
        Me.MiddleButton.Name = "MiddleButton"
        Me.MiddleButton.Size = New System.Drawing.Size(56, 17)
        Me.MiddleButton.TabIndex = 20
        Me.MiddleButton.TabStop = True
        Me.MiddleButton.Text = "Middle"
        Me.MiddleButton.UseVisualStyleBackColor = True
        '
        'RightButton
        '
        Me.RightButton.AutoSize = True
        Me.RightButton.Location = New System.Drawing.Point(356, 40)
        Me.RightButton.Name = "RightButton"
        Me.RightButton.Size = New System.Drawing.Size(50, 17)
        Me.RightButton.TabIndex = 21
        Me.RightButton.TabStop = True
        Me.RightButton.Text = "Right"
        Me.RightButton.UseVisualStyleBackColor = True
        '
        'PickedVals
        '
        Me.PickedVals.Location = New System.Drawing.Point(12, 46)
        Me.PickedVals.Name = "PickedVals"
        Me.PickedVals.Size = New System.Drawing.Size(332, 20)
        Me.PickedVals.TabIndex = 23
        '
        'SystemButton
        '
        Me.SystemButton.AutoSize = True
        Me.SystemButton.Checked = True
        Me.SystemButton.Location = New System.Drawing.Point(0, 20)
        Me.SystemButton.Name = "SystemButton"
        Me.SystemButton.Size = New System.Drawing.Size(14, 13)
        Me.SystemButton.TabIndex = 24
        Me.SystemButton.TabStop = True
        Me.SystemButton.Text = "System"
        Me.SystemButton.UseVisualStyleBackColor = True
        '
        'PickColours
        '
        Me.PickColours.AutoSize = True
        Me.PickColours.Location = New System.Drawing.Point(430, 40)
        Me.PickColours.Name = "PickColours"
        Me.PickColours.Size = New System.Drawing.Size(81, 17)
        Me.PickColours.TabIndex = 25
        Me.PickColours.Text = "Pick colours"
        Me.PickColours.UseVisualStyleBackColor = True
        '
        'DemoButton
        '
        Me.DemoButton.Location = New System.Drawing.Point(1070, 4)
        Me.DemoButton.Name = "DemoButton"
        Me.DemoButton.Size = New System.Drawing.Size(75, 23)
        Me.DemoButton.TabIndex = 26
        Me.DemoButton.Text = "Demo!"
        Me.DemoButton.UseVisualStyleBackColor = True
        '
        'Epitrochoid
        '
        Me.Epitrochoid.AutoSize = True
        Me.Epitrochoid.Location = New System.Drawing.Point(430, 22)
        Me.Epitrochoid.Name = "Epitrochoid"
        Me.Epitrochoid.Size = New System.Drawing.Size(79, 17)
        Me.Epitrochoid.TabIndex = 18
        Me.Epitrochoid.Text = "Epitrochoid"
        Me.Epitrochoid.UseVisualStyleBackColor = True
        '
        'Hypotrochoid
        '
        Me.Hypotrochoid.AutoSize = True
        Me.Hypotrochoid.Location = New System.Drawing.Point(430, 4)
        Me.Hypotrochoid.Name = "Hypotrochoid"
        Me.Hypotrochoid.Size = New System.Drawing.Size(89, 17)
        Me.Hypotrochoid.TabIndex = 17
        Me.Hypotrochoid.Text = "Hypotrochoid"
        Me.Hypotrochoid.UseVisualStyleBackColor = True
        '
        'DrawButton
        '
        Me.DrawButton.Location = New System.Drawing.Point(1150, 4)
        Me.DrawButton.Name = "DrawButton"
        Me.DrawButton.Size = New System.Drawing.Size(75, 23)
        Me.DrawButton.TabIndex = 27
        Me.DrawButton.Text = "Draw"
        Me.DrawButton.UseVisualStyleBackColor = True
        '
        'CyclesLabel
        '
        Me.CyclesLabel.AutoSize = True
        Me.CyclesLabel.Location = New System.Drawing.Point(12, 4)
        Me.CyclesLabel.Name = "CyclesLabel"
        Me.CyclesLabel.TabIndex = 28
        Me.CyclesLabel.Text = "Cycles"
        '
        'LoopsLabel
        '
        Me.LoopsLabel.AutoSize = True
        Me.LoopsLabel.Location = New System.Drawing.Point(56, 4)
        Me.LoopsLabel.Name = "LoopsLabel"
        Me.LoopsLabel.TabIndex = 29
        Me.LoopsLabel.Text = "Loops"
        '
        'RadiusLabel
        '
        Me.RadiusLabel.AutoSize = True
        Me.RadiusLabel.Location = New System.Drawing.Point(100, 4)
        Me.RadiusLabel.Name = "RadiusLabel"
        Me.RadiusLabel.TabIndex = 30
        Me.RadiusLabel.Text = "Radius"
        '
        'SmoothnessLabel
        '
        Me.SmoothnessLabel.AutoSize = True
        Me.SmoothnessLabel.Location = New System.Drawing.Point(144, 4)
        Me.SmoothnessLabel.Name = "SmoothnessLabel"
        Me.SmoothnessLabel.TabIndex = 31
        Me.SmoothnessLabel.Text = "Smoothness"
        '
        'DrawnLabel
        '
        Me.DrawnLabel.AutoSize = True
        Me.DrawnLabel.Location = New System.Drawing.Point(212, 4)
        Me.DrawnLabel.Name = "DrawnLabel"
        Me.DrawnLabel.TabIndex = 32
        Me.DrawnLabel.Text = "%Drawn"
        '
        'HoleLabel
        '
        Me.HoleLabel.AutoSize = True
        Me.HoleLabel.Location = New System.Drawing.Point(260, 4)
        Me.HoleLabel.Name = "HoleLabel"
        Me.HoleLabel.TabIndex = 33
        Me.HoleLabel.Text = "%Hole"
        '
        'StartLabel
        '
        Me.StartLabel.AutoSize = True
        Me.StartLabel.Location = New System.Drawing.Point(304, 4)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.TabIndex = 34
        Me.StartLabel.Text = "%Start"
        '
        'PalettePanel
        '
        Me.PalettePanel.Controls.Add(Me.PenButton)
        Me.PalettePanel.Controls.Add(Me.SystemButton)
        Me.PalettePanel.Location = New System.Drawing.Point(590, 2)
        Me.PalettePanel.Name = "PalettePanel"
        Me.PalettePanel.Size = New System.Drawing.Size(64, 40)
        Me.PalettePanel.TabIndex = 35
        '
        'ColourPanel
        '
        Me.ColourPanel.Controls.Add(Me.RedButton)
        Me.ColourPanel.Controls.Add(Me.OrangeButton)
        Me.ColourPanel.Controls.Add(Me.YellowButton)
        Me.ColourPanel.Controls.Add(Me.GreenButton)
        Me.ColourPanel.Controls.Add(Me.CyanButton)
        Me.ColourPanel.Controls.Add(Me.BlueButton)
        Me.ColourPanel.Controls.Add(Me.MagentaButton)
        Me.ColourPanel.Controls.Add(Me.BlackButton)
        Me.ColourPanel.Location = New System.Drawing.Point(760, 2)
        Me.ColourPanel.Name = "ColourPanel"
        Me.ColourPanel.Size = New System.Drawing.Size(300, 40)
        Me.ColourPanel.TabIndex = 36
        '
        'RedButton
        '
        Me.RedButton.AutoSize = True
        Me.RedButton.Location = New System.Drawing.Point(0, 2)
        Me.RedButton.Name = "RedButton"
        Me.RedButton.Size = New System.Drawing.Size(14, 13)
        Me.RedButton.TabIndex = 37
        Me.RedButton.TabStop = True
        Me.RedButton.Text = "Red"
        Me.RedButton.UseVisualStyleBackColor = True
        '
        'OrangeButton
        '
        Me.OrangeButton.AutoSize = True
        Me.OrangeButton.Location = New System.Drawing.Point(75, 2)
        Me.OrangeButton.Name = "OrangeButton"
        Me.OrangeButton.Size = New System.Drawing.Size(14, 13)
        Me.OrangeButton.TabIndex = 38
        Me.OrangeButton.TabStop = True
        Me.OrangeButton.Text = "Orange"
        Me.OrangeButton.UseVisualStyleBackColor = True
        '
        'YellowButton
        '
        Me.YellowButton.AutoSize = True
        Me.YellowButton.Location = New System.Drawing.Point(155, 2)
        Me.YellowButton.Name = "YellowButton"
        Me.YellowButton.Size = New System.Drawing.Size(14, 13)
        Me.YellowButton.TabIndex = 39
        Me.YellowButton.TabStop = True
        Me.YellowButton.Text = "Yellow"
        Me.YellowButton.UseVisualStyleBackColor = True
        '
        'GreenButton
        '
        Me.GreenButton.AutoSize = True
        Me.GreenButton.Location = New System.Drawing.Point(235, 2)
        Me.GreenButton.Name = "GreenButton"
        Me.GreenButton.Size = New System.Drawing.Size(14, 13)
        Me.GreenButton.TabIndex = 40
        Me.GreenButton.TabStop = True
        Me.GreenButton.Text = "Green"
        Me.GreenButton.UseVisualStyleBackColor = True
        '
        'CyanButton
        '
        Me.CyanButton.AutoSize = True
        Me.CyanButton.Location = New System.Drawing.Point(0, 20)
        Me.CyanButton.Name = "CyanButton"
        Me.CyanButton.Size = New System.Drawing.Size(14, 13)
        Me.CyanButton.TabIndex = 41
        Me.CyanButton.TabStop = True
        Me.CyanButton.Text = "Cyan"
        Me.CyanButton.UseVisualStyleBackColor = True
        '
        'BlueButton
        '
        Me.BlueButton.AutoSize = True
        Me.BlueButton.Location = New System.Drawing.Point(75, 20)
        Me.BlueButton.Name = "BlueButton"
        Me.BlueButton.Size = New System.Drawing.Size(14, 13)
        Me.BlueButton.TabIndex = 42
        Me.BlueButton.TabStop = True
        Me.BlueButton.Text = "Blue"
        Me.BlueButton.UseVisualStyleBackColor = True
        '
        'MagentaButton
        '
        Me.MagentaButton.AutoSize = True
        Me.MagentaButton.Location = New System.Drawing.Point(155, 20)
        Me.MagentaButton.Name = "MagentaButton"
        Me.MagentaButton.Size = New System.Drawing.Size(14, 13)
        Me.MagentaButton.TabIndex = 43
        Me.MagentaButton.TabStop = True
        Me.MagentaButton.Text = "Magenta"
        Me.MagentaButton.UseVisualStyleBackColor = True
        '
        'Spiraz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1287, 876)
        Me.Controls.Add(Me.DrawButton)
        Me.Controls.Add(Me.PalettePanel)
        Me.Controls.Add(Me.ColourPanel)
        Me.Controls.Add(Me.CyclesLabel)
        Me.Controls.Add(Me.LoopsLabel)
        Me.Controls.Add(Me.RadiusLabel)
        Me.Controls.Add(Me.SmoothnessLabel)
        Me.Controls.Add(Me.DrawnLabel)
        Me.Controls.Add(Me.HoleLabel)
        Me.Controls.Add(Me.StartLabel)
        Me.Controls.Add(Me.DemoButton)
        Me.Controls.Add(Me.PickColours)
        Me.Controls.Add(Me.PickedVals)
        Me.Controls.Add(Me.RightButton)
        Me.Controls.Add(Me.MiddleButton)
        Me.Controls.Add(Me.LeftButton)
        Me.Controls.Add(Me.Epitrochoid)
        Me.Controls.Add(Me.Hypotrochoid)
        Me.Controls.Add(Me.PickedButton)
        Me.Controls.Add(Me.RainbowButton)
        Me.Controls.Add(Me.OneColourButton)
        Me.Controls.Add(Me.ClearCheckBox)
        Me.Controls.Add(Me.StopBox)
        Me.Controls.Add(Me.StartBox)
        Me.Controls.Add(Me.PickedList)
        Me.Controls.Add(Me.DrawnBox)
        Me.Controls.Add(Me.HoleBox)
        Me.Controls.Add(Me.SmoothnessBox)
        Me.Controls.Add(Me.RadiusBox)
        Me.Controls.Add(Me.LoopsBox)
        Me.Controls.Add(Me.infoLabel)
        Me.Controls.Add(Me.CyclesBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Spiraz"
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PalettePanel.ResumeLayout(False)
        Me.PalettePanel.PerformLayout()
        Me.ColourPanel.ResumeLayout(False)
        Me.ColourPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CyclesBox As System.Windows.Forms.TextBox
    Friend WithEvents infoLabel As System.Windows.Forms.Label
    Friend WithEvents LoopsBox As System.Windows.Forms.TextBox
    Friend WithEvents RadiusBox As System.Windows.Forms.TextBox
    Friend WithEvents SmoothnessBox As System.Windows.Forms.TextBox
    Friend WithEvents HoleBox As System.Windows.Forms.TextBox
    Friend WithEvents DrawnBox As System.Windows.Forms.TextBox
    Friend WithEvents PickedList As System.Windows.Forms.TextBox
    Friend WithEvents StartBox As System.Windows.Forms.TextBox
    Friend WithEvents StopBox As System.Windows.Forms.CheckBox
    Friend WithEvents ClearCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PenButton As System.Windows.Forms.RadioButton
    Friend WithEvents OneColourButton As System.Windows.Forms.CheckBox
    Friend WithEvents RainbowButton As System.Windows.Forms.CheckBox
    Friend WithEvents BlackButton As System.Windows.Forms.RadioButton
    Friend WithEvents PickedButton As System.Windows.Forms.CheckBox
    Friend WithEvents LeftButton As System.Windows.Forms.RadioButton
    Friend WithEvents MiddleButton As System.Windows.Forms.RadioButton
    Friend WithEvents RightButton As System.Windows.Forms.RadioButton
    Friend WithEvents PickedVals As System.Windows.Forms.TextBox
    Friend WithEvents SystemButton As System.Windows.Forms.RadioButton
    Friend WithEvents PickColours As System.Windows.Forms.CheckBox
    Friend WithEvents DemoButton As System.Windows.Forms.Button
    Friend WithEvents Epitrochoid As System.Windows.Forms.CheckBox
    Friend WithEvents Hypotrochoid As System.Windows.Forms.CheckBox
    Friend WithEvents DrawButton As System.Windows.Forms.Button
    Friend WithEvents PalettePanel As System.Windows.Forms.Panel
    Friend WithEvents ColourPanel As System.Windows.Forms.Panel
    Friend WithEvents RedButton As System.Windows.Forms.RadioButton
    Friend WithEvents OrangeButton As System.Windows.Forms.RadioButton
    Friend WithEvents YellowButton As System.Windows.Forms.RadioButton
    Friend WithEvents GreenButton As System.Windows.Forms.RadioButton
    Friend WithEvents CyanButton As System.Windows.Forms.RadioButton
    Friend WithEvents BlueButton As System.Windows.Forms.RadioButton
    Friend WithEvents MagentaButton As System.Windows.Forms.RadioButton
    Friend WithEvents CyclesLabel As System.Windows.Forms.Label
    Friend WithEvents LoopsLabel As System.Windows.Forms.Label
    Friend WithEvents RadiusLabel As System.Windows.Forms.Label
    Friend WithEvents SmoothnessLabel As System.Windows.Forms.Label
    Friend WithEvents DrawnLabel As System.Windows.Forms.Label
    Friend WithEvents HoleLabel As System.Windows.Forms.Label
    Friend WithEvents StartLabel As System.Windows.Forms.Label

End Class
