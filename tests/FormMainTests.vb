' The forms live on one thread, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the default formMain instance as a user would. Each test closes its instance, so the
''' next one gets a new formMain with a new simulation.
''' </summary>
Public Class FormMainTests
    Implements IDisposable

    Private ReadOnly Main As formMain = Global.VaractorAttractor.My.MyProject.Forms.formMain

    Public Sub New()
        ' StartSimulation ends the whole process when the form is not visible.
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
    End Sub

    ' Clicks the button, and runs the action from a timer while the click's own loop turns: a
    ' run's DoEvents or a modal dialog. The action asserts nothing: an exception in a timer tick
    ' would not reach the test.
    Private Sub ClickAndThen(ByVal button As Button, ByVal milliseconds As Integer, ByVal action As Action)
        Using later As New Timer With {.Interval = milliseconds}
            AddHandler later.Tick, Sub()
                                       later.Stop()
                                       action()
                                   End Sub
            later.Start()
            button.PerformClick()
        End Using
    End Sub

    Private Sub RunUntilStop(ByVal button As Button, ByVal milliseconds As Integer)
        ClickAndThen(button, milliseconds, AddressOf Main.buttonStop.PerformClick)
    End Sub

    Private Sub WithSettings(ByVal action As Action(Of formSettings))
        ClickAndThen(Main.ButtonOptions, 100, Sub() action(Application.OpenForms.OfType(Of formSettings)().Single()))
    End Sub

    Private Function PixelAt(ByVal x As Double, ByVal y As Double) As Integer
        Return CType(Main.PictureBoxGraph.Image, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    Private Function HasBlue() As Boolean
        Dim image As Bitmap = Main.PictureBoxGraph.Image
        For x = 0 To image.Width - 1
            For y = 0 To image.Height - 1
                If image.GetPixel(x, y).ToArgb() = Color.Blue.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub CurrentVoltagePlotDrawsAxesAndOrbitUntilStop()
        RunUntilStop(Main.buttonStart, 300)

        Assert.Equal(Color.Black.ToArgb(), PixelAt(Main.XPosition(0), 0))
        Assert.Equal(Color.Black.ToArgb(), PixelAt(0, Main.YPosition(0)))
        Assert.True(HasBlue())
        Assert.True(Main.buttonStart.Enabled AndAlso Main.buttonStart2.Enabled AndAlso Main.ButtonOptions.Enabled)
        Assert.False(Main.buttonStop.Enabled)
    End Sub

    <Fact>
    Public Sub VoltageTimeTraceDrawsBlueWithoutAxes()
        RunUntilStop(Main.buttonStart2, 300)

        Assert.NotEqual(Color.Black.ToArgb(), PixelAt(Main.XPosition(0), 0))
        Assert.NotEqual(Color.Black.ToArgb(), PixelAt(0, Main.YPosition(0)))
        Assert.True(HasBlue())
    End Sub

    <Fact>
    Public Sub SettingsOkStoresTheEditedValuesAndCancelLeavesThem()
        Dim shownCycles, afterOk, afterCancel As Decimal

        WithSettings(Sub(settings)
                         shownCycles = settings.nudCycles.Value
                         settings.nudResistance.Value = 500
                         settings.buttonOK.PerformClick()
                     End Sub)
        WithSettings(Sub(settings)
                         afterOk = settings.nudResistance.Value
                         settings.nudResistance.Value = 200
                         settings.buttonCancel.PerformClick()
                     End Sub)
        WithSettings(Sub(settings)
                         afterCancel = settings.nudResistance.Value
                         settings.buttonCancel.PerformClick()
                     End Sub)

        Assert.Equal(50D, shownCycles)
        Assert.Equal(500D, afterOk)
        Assert.Equal(500D, afterCancel)
    End Sub

    <Fact>
    Public Sub RunGoesOnPastTheStateTurningNaNUntilStop()
        WithSettings(Sub(settings)
                         settings.nudCurrent.Value = 0.00000000001D
                         settings.nudTimeStep.Value = 0.00000001D
                         settings.buttonOK.PerformClick()
                     End Sub)

        ' At this time increment the state turns NaN after about 17,000 steps.
        RunUntilStop(Main.buttonStart, 3000)

        Assert.False(Main.buttonStop.Enabled)
    End Sub
End Class
