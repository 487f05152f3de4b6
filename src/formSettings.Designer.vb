<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formSettings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudTemperature = New System.Windows.Forms.NumericUpDown()
        Me.nudCurrent = New System.Windows.Forms.NumericUpDown()
        Me.nudStorageCapacitance = New System.Windows.Forms.NumericUpDown()
        Me.nudJunctionCapacitance = New System.Windows.Forms.NumericUpDown()
        Me.nudPD = New System.Windows.Forms.NumericUpDown()
        Me.nudGamma = New System.Windows.Forms.NumericUpDown()
        Me.nudInductance = New System.Windows.Forms.NumericUpDown()
        Me.nudResistance = New System.Windows.Forms.NumericUpDown()
        Me.nudVoltage = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.nudTimeStep = New System.Windows.Forms.NumericUpDown()
        Me.nudCycles = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.buttonOK = New System.Windows.Forms.Button()
        Me.buttonCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStorageCapacitance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudJunctionCapacitance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGamma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInductance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudResistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudTimeStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCycles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.nudTemperature)
        Me.GroupBox1.Controls.Add(Me.nudCurrent)
        Me.GroupBox1.Controls.Add(Me.nudStorageCapacitance)
        Me.GroupBox1.Controls.Add(Me.nudJunctionCapacitance)
        Me.GroupBox1.Controls.Add(Me.nudPD)
        Me.GroupBox1.Controls.Add(Me.nudGamma)
        Me.GroupBox1.Controls.Add(Me.nudInductance)
        Me.GroupBox1.Controls.Add(Me.nudResistance)
        Me.GroupBox1.Controls.Add(Me.nudVoltage)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(688, 190)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Circuit parameters"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(339, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(201, 20)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Temperature / K"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(339, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(201, 20)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Reverse bias saturation current  / A"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(339, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(201, 20)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Zero-voltage storage capacitance / F"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(339, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(201, 20)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Zero-voltage junction capacitance / F"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(26, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 20)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Varactor potential barrier / V"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(26, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Varactor grading coefficient"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(26, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Inductance / H"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(26, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Resistance / ohm"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(26, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Peak driving voltage / V"
        '
        'nudTemperature
        '
        Me.nudTemperature.DecimalPlaces = 2
        Me.nudTemperature.Location = New System.Drawing.Point(546, 115)
        Me.nudTemperature.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudTemperature.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudTemperature.Name = "nudTemperature"
        Me.nudTemperature.Size = New System.Drawing.Size(116, 20)
        Me.nudTemperature.TabIndex = 23
        Me.nudTemperature.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'nudCurrent
        '
        Me.nudCurrent.DecimalPlaces = 11
        Me.nudCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 655360})
        Me.nudCurrent.Location = New System.Drawing.Point(546, 89)
        Me.nudCurrent.Maximum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudCurrent.Name = "nudCurrent"
        Me.nudCurrent.Size = New System.Drawing.Size(116, 20)
        Me.nudCurrent.TabIndex = 21
        '
        'nudStorageCapacitance
        '
        Me.nudStorageCapacitance.DecimalPlaces = 13
        Me.nudStorageCapacitance.Increment = New Decimal(New Integer() {1, 0, 0, 786432})
        Me.nudStorageCapacitance.Location = New System.Drawing.Point(546, 63)
        Me.nudStorageCapacitance.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStorageCapacitance.Minimum = New Decimal(New Integer() {1, 0, 0, 851968})
        Me.nudStorageCapacitance.Name = "nudStorageCapacitance"
        Me.nudStorageCapacitance.Size = New System.Drawing.Size(116, 20)
        Me.nudStorageCapacitance.TabIndex = 19
        Me.nudStorageCapacitance.Value = New Decimal(New Integer() {1, 0, 0, 851968})
        '
        'nudJunctionCapacitance
        '
        Me.nudJunctionCapacitance.DecimalPlaces = 10
        Me.nudJunctionCapacitance.Increment = New Decimal(New Integer() {1, 0, 0, 589824})
        Me.nudJunctionCapacitance.Location = New System.Drawing.Point(546, 37)
        Me.nudJunctionCapacitance.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudJunctionCapacitance.Minimum = New Decimal(New Integer() {1, 0, 0, 655360})
        Me.nudJunctionCapacitance.Name = "nudJunctionCapacitance"
        Me.nudJunctionCapacitance.Size = New System.Drawing.Size(116, 20)
        Me.nudJunctionCapacitance.TabIndex = 17
        Me.nudJunctionCapacitance.Value = New Decimal(New Integer() {1, 0, 0, 655360})
        '
        'nudPD
        '
        Me.nudPD.DecimalPlaces = 2
        Me.nudPD.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudPD.Location = New System.Drawing.Point(188, 143)
        Me.nudPD.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudPD.Minimum = New Decimal(New Integer() {6, 0, 0, 65536})
        Me.nudPD.Name = "nudPD"
        Me.nudPD.Size = New System.Drawing.Size(116, 20)
        Me.nudPD.TabIndex = 15
        Me.nudPD.Value = New Decimal(New Integer() {6, 0, 0, 65536})
        '
        'nudGamma
        '
        Me.nudGamma.DecimalPlaces = 2
        Me.nudGamma.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudGamma.Location = New System.Drawing.Point(188, 115)
        Me.nudGamma.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGamma.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudGamma.Name = "nudGamma"
        Me.nudGamma.Size = New System.Drawing.Size(116, 20)
        Me.nudGamma.TabIndex = 13
        Me.nudGamma.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'nudInductance
        '
        Me.nudInductance.DecimalPlaces = 3
        Me.nudInductance.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudInductance.Location = New System.Drawing.Point(188, 89)
        Me.nudInductance.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInductance.Minimum = New Decimal(New Integer() {5, 0, 0, 196608})
        Me.nudInductance.Name = "nudInductance"
        Me.nudInductance.Size = New System.Drawing.Size(116, 20)
        Me.nudInductance.TabIndex = 11
        Me.nudInductance.Value = New Decimal(New Integer() {5, 0, 0, 196608})
        '
        'nudResistance
        '
        Me.nudResistance.DecimalPlaces = 1
        Me.nudResistance.Location = New System.Drawing.Point(188, 63)
        Me.nudResistance.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudResistance.Name = "nudResistance"
        Me.nudResistance.Size = New System.Drawing.Size(116, 20)
        Me.nudResistance.TabIndex = 9
        '
        'nudVoltage
        '
        Me.nudVoltage.DecimalPlaces = 5
        Me.nudVoltage.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVoltage.Location = New System.Drawing.Point(188, 37)
        Me.nudVoltage.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudVoltage.Minimum = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.nudVoltage.Name = "nudVoltage"
        Me.nudVoltage.Size = New System.Drawing.Size(116, 20)
        Me.nudVoltage.TabIndex = 7
        Me.nudVoltage.Value = New Decimal(New Integer() {1, 0, 0, 327680})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudTimeStep)
        Me.GroupBox2.Controls.Add(Me.nudCycles)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(688, 83)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Simulation options"
        '
        'nudTimeStep
        '
        Me.nudTimeStep.DecimalPlaces = 11
        Me.nudTimeStep.Increment = New Decimal(New Integer() {1, 0, 0, 720896})
        Me.nudTimeStep.Location = New System.Drawing.Point(188, 35)
        Me.nudTimeStep.Maximum = New Decimal(New Integer() {1000, 0, 0, 720896})
        Me.nudTimeStep.Minimum = New Decimal(New Integer() {1, 0, 0, 720896})
        Me.nudTimeStep.Name = "nudTimeStep"
        Me.nudTimeStep.Size = New System.Drawing.Size(116, 20)
        Me.nudTimeStep.TabIndex = 2
        Me.nudTimeStep.Value = New Decimal(New Integer() {1, 0, 0, 720896})
        '
        'nudCycles
        '
        Me.nudCycles.Location = New System.Drawing.Point(546, 35)
        Me.nudCycles.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudCycles.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCycles.Name = "nudCycles"
        Me.nudCycles.Size = New System.Drawing.Size(116, 20)
        Me.nudCycles.TabIndex = 4
        Me.nudCycles.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(22, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Time increment / s"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(339, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(201, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "No. of cycles to display in time trace"
        '
        'buttonOK
        '
        Me.buttonOK.Location = New System.Drawing.Point(262, 314)
        Me.buttonOK.Name = "buttonOK"
        Me.buttonOK.Size = New System.Drawing.Size(85, 26)
        Me.buttonOK.TabIndex = 24
        Me.buttonOK.Text = "OK"
        Me.buttonOK.UseVisualStyleBackColor = True
        '
        'buttonCancel
        '
        Me.buttonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonCancel.Location = New System.Drawing.Point(367, 314)
        Me.buttonCancel.Name = "buttonCancel"
        Me.buttonCancel.Size = New System.Drawing.Size(85, 26)
        Me.buttonCancel.TabIndex = 25
        Me.buttonCancel.Text = "Cancel"
        Me.buttonCancel.UseVisualStyleBackColor = True
        '
        'formSettings
        '
        Me.AcceptButton = Me.buttonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.buttonCancel
        Me.ClientSize = New System.Drawing.Size(711, 351)
        Me.ControlBox = False
        Me.Controls.Add(Me.buttonCancel)
        Me.Controls.Add(Me.buttonOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nudTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStorageCapacitance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudJunctionCapacitance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGamma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInductance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudResistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVoltage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nudTimeStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCycles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents buttonCancel As System.Windows.Forms.Button
    Friend WithEvents nudVoltage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStorageCapacitance As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudJunctionCapacitance As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPD As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGamma As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudInductance As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudResistance As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTimeStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCycles As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
