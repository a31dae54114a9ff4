<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChaoEd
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
        Me.WriteButton = New System.Windows.Forms.Button
        Me.ReadButton = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChaoName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WriteButton
        '
        Me.WriteButton.AutoSize = True
        Me.WriteButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.WriteButton.Enabled = False
        Me.WriteButton.Location = New System.Drawing.Point(61, 12)
        Me.WriteButton.Name = "WriteButton"
        Me.WriteButton.Size = New System.Drawing.Size(42, 23)
        Me.WriteButton.TabIndex = 8
        Me.WriteButton.Text = "Write"
        Me.WriteButton.UseVisualStyleBackColor = True
        '
        'ReadButton
        '
        Me.ReadButton.AutoSize = True
        Me.ReadButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReadButton.Enabled = False
        Me.ReadButton.Location = New System.Drawing.Point(12, 12)
        Me.ReadButton.Name = "ReadButton"
        Me.ReadButton.Size = New System.Drawing.Size(43, 23)
        Me.ReadButton.TabIndex = 7
        Me.ReadButton.Text = "Read"
        Me.ReadButton.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChaoName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.HScrollBar1)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(12, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 214)
        Me.Panel1.TabIndex = 6
        '
        'ChaoName
        '
        Me.ChaoName.Location = New System.Drawing.Point(171, 4)
        Me.ChaoName.MaxLength = 7
        Me.ChaoName.Name = "ChaoName"
        Me.ChaoName.Size = New System.Drawing.Size(86, 20)
        Me.ChaoName.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Chao:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Chao 1", "Chao 2", "Chao 3", "Chao 4", "Chao 5", "Chao 6", "Chao 7", "Chao 8", "Chao 9", "Chao 10", "Chao 11", "Chao 12", "Chao 13", "Chao 14", "Chao 15", "Chao 16", "Chao 17", "Chao 18", "Chao 19", "Chao 20", "Chao 21", "Chao 22", "Chao 23", "Chao 24"})
        Me.ComboBox1.Location = New System.Drawing.Point(44, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'HScrollBar1
        '
        Me.HScrollBar1.LargeChange = 50
        Me.HScrollBar1.Location = New System.Drawing.Point(6, 121)
        Me.HScrollBar1.Maximum = 9999
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(151, 17)
        Me.HScrollBar1.SmallChange = 10
        Me.HScrollBar1.TabIndex = 0
        '
        'ChaoEd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 264)
        Me.Controls.Add(Me.WriteButton)
        Me.Controls.Add(Me.ReadButton)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ChaoEd"
        Me.Text = "ChaoEd"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WriteButton As System.Windows.Forms.Button
    Friend WithEvents ReadButton As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChaoName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
End Class
