<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CharButton = New System.Windows.Forms.Button()
        Me.PosButton = New System.Windows.Forms.Button()
        Me.ChaoButton = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Game not found"
        '
        'CharButton
        '
        Me.CharButton.Location = New System.Drawing.Point(12, 32)
        Me.CharButton.Name = "CharButton"
        Me.CharButton.Size = New System.Drawing.Size(160, 23)
        Me.CharButton.TabIndex = 1
        Me.CharButton.Text = "Character Switch"
        Me.CharButton.UseVisualStyleBackColor = True
        '
        'PosButton
        '
        Me.PosButton.Location = New System.Drawing.Point(12, 61)
        Me.PosButton.Name = "PosButton"
        Me.PosButton.Size = New System.Drawing.Size(160, 23)
        Me.PosButton.TabIndex = 2
        Me.PosButton.Text = "Position Editor"
        Me.PosButton.UseVisualStyleBackColor = True
        '
        'ChaoButton
        '
        Me.ChaoButton.Location = New System.Drawing.Point(12, 90)
        Me.ChaoButton.Name = "ChaoButton"
        Me.ChaoButton.Size = New System.Drawing.Size(160, 23)
        Me.ChaoButton.TabIndex = 3
        Me.ChaoButton.Text = "Chao Editor"
        Me.ChaoButton.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 125)
        Me.Controls.Add(Me.ChaoButton)
        Me.Controls.Add(Me.PosButton)
        Me.Controls.Add(Me.CharButton)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Trainer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CharButton As System.Windows.Forms.Button
    Friend WithEvents PosButton As System.Windows.Forms.Button
    Friend WithEvents ChaoButton As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
