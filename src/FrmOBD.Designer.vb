<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOBD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerObd = New System.Windows.Forms.Timer(Me.components)
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LblErrors = New System.Windows.Forms.Label()
        Me.LblErr = New System.Windows.Forms.Label()
        Me.LblNumErrors = New System.Windows.Forms.Label()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.TimerCheck = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TimerObd
        '
        Me.TimerObd.Interval = 500
        '
        'BtnReset
        '
        Me.BtnReset.Location = New System.Drawing.Point(664, 10)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(116, 30)
        Me.BtnReset.TabIndex = 1
        Me.BtnReset.Text = "Reset Errori"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(-38, 257)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(90, 255)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Test"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'LblErrors
        '
        Me.LblErrors.BackColor = System.Drawing.Color.Teal
        Me.LblErrors.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblErrors.ForeColor = System.Drawing.Color.Yellow
        Me.LblErrors.Location = New System.Drawing.Point(12, 43)
        Me.LblErrors.Name = "LblErrors"
        Me.LblErrors.Size = New System.Drawing.Size(768, 205)
        Me.LblErrors.TabIndex = 79
        '
        'LblErr
        '
        Me.LblErr.AutoSize = True
        Me.LblErr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblErr.Location = New System.Drawing.Point(12, 14)
        Me.LblErr.Name = "LblErr"
        Me.LblErr.Size = New System.Drawing.Size(68, 20)
        Me.LblErr.TabIndex = 80
        Me.LblErr.Text = "Errori : "
        '
        'LblNumErrors
        '
        Me.LblNumErrors.AutoSize = True
        Me.LblNumErrors.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumErrors.ForeColor = System.Drawing.Color.Red
        Me.LblNumErrors.Location = New System.Drawing.Point(86, 14)
        Me.LblNumErrors.Name = "LblNumErrors"
        Me.LblNumErrors.Size = New System.Drawing.Size(19, 20)
        Me.LblNumErrors.TabIndex = 81
        Me.LblNumErrors.Text = "0"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(664, 251)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(116, 30)
        Me.BtnExit.TabIndex = 85
        Me.BtnExit.Text = "Uscita"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'TimerCheck
        '
        Me.TimerCheck.Interval = 1000
        '
        'FrmOBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(792, 291)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblNumErrors)
        Me.Controls.Add(Me.LblErr)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.LblErrors)
        Me.Name = "FrmOBD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".:: OBD ::."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerObd As System.Windows.Forms.Timer
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LblErrors As System.Windows.Forms.Label
    Friend WithEvents LblErr As System.Windows.Forms.Label
    Friend WithEvents LblNumErrors As System.Windows.Forms.Label
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents TimerCheck As System.Windows.Forms.Timer
End Class
