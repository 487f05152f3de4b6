<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formMain))
        Me.PictureBoxGraph = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupButtons = New System.Windows.Forms.GroupBox()
        Me.buttonStart2 = New System.Windows.Forms.Button()
        Me.ButtonOptions = New System.Windows.Forms.Button()
        Me.buttonStop = New System.Windows.Forms.Button()
        Me.buttonStart = New System.Windows.Forms.Button()
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxGraph
        '
        Me.PictureBoxGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxGraph.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxGraph.Name = "PictureBoxGraph"
        Me.PictureBoxGraph.Size = New System.Drawing.Size(1001, 546)
        Me.PictureBoxGraph.TabIndex = 2
        Me.PictureBoxGraph.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'GroupButtons
        '
        Me.GroupButtons.Controls.Add(Me.buttonStart2)
        Me.GroupButtons.Controls.Add(Me.ButtonOptions)
        Me.GroupButtons.Controls.Add(Me.buttonStop)
        Me.GroupButtons.Controls.Add(Me.buttonStart)
        Me.GroupButtons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupButtons.Location = New System.Drawing.Point(12, 564)
        Me.GroupButtons.Name = "GroupButtons"
        Me.GroupButtons.Size = New System.Drawing.Size(1001, 58)
        Me.GroupButtons.TabIndex = 3
        Me.GroupButtons.TabStop = False
        '
        'buttonStart2
        '
        Me.buttonStart2.Location = New System.Drawing.Point(348, 15)
        Me.buttonStart2.Name = "buttonStart2"
        Me.buttonStart2.Size = New System.Drawing.Size(140, 32)
        Me.buttonStart2.TabIndex = 5
        Me.buttonStart2.Text = "Voltage vs time trace"
        Me.buttonStart2.UseVisualStyleBackColor = True
        '
        'ButtonOptions
        '
        Me.ButtonOptions.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonOptions.Location = New System.Drawing.Point(659, 15)
        Me.ButtonOptions.Name = "ButtonOptions"
        Me.ButtonOptions.Size = New System.Drawing.Size(140, 32)
        Me.ButtonOptions.TabIndex = 7
        Me.ButtonOptions.Text = "Settings..."
        Me.ButtonOptions.UseVisualStyleBackColor = True
        '
        'buttonStop
        '
        Me.buttonStop.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonStop.Enabled = False
        Me.buttonStop.Location = New System.Drawing.Point(503, 15)
        Me.buttonStop.Name = "buttonStop"
        Me.buttonStop.Size = New System.Drawing.Size(140, 32)
        Me.buttonStop.TabIndex = 6
        Me.buttonStop.Text = "Stop simulation"
        Me.buttonStop.UseVisualStyleBackColor = True
        '
        'buttonStart
        '
        Me.buttonStart.Location = New System.Drawing.Point(191, 15)
        Me.buttonStart.Name = "buttonStart"
        Me.buttonStart.Size = New System.Drawing.Size(140, 32)
        Me.buttonStart.TabIndex = 4
        Me.buttonStart.Text = "Current vs Voltage plot"
        Me.buttonStart.UseVisualStyleBackColor = True
        '
        'formMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1027, 632)
        Me.Controls.Add(Me.GroupButtons)
        Me.Controls.Add(Me.PictureBoxGraph)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "formMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "L-R-varactor series circuit simulation (c) 2012 Alex Doe"
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupButtons As System.Windows.Forms.GroupBox
    Friend WithEvents buttonStart2 As System.Windows.Forms.Button
    Friend WithEvents ButtonOptions As System.Windows.Forms.Button
    Friend WithEvents buttonStop As System.Windows.Forms.Button
    Friend WithEvents buttonStart As System.Windows.Forms.Button

End Class
