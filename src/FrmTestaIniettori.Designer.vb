<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTestaIniettori
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtSpeedup = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtDuty = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtDelta = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtSpeedPwm = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtDutyPwm = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.TxtSpeedup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDuty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDelta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpeedPwm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDutyPwm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtSpeedup
        '
        Me.TxtSpeedup.DecimalPlaces = 1
        Me.TxtSpeedup.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSpeedup.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtSpeedup.Location = New System.Drawing.Point(218, 10)
        Me.TxtSpeedup.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtSpeedup.Name = "TxtSpeedup"
        Me.TxtSpeedup.Size = New System.Drawing.Size(105, 40)
        Me.TxtSpeedup.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 37)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SpeedUp"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(329, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 37)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ms"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(329, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 37)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "%"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 37)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Duty"
        '
        'TxtDuty
        '
        Me.TxtDuty.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDuty.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtDuty.Location = New System.Drawing.Point(218, 75)
        Me.TxtDuty.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtDuty.Name = "TxtDuty"
        Me.TxtDuty.Size = New System.Drawing.Size(105, 40)
        Me.TxtDuty.TabIndex = 3
        Me.TxtDuty.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(329, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 37)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "ms"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 37)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Delta Inj."
        '
        'TxtDelta
        '
        Me.TxtDelta.DecimalPlaces = 1
        Me.TxtDelta.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDelta.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtDelta.Location = New System.Drawing.Point(218, 134)
        Me.TxtDelta.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtDelta.Name = "TxtDelta"
        Me.TxtDelta.Size = New System.Drawing.Size(105, 40)
        Me.TxtDelta.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(329, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 37)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "ms"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(191, 29)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "SpeedUp PWM"
        '
        'TxtSpeedPwm
        '
        Me.TxtSpeedPwm.DecimalPlaces = 1
        Me.TxtSpeedPwm.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSpeedPwm.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtSpeedPwm.Location = New System.Drawing.Point(218, 222)
        Me.TxtSpeedPwm.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtSpeedPwm.Name = "TxtSpeedPwm"
        Me.TxtSpeedPwm.Size = New System.Drawing.Size(105, 40)
        Me.TxtSpeedPwm.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(329, 278)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 37)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 278)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(181, 29)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Duty SpeedUp"
        '
        'TxtDutyPwm
        '
        Me.TxtDutyPwm.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDutyPwm.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtDutyPwm.Location = New System.Drawing.Point(218, 275)
        Me.TxtDutyPwm.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtDutyPwm.Name = "TxtDutyPwm"
        Me.TxtDutyPwm.Size = New System.Drawing.Size(105, 40)
        Me.TxtDutyPwm.TabIndex = 12
        Me.TxtDutyPwm.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(357, 394)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 44)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Invia"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmTestaIniettori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 440)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtDutyPwm)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtSpeedPwm)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtDelta)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtDuty)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtSpeedup)
        Me.Name = "FrmTestaIniettori"
        Me.Text = "FrmTestaIniettori"
        CType(Me.TxtSpeedup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDuty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDelta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpeedPwm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDutyPwm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtSpeedup As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtDuty As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtDelta As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtSpeedPwm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtDutyPwm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
