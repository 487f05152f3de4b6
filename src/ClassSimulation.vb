''' <summary>
''' Simulates a sinusoidally driven series circuit of resistance R, inductance L and a
''' voltage-dependent capacitance with an exponential diode current, and plots each step on
''' formMain. The current, voltage and phase are advanced together by fourth-order Runge-Kutta.
''' StartSimulation loops until EndSimulation clears the shared running flag, and it pumps the
''' message loop every step so that the stop click can arrive. Properties may change while a run is
''' going, but phi and omega are derived only when StartSimulation begins. Trace mode plots voltage
''' against phase, wrapping every cycles periods; the default mode plots current against voltage.
''' </summary>
Public Class ClassSimulation
    ''' <summary>
    ''' Boltzmann constant and elementary charge; k*T/e gives the thermal voltage phi.
    ''' </summary>
    Public Const k As Double = 1.3806488E-23
    Public Const e As Double = 1.602176565E-19

    Private phi As Double
    Private omega As Double

    Private SimulationRunning As Boolean = False

    ''' <summary>
    ''' With the defaults, omega is about 4.08e5 rad/s, so one drive period of about 1.54e-5 s takes
    ''' roughly 15,400 steps.
    ''' </summary>
    Private dt As Double = 0.000000001
    Private cycles As Integer = 50

    ''' <summary>
    ''' Gives phi = 1.3806488e-23*464.3/1.602176565e-19, which is about 0.040 V.
    ''' </summary>
    Private T As Double = 464.3
    Private L As Double = 0.01
    Private R As Double = 90
    Private gamma As Double = 0.5
    Private pd As Double = 0.6
    Private V0 As Double = 4
    Private I0 As Double = 0.0000000048
    Private Cj0 As Double = 0.0000000006
    Private Cs0 As Double = 0.0000000000006

    Public Sub StartSimulation(Optional ByVal TracePlot As Boolean = False)
        Dim Voltage, NextVoltage, l1n, l2n, l3n, l4n As Double
        Dim Current, NextCurrent, k1n, k2n, k3n, k4n As Double
        Dim Theta, NextTheta, j1n, j2n, j3n, j4n As Double

        ' Pixel positions stay Double, so a NaN or huge one reaches DrawPoint, which skips it.
        Dim PixelX, PixelY As Double

        ' Only EndSimulation clears this flag, and the loop sees that only after DoEvents has run
        ' the stop click.
        SimulationRunning = True

        ' Initialize Canvas
        formMain.ClearCanvas()

        ' Draw unattractive graphics
        If Not TracePlot Then
            ' Axes are drawn once; trace mode gets none, and its wrap clears the canvas.
            formMain.DrawAxes(Pens.Black)
        End If

        ' initialize parameters
        phi = k * T / e
        ' phi must be set first because C(0) calls Cs, which computes 0/phi. On a first run phi is
        ' still 0, so that would be NaN. With the defaults this is (0.01*6.006e-10)^-0.5, which is
        ' about 4.08e5.
        omega = (L * C(0)) ^ (-gamma)

        ' initialize variables
        Theta = 0
        ' Every run starts from rest at zero phase.
        Voltage = 0
        Current = 0

        Do
            ' Plot point
            If Not TracePlot Then
                PixelX = formMain.XPosition(Voltage)
                PixelY = formMain.YPosition(Current)
            Else
                ' With cycles = 50 the wrap point is 100*pi, about 314.16. Subtracting keeps the
                ' overshoot, so plotting resumes near the left edge.
                If Theta >= cycles * 2 * Math.PI Then
                    Theta = Theta - cycles * 2 * Math.PI
                    formMain.ClearCanvas()
                End If
                PixelY = formMain.VoltagePosition(Voltage)
                PixelX = formMain.ThetaPosition(Theta, cycles)
            End If
            ' This writes only to the bitmap; it becomes visible when the form's timer or DrawAxes
            ' assigns the image.
            formMain.DrawPoint(PixelX, PixelY, Color.Blue)

            ' calculate constants
            k1n = fI(Voltage, Current, Theta)
            l1n = fV(Voltage, Current, Theta)
            j1n = ftheta(Voltage, Current, Theta)

            ' Every stage evaluates all three slopes at the same shifted state, because the
            ' equations are coupled.
            k2n = fI(Voltage + 0.5 * dt * l1n, Current + 0.5 * dt * k1n, Theta + 0.5 * dt * j1n)
            l2n = fV(Voltage + 0.5 * dt * l1n, Current + 0.5 * dt * k1n, Theta + 0.5 * dt * j1n)
            j2n = ftheta(Voltage + 0.5 * dt * l1n, Current + 0.5 * dt * k1n, Theta + 0.5 * dt * j1n)

            k3n = fI(Voltage + 0.5 * dt * l2n, Current + 0.5 * dt * k2n, Theta + 0.5 * dt * j2n)
            l3n = fV(Voltage + 0.5 * dt * l2n, Current + 0.5 * dt * k2n, Theta + 0.5 * dt * j2n)
            j3n = ftheta(Voltage + 0.5 * dt * l2n, Current + 0.5 * dt * k2n, Theta + 0.5 * dt * j2n)

            k4n = fI(Voltage + l3n * dt, Current + k3n * dt, Theta + j3n * dt)
            l4n = fV(Voltage + l3n * dt, Current + k3n * dt, Theta + j3n * dt)
            j4n = ftheta(Voltage + l3n * dt, Current + k3n * dt, Theta + j3n * dt)

            ' calculate desired values
            NextCurrent = Current + (1 / 6) * dt * (k1n + 2 * k2n + 2 * k3n + k4n)
            NextVoltage = Voltage + (1 / 6) * dt * (l1n + 2 * l2n + 2 * l3n + l4n)
            NextTheta = Theta + (1 / 6) * dt * (j1n + 2 * j2n + 2 * j3n + j4n)
            ' The state is updated only after all three Next values exist, so each of them uses
            ' the old state.
            Current = NextCurrent
            Voltage = NextVoltage
            Theta = NextTheta

            ' allow other events to take place.
            Application.DoEvents()

            ' If the window closes mid-run, the loop would otherwise keep spinning, so the process
            ' ends here.
            If formMain.Visible = False Then
                End
            End If
        Loop Until SimulationRunning = False
    End Sub

    Public Sub EndSimulation()
        ' This does not interrupt anything; the loop exits after finishing its current step.
        SimulationRunning = False
    End Sub

    Public Function C(ByVal V As Double) As Double
        C = Cj(V) + Cs(V)
    End Function

    Public Function Cj(ByVal V As Double) As Double
        ' This grows without bound as V nears pd. Above pd the base is negative, so a non-integer
        ' gamma yields NaN.
        Cj = Cj0 * (1 - V / pd) ^ (-gamma)
    End Function

    Public Function Cs(ByVal V As Double) As Double
        ' Cs grows e-fold for every phi (about 0.04 V) of voltage.
        Cs = Cs0 * Math.Exp(V / phi)
    End Function

    Public Function fI(ByVal V As Double, ByVal I As Double, ByVal theta As Double) As Double
        fI = (V0 * Math.Sin(theta) - I * R - V) / L
    End Function

    Public Function fV(ByVal V As Double, ByVal I As Double, ByVal theta As Double) As Double
        ' The loop current minus the diode current is the net charging current; dividing by C(V)
        ' gives dV/dt.
        fV = (I - I0 * (Math.Exp(V / phi) - 1)) / C(V)
    End Function

    Public Function ftheta(ByVal V As Double, ByVal I As Double, ByVal theta As Double) As Double
        ' The phase rate is constant, so theta is simply omega times the elapsed time.
        ftheta = omega
    End Function

    Public Property TimeIncrement() As Double
        Get
            Return dt
        End Get
        Set(ByVal value As Double)
            ' The loop reads dt on every iteration, so a new value applies immediately.
            dt = value
        End Set
    End Property

    Public Property OscilloscopeCycles() As Integer
        Get
            Return cycles
        End Get
        Set(ByVal value As Integer)
            cycles = value
        End Set
    End Property

    Public Property Temperature() As Double
        Get
            Return T
        End Get
        Set(ByVal value As Double)
            ' T affects the run only through phi, so a change takes effect on the next start.
            T = value
        End Set
    End Property

    Public Property Inductance() As Double
        Get
            Return L
        End Get
        Set(ByVal value As Double)
            ' fI uses the new L at once, but omega keeps its old value until the next start.
            L = value
        End Set
    End Property

    Public Property Resistance() As Double
        Get
            Return R
        End Get
        Set(ByVal value As Double)
            R = value
        End Set
    End Property

    Public Property VaractorGamma() As Double
        Get
            Return gamma
        End Get
        Set(ByVal value As Double)
            ' gamma is both the Cj exponent and the exponent used to derive omega.
            gamma = value
        End Set
    End Property

    Public Property VaractorPD() As Double
        Get
            Return pd
        End Get
        Set(ByVal value As Double)
            pd = value
        End Set
    End Property

    Public Property PeakVoltage() As Double
        Get
            Return V0
        End Get
        Set(ByVal value As Double)
            V0 = value
        End Set
    End Property

    Public Property SaturationCurrent() As Double
        Get
            Return I0
        End Get
        Set(ByVal value As Double)
            I0 = value
        End Set
    End Property

    Public Property JunctionCapacitance() As Double
        Get
            Return Cj0
        End Get
        Set(ByVal value As Double)
            Cj0 = value
        End Set
    End Property

    Public Property StorageCapacitance() As Double
        Get
            Return Cs0
        End Get
        Set(ByVal value As Double)
            Cs0 = value
        End Set
    End Property
End Class
