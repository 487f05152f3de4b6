''' <summary>
''' A settings dialog that loads eleven simulation parameters from the ClassSimulation it is given
''' into numeric up-down controls when it is constructed. It writes the control values back only
''' when OK is clicked, and then closes.
''' </summary>
Public Class formSettings

    Private SimulationObject As ClassSimulation

    Public Sub New(ByVal simulation As ClassSimulation)
        InitializeComponent()
        Me.SimulationObject = simulation
        ' This must follow InitializeComponent, because the up-down controls exist only after it
        ' runs.
        Call GetProperties()
    End Sub

    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        ' SetProperties is called only here, so edits reach the simulation only through OK.
        Call SetProperties()
        Me.Close()
    End Sub

    Private Sub GetProperties()

        ' NumericUpDown.Value is Decimal and throws ArgumentOutOfRangeException if a stored value
        ' lies outside that control's Minimum to Maximum range.
        nudCycles.Value = Me.SimulationObject.OscilloscopeCycles
        nudTimeStep.Value = Me.SimulationObject.TimeIncrement
        nudCurrent.Value = Me.SimulationObject.SaturationCurrent
        nudVoltage.Value = Me.SimulationObject.PeakVoltage
        nudResistance.Value = Me.SimulationObject.Resistance
        nudInductance.Value = Me.SimulationObject.Inductance
        nudGamma.Value = Me.SimulationObject.VaractorGamma
        nudPD.Value = Me.SimulationObject.VaractorPD
        nudJunctionCapacitance.Value = Me.SimulationObject.JunctionCapacitance
        nudStorageCapacitance.Value = Me.SimulationObject.StorageCapacitance
        nudTemperature.Value = Me.SimulationObject.Temperature

    End Sub

    Private Sub SetProperties()

        ' This mirrors GetProperties field for field, so a new setting needs a line in both.
        Me.SimulationObject.OscilloscopeCycles = nudCycles.Value
        Me.SimulationObject.TimeIncrement = nudTimeStep.Value
        Me.SimulationObject.SaturationCurrent = nudCurrent.Value
        Me.SimulationObject.PeakVoltage = nudVoltage.Value
        Me.SimulationObject.Resistance = nudResistance.Value
        Me.SimulationObject.Inductance = nudInductance.Value
        Me.SimulationObject.VaractorGamma = nudGamma.Value
        Me.SimulationObject.VaractorPD = nudPD.Value
        Me.SimulationObject.JunctionCapacitance = nudJunctionCapacitance.Value
        Me.SimulationObject.StorageCapacitance = nudStorageCapacitance.Value
        Me.SimulationObject.Temperature = nudTemperature.Value

    End Sub
End Class
