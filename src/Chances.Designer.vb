<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Chances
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Chances))
        Me.DoomThemeEdited1 = New Project_DaldeRio.DoomThemeEdited()
        Me.DoomTextBox1 = New Project_DaldeRio.DoomTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DoomButton2 = New Project_DaldeRio.DoomButton()
        Me.DoomButton1 = New Project_DaldeRio.DoomButton()
        Me.DoomRadioButton7 = New Project_DaldeRio.DoomRadioButton()
        Me.DoomRadioButton6 = New Project_DaldeRio.DoomRadioButton()
        Me.DoomRadioButton5 = New Project_DaldeRio.DoomRadioButton()
        Me.DoomRadioButton4 = New Project_DaldeRio.DoomRadioButton()
        Me.DoomRadioButton3 = New Project_DaldeRio.DoomRadioButton()
        Me.DoomRadioButton2 = New Project_DaldeRio.DoomRadioButton()
        Me.DoomRadioButton1 = New Project_DaldeRio.DoomRadioButton()
        Me.DoomButton3 = New Project_DaldeRio.DoomButton()
        Me.DoomThemeEdited1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DoomThemeEdited1
        '
        Me.DoomThemeEdited1.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer))
        Me.DoomThemeEdited1.BorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.DoomThemeEdited1.Controls.Add(Me.DoomButton3)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomTextBox1)
        Me.DoomThemeEdited1.Controls.Add(Me.Label1)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomButton2)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomButton1)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomRadioButton7)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomRadioButton6)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomRadioButton5)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomRadioButton4)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomRadioButton3)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomRadioButton2)
        Me.DoomThemeEdited1.Controls.Add(Me.DoomRadioButton1)
        Me.DoomThemeEdited1.Customization = "AAD//yEhIf8WFhb/"
        Me.DoomThemeEdited1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DoomThemeEdited1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DoomThemeEdited1.Image = Nothing
        Me.DoomThemeEdited1.Location = New System.Drawing.Point(0, 0)
        Me.DoomThemeEdited1.Movable = True
        Me.DoomThemeEdited1.Name = "DoomThemeEdited1"
        Me.DoomThemeEdited1.NoRounding = False
        Me.DoomThemeEdited1.Sizable = True
        Me.DoomThemeEdited1.Size = New System.Drawing.Size(795, 261)
        Me.DoomThemeEdited1.SmartBounds = True
        Me.DoomThemeEdited1.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.DoomThemeEdited1.TabIndex = 0
        Me.DoomThemeEdited1.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.DoomThemeEdited1.Transparent = False
        '
        'DoomTextBox1
        '
        Me.DoomTextBox1.Customization = "AAD//xYWFv8yMjL/FhYW/w=="
        Me.DoomTextBox1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DoomTextBox1.Image = Nothing
        Me.DoomTextBox1.Location = New System.Drawing.Point(301, 116)
        Me.DoomTextBox1.MaxLength = 32767
        Me.DoomTextBox1.Multiline = False
        Me.DoomTextBox1.Name = "DoomTextBox1"
        Me.DoomTextBox1.NoRounding = False
        Me.DoomTextBox1.ReadOnly = False
        Me.DoomTextBox1.Size = New System.Drawing.Size(198, 25)
        Me.DoomTextBox1.TabIndex = 10
        Me.DoomTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.DoomTextBox1.Transparent = False
        Me.DoomTextBox1.UseSystemPasswordChar = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(241, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 18)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Home:"
        '
        'DoomButton2
        '
        Me.DoomButton2.Customization = "AAD//wAAAP8="
        Me.DoomButton2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DoomButton2.Image = Nothing
        Me.DoomButton2.Location = New System.Drawing.Point(3, 207)
        Me.DoomButton2.Name = "DoomButton2"
        Me.DoomButton2.NoRounding = False
        Me.DoomButton2.Size = New System.Drawing.Size(792, 54)
        Me.DoomButton2.TabIndex = 8
        Me.DoomButton2.Transparent = False
        '
        'DoomButton1
        '
        Me.DoomButton1.Customization = "AAD//wAAAP8="
        Me.DoomButton1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DoomButton1.Image = Nothing
        Me.DoomButton1.Location = New System.Drawing.Point(124, 40)
        Me.DoomButton1.Name = "DoomButton1"
        Me.DoomButton1.NoRounding = False
        Me.DoomButton1.Size = New System.Drawing.Size(21, 221)
        Me.DoomButton1.TabIndex = 7
        Me.DoomButton1.Transparent = False
        '
        'DoomRadioButton7
        '
        Me.DoomRadioButton7.BackColor = System.Drawing.Color.Transparent
        Me.DoomRadioButton7.Checked = False
        Me.DoomRadioButton7.Colors = New Project_DaldeRio.Bloom(-1) {}
        Me.DoomRadioButton7.Customization = ""
        Me.DoomRadioButton7.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DoomRadioButton7.Image = Nothing
        Me.DoomRadioButton7.Location = New System.Drawing.Point(12, 178)
        Me.DoomRadioButton7.Name = "DoomRadioButton7"
        Me.DoomRadioButton7.NoRounding = False
        Me.DoomRadioButton7.Size = New System.Drawing.Size(67, 17)
        Me.DoomRadioButton7.TabIndex = 6
        Me.DoomRadioButton7.Text = "Google"
        Me.DoomRadioButton7.Transparent = True
        '
        'DoomRadioButton6
        '
        Me.DoomRadioButton6.BackColor = System.Drawing.Color.Transparent
        Me.DoomRadioButton6.Checked = False
        Me.DoomRadioButton6.Colors = New Project_DaldeRio.Bloom(-1) {}
        Me.DoomRadioButton6.Customization = ""
        Me.DoomRadioButton6.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DoomRadioButton6.Image = Nothing
        Me.DoomRadioButton6.Location = New System.Drawing.Point(12, 155)
        Me.DoomRadioButton6.Name = "DoomRadioButton6"
        Me.DoomRadioButton6.NoRounding = False
        Me.DoomRadioButton6.Size = New System.Drawing.Size(54, 17)
        Me.DoomRadioButton6.TabIndex = 5
        Me.DoomRadioButton6.Text = "MSN"
        Me.DoomRadioButton6.Transparent = True
        '
        'DoomRadioButton5
        '
        Me.DoomRadioButton5.BackColor = System.Drawing.Color.Transparent
        Me.DoomRadioButton5.Checked = False
        Me.DoomRadioButton5.Colors = New Project_DaldeRio.Bloom(-1) {}
        Me.DoomRadioButton5.Customization = ""
        Me.DoomRadioButton5.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DoomRadioButton5.Image = Nothing
        Me.DoomRadioButton5.Location = New System.Drawing.Point(12, 132)
        Me.DoomRadioButton5.Name = "DoomRadioButton5"
        Me.DoomRadioButton5.NoRounding = False
        Me.DoomRadioButton5.Size = New System.Drawing.Size(62, 17)
        Me.DoomRadioButton5.TabIndex = 4
        Me.DoomRadioButton5.Text = "Yahoo"
        Me.DoomRadioButton5.Transparent = True
        '
        'DoomRadioButton4
        '
        Me.DoomRadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.DoomRadioButton4.Checked = False
        Me.DoomRadioButton4.Colors = New Project_DaldeRio.Bloom(-1) {}
        Me.DoomRadioButton4.Customization = ""
        Me.DoomRadioButton4.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DoomRadioButton4.Image = Nothing
        Me.DoomRadioButton4.Location = New System.Drawing.Point(12, 109)
        Me.DoomRadioButton4.Name = "DoomRadioButton4"
        Me.DoomRadioButton4.NoRounding = False
        Me.DoomRadioButton4.Size = New System.Drawing.Size(50, 17)
        Me.DoomRadioButton4.TabIndex = 3
        Me.DoomRadioButton4.Text = "K12"
        Me.DoomRadioButton4.Transparent = True
        '
        'DoomRadioButton3
        '
        Me.DoomRadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.DoomRadioButton3.Checked = False
        Me.DoomRadioButton3.Colors = New Project_DaldeRio.Bloom(-1) {}
        Me.DoomRadioButton3.Customization = ""
        Me.DoomRadioButton3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DoomRadioButton3.Image = Nothing
        Me.DoomRadioButton3.Location = New System.Drawing.Point(12, 86)
        Me.DoomRadioButton3.Name = "DoomRadioButton3"
        Me.DoomRadioButton3.NoRounding = False
        Me.DoomRadioButton3.Size = New System.Drawing.Size(67, 17)
        Me.DoomRadioButton3.TabIndex = 2
        Me.DoomRadioButton3.Text = "Brainly"
        Me.DoomRadioButton3.Transparent = True
        '
        'DoomRadioButton2
        '
        Me.DoomRadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.DoomRadioButton2.Checked = False
        Me.DoomRadioButton2.Colors = New Project_DaldeRio.Bloom(-1) {}
        Me.DoomRadioButton2.Customization = ""
        Me.DoomRadioButton2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DoomRadioButton2.Image = Nothing
        Me.DoomRadioButton2.Location = New System.Drawing.Point(12, 40)
        Me.DoomRadioButton2.Name = "DoomRadioButton2"
        Me.DoomRadioButton2.NoRounding = False
        Me.DoomRadioButton2.Size = New System.Drawing.Size(74, 17)
        Me.DoomRadioButton2.TabIndex = 1
        Me.DoomRadioButton2.Text = "Youtube"
        Me.DoomRadioButton2.Transparent = True
        '
        'DoomRadioButton1
        '
        Me.DoomRadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.DoomRadioButton1.Checked = False
        Me.DoomRadioButton1.Colors = New Project_DaldeRio.Bloom(-1) {}
        Me.DoomRadioButton1.Customization = ""
        Me.DoomRadioButton1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DoomRadioButton1.Image = Nothing
        Me.DoomRadioButton1.Location = New System.Drawing.Point(12, 63)
        Me.DoomRadioButton1.Name = "DoomRadioButton1"
        Me.DoomRadioButton1.NoRounding = False
        Me.DoomRadioButton1.Size = New System.Drawing.Size(66, 17)
        Me.DoomRadioButton1.TabIndex = 0
        Me.DoomRadioButton1.Text = "Roblox"
        Me.DoomRadioButton1.Transparent = True
        '
        'DoomButton3
        '
        Me.DoomButton3.Customization = "AAD//wAAAP8="
        Me.DoomButton3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DoomButton3.Image = Nothing
        Me.DoomButton3.Location = New System.Drawing.Point(138, 40)
        Me.DoomButton3.Name = "DoomButton3"
        Me.DoomButton3.NoRounding = False
        Me.DoomButton3.Size = New System.Drawing.Size(654, 17)
        Me.DoomButton3.TabIndex = 11
        Me.DoomButton3.Transparent = False
        '
        'Chances
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 261)
        Me.Controls.Add(Me.DoomThemeEdited1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Chances"
        Me.Text = "Chances"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.DoomThemeEdited1.ResumeLayout(False)
        Me.DoomThemeEdited1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DoomThemeEdited1 As Project_DaldeRio.DoomThemeEdited
    Friend WithEvents DoomRadioButton2 As Project_DaldeRio.DoomRadioButton
    Friend WithEvents DoomRadioButton1 As Project_DaldeRio.DoomRadioButton
    Friend WithEvents DoomRadioButton5 As Project_DaldeRio.DoomRadioButton
    Friend WithEvents DoomRadioButton4 As Project_DaldeRio.DoomRadioButton
    Friend WithEvents DoomRadioButton3 As Project_DaldeRio.DoomRadioButton
    Friend WithEvents DoomButton2 As Project_DaldeRio.DoomButton
    Friend WithEvents DoomButton1 As Project_DaldeRio.DoomButton
    Friend WithEvents DoomRadioButton7 As Project_DaldeRio.DoomRadioButton
    Friend WithEvents DoomRadioButton6 As Project_DaldeRio.DoomRadioButton
    Friend WithEvents DoomTextBox1 As Project_DaldeRio.DoomTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DoomButton3 As Project_DaldeRio.DoomButton
End Class
