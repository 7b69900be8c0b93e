' Shared process and grid data plus the convergence setting. ApplyConvergenceCriterion copies the
' tolerance chosen by ConvergenceLevel into a calculator's numerical parameters, so a change of
' level reaches a calculator only when this is called again. PlotSettings holds one process's
' inputs for Processes. ProfileConfig, GridSnapshot and MatrixBuffer describe temperature and
' pressure grids with their bounds, step sizes and per-cell property arrays.
Imports SFAStreamCalculator.SFAStreamCalculator

Partial Module AppUtilities
	''' <summary>
	''' Holds one entry per process; nothing here sizes the array, so it is Nothing until assigned.
	''' </summary>
	Public Processes() As PlotSettings
	Public CurrentMatrix As MatrixBuffer

	Public Sub ApplyConvergenceCriterion(ByVal calculator As SFAStreamCalculator.SFAStreamCalculator)
		Select Case ConvergenceLevel
			Case 0
				' Level 0 is the tightest tolerance and higher levels loosen it; any other level
				' leaves the current criterion unchanged.
				calculator.NumericalParameters.ConvergenceCriterion = 1.0E-12
			Case 1
				calculator.NumericalParameters.ConvergenceCriterion = 1.0E-9
			Case 2
				calculator.NumericalParameters.ConvergenceCriterion = 0.0001
		End Select
	End Sub

	''' <summary>
	''' Holds one process's inputs: the gas compositions by CAS (final gas by row ID), the flows
	''' (mass in lb/hr, volume in MMscfd), pressures, temperatures, humidity choice and link flag.
	''' </summary>
	Public Structure PlotSettings
		Public MainGasCAS() As String
		Public MainGasAmounts() As Single
		Public SideStreamCAS() As String
		Public SideStreamAmounts() As Single
		Public FinalGasIDs() As String
		Public FinalGasAmounts() As Single
		Public CompressorVolumeFlow As Single
		Public CompressorMassFlow As Single
		Public FinalVolumeFlow As Single
		Public FinalMassFlow As Single
		Public SideStreamVolumeFlow As Single
		Public SideStreamMassFlow As Single
		Public HumidityIndex As Integer
		Public AtmPressure As Single
		Public SuctionPressure As Single
		Public DischargePressure As Single
		Public SuctionTemperature As Single
		Public CoolerTemperature As Single
		Public SideStreamTemperature As Single
		Public IsLinked As Boolean
	End Structure

	Public Structure GridSnapshot
		Public CompressibilityAndDropout(,) As UInteger
		Public Entropies(,) As Single
	End Structure

	Public Structure ProfileConfig
		Public SuctionTemperatureMin As Single
		Public SuctionTemperatureMax As Single
		Public SuctionPressureMin As Single
		Public SuctionPressureMax As Single
		Public DischargePressureMax As Single
		Public DischargeTemperatureMax As Single
		Public RowCount As Integer
		Public ColumnCount As Integer
		Public PressureStep As Single
		Public TemperatureStep As Single
		Public Tables() As GridSnapshot
		Public CenterDropouts() As Single
		Public CenterMolecularWeights() As Single
		Public CenterTemperatures() As Single
		Public CenterPressures() As Single
	End Structure

	''' <summary>
	''' The arrays are not allocated here, so RowCount, ColumnCount and the three arrays must be
	''' kept consistent by whatever fills them.
	''' </summary>
	Public Structure MatrixBuffer
		Public TemperatureMin As Single
		Public TemperatureMax As Single
		Public PressureMin As Single
		Public PressureMax As Single
		Public RowCount As Integer
		Public ColumnCount As Integer
		Public TemperatureStep As Single
		Public PressureStep As Single
		Public Compressibility(,) As Single
		Public DropoutFraction(,) As Single
		Public Entropy(,) As Single
	End Structure

End Module
