<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CharSwitch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CharSwitch))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Sonic = New System.Windows.Forms.ComboBox()
        Me.Tails = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Knuckles = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Amy = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Gamma = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Big = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tails2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Sonic2 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.KnucklesBoss = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(133, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "EXE Version"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(52, 19)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "EU/no-cd"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(40, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "US"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sonic:"
        '
        'Sonic
        '
        Me.Sonic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sonic.FormattingEnabled = True
        Me.Sonic.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Sonic.Location = New System.Drawing.Point(98, 69)
        Me.Sonic.Name = "Sonic"
        Me.Sonic.Size = New System.Drawing.Size(121, 21)
        Me.Sonic.TabIndex = 2
        '
        'Tails
        '
        Me.Tails.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tails.FormattingEnabled = True
        Me.Tails.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Tails.Location = New System.Drawing.Point(98, 96)
        Me.Tails.Name = "Tails"
        Me.Tails.Size = New System.Drawing.Size(121, 21)
        Me.Tails.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tails:"
        '
        'Knuckles
        '
        Me.Knuckles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Knuckles.FormattingEnabled = True
        Me.Knuckles.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Knuckles.Location = New System.Drawing.Point(98, 123)
        Me.Knuckles.Name = "Knuckles"
        Me.Knuckles.Size = New System.Drawing.Size(121, 21)
        Me.Knuckles.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Knuckles:"
        '
        'Amy
        '
        Me.Amy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Amy.FormattingEnabled = True
        Me.Amy.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Amy.Location = New System.Drawing.Point(98, 150)
        Me.Amy.Name = "Amy"
        Me.Amy.Size = New System.Drawing.Size(121, 21)
        Me.Amy.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Amy:"
        '
        'Gamma
        '
        Me.Gamma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Gamma.FormattingEnabled = True
        Me.Gamma.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Gamma.Location = New System.Drawing.Point(98, 177)
        Me.Gamma.Name = "Gamma"
        Me.Gamma.Size = New System.Drawing.Size(121, 21)
        Me.Gamma.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Gamma:"
        '
        'Big
        '
        Me.Big.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Big.FormattingEnabled = True
        Me.Big.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Big.Location = New System.Drawing.Point(98, 204)
        Me.Big.Name = "Big"
        Me.Big.Size = New System.Drawing.Size(121, 21)
        Me.Big.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 207)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Big:"
        '
        'Tails2
        '
        Me.Tails2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tails2.FormattingEnabled = True
        Me.Tails2.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Tails2.Location = New System.Drawing.Point(98, 231)
        Me.Tails2.Name = "Tails2"
        Me.Tails2.Size = New System.Drawing.Size(121, 21)
        Me.Tails2.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "CPU Tails:"
        '
        'Sonic2
        '
        Me.Sonic2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sonic2.FormattingEnabled = True
        Me.Sonic2.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.Sonic2.Location = New System.Drawing.Point(98, 258)
        Me.Sonic2.Name = "Sonic2"
        Me.Sonic2.Size = New System.Drawing.Size(121, 21)
        Me.Sonic2.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 261)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "CPU Sonic:"
        '
        'KnucklesBoss
        '
        Me.KnucklesBoss.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KnucklesBoss.FormattingEnabled = True
        Me.KnucklesBoss.Items.AddRange(New Object() {"Sonic", "Tails", "Knuckles", "Amy", "Gamma", "Big"})
        Me.KnucklesBoss.Location = New System.Drawing.Point(98, 285)
        Me.KnucklesBoss.Name = "KnucklesBoss"
        Me.KnucklesBoss.Size = New System.Drawing.Size(121, 21)
        Me.KnucklesBoss.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 288)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Knuckles Boss:"
        '
        'CharSwitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(282, 323)
        Me.Controls.Add(Me.KnucklesBoss)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Sonic2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Tails2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Big)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Gamma)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Amy)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Knuckles)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tails)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Sonic)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CharSwitch"
        Me.Text = "Character Switch"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Sonic As System.Windows.Forms.ComboBox
    Friend WithEvents Tails As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Knuckles As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Amy As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Gamma As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Big As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tails2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Sonic2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents KnucklesBoss As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
