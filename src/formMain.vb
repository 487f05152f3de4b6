''' <summary>
''' Holds the bitmap and Graphics that ClassSimulation draws on through the default formMain
''' instance, which is also the main form.
''' </summary>
Public Class formMain
    Private CanvasBitmap As Bitmap
    Private Simulation As ClassSimulation
    Private Canvas As Graphics

    Private Sub formMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Initialize simulator
        Simulation = New ClassSimulation()

        ' Initialize Canvas
        CanvasBitmap = New Bitmap(PictureBoxGraph.Width, PictureBoxGraph.Height)
    End Sub

    ''' <summary>
    ''' The start and settings buttons stay disabled during a run because DoEvents in the loop would
    ''' otherwise let them re-enter StartSimulation.
    ''' </summary>
    Private Sub buttonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStart.Click
        ' Disable some controls
        buttonStart.Enabled = False
        buttonStart2.Enabled = False
        ButtonOptions.Enabled = False

        ' Enable the stop button
        buttonStop.Enabled = True
        buttonStop.Focus()

        ' Initialize the Canvas object
        ' Canvas must exist before StartSimulation, whose first call is ClearCanvas.
        Canvas = Graphics.FromImage(CanvasBitmap)

        ' Start the simulation
        Simulation.StartSimulation()
    End Sub

    Private Sub ButtonStart2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStart2.Click
        ' Disable some controls
        buttonStart2.Enabled = False
        buttonStart.Enabled = False
        ButtonOptions.Enabled = False

        ' Enable the stop button
        buttonStop.Enabled = True
        buttonStop.Focus()

        ' Initialize the Canvas object
        Canvas = Graphics.FromImage(CanvasBitmap)

        ' Start the simulation in trace mode
        Simulation.StartSimulation(True)
    End Sub

    ''' <summary>
    ''' Runs inside the simulation loop's DoEvents; the loop exits once this returns, so Canvas is
    ''' not used after disposal.
    ''' </summary>
    Private Sub buttonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStop.Click
        ' End the simulation
        Simulation.EndSimulation()

        ' Re-enable the start buttons
        buttonStop.Enabled = False
        ButtonOptions.Enabled = True
        buttonStart2.Enabled = True
        buttonStart.Enabled = True
        buttonStart.Focus()

        ' Get rid of Canvas
        Canvas.Dispose()
    End Sub

    ' Clear the canvas
    Public Sub ClearCanvas()
        Canvas.Clear(PictureBoxGraph.BackColor)
    End Sub

    ' Draw the X and Y axes
    Public Sub DrawAxes(ByVal ChosenPen As Pen)
        Dim start, finish As Point

        start = New Point()
        finish = New Point()

        start.X = 0
        start.Y = YPosition(0)
        finish.X = PictureBoxGraph.Width - 1
        finish.Y = YPosition(0)
        Canvas.DrawLine(ChosenPen, start, finish)

        start.X = XPosition(0)
        start.Y = 0
        finish.X = XPosition(0)
        finish.Y = PictureBoxGraph.Height
        Canvas.DrawLine(ChosenPen, start, finish)

        PictureBoxGraph.Image = CanvasBitmap
    End Sub

    ' Draw a point on the canvas (automatically checks bounds)
    Public Sub DrawPoint(ByVal X As Double, ByVal Y As Double, ByVal ChosenColor As Color)
        ' Off-canvas points make SetPixel throw; the error is swallowed so those points are just
        ' skipped.
        On Error Resume Next
        CanvasBitmap.SetPixel(X, Y, ChosenColor)
        On Error GoTo 0
    End Sub

    ' Convert real X coordinate to pixel position
    Public Function XPosition(ByVal XCoordinate As Double) As Double
        ' With width 1001, 0 V lands at pixel 701 and each volt is 50 px, showing about -14 V to
        ' +6 V.
        XPosition = 700 + XCoordinate / 20 * (PictureBoxGraph.Width - 1) + 1
    End Function

    ' Convert real Y coordinate to pixel position
    Public Function YPosition(ByVal YCoordinate As Double) As Double
        ' With height 546, zero current sits at row 353 and 1 mA spans 87.2 px; positive current
        ' goes up.
        YPosition = PictureBoxGraph.Height * 11 / 17 - YCoordinate * 320 * (PictureBoxGraph.Height - 1) / 2.0
    End Function

    ' Convert angle to X pixel position
    Public Function ThetaPosition(ByVal xCoordinate As Double, ByVal cycles As Integer) As Double
        ' Theta 0 maps to pixel 0 and cycles times 2π to the right edge, pixel 1000.
        ThetaPosition = xCoordinate * (PictureBoxGraph.Width - 1) / (cycles * 2 * Math.PI)
    End Function

    ' Convert voltage to Y pixel position
    Public Function VoltagePosition(ByVal yCoordinate As Double) As Double
        ' Zero volts sits at row 437 with 27.25 px per volt; positive voltage goes down.
        VoltagePosition = PictureBoxGraph.Height * 4 / 5 + yCoordinate * (PictureBoxGraph.Height - 1) / (4 * 5)
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Fires every 10 ms, also during a run via DoEvents, to hand the bitmap back to the
        ' PictureBox.
        PictureBoxGraph.Image = CanvasBitmap
    End Sub

    Private Sub ButtonOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOptions.Click
        Dim settings As formSettings

        ' Launch settings window
        settings = New formSettings(Simulation)
        settings.ShowDialog()
        ' ShowDialog does not dispose the form on close.
        settings.Dispose()
    End Sub
End Class
