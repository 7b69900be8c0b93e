Imports SFAStreamCalculator.SFAStreamCalculator

Partial Module AppUtilities
	Public PlotSeries() As PlotSettings
	Public CurrentMatrix As MatrixBuffer

	''' <summary>
	''' Maps ConvergenceLevel to the solver tolerance: 0 gives 1e-12 (tightest), 1 gives 1e-9 and 2
	''' gives 1e-4 (loosest). Any other value leaves the calculator's current criterion unchanged.
	''' </summary>
	Public Sub ApplyConvergenceCriterion(ByVal calculator As SFAStreamCalculator.SFAStreamCalculator)
		Select Case ConvergenceLevel
			Case 0
				calculator.NumericalParameters.ConvergenceCriterion = 1.0E-12
			Case 1
				calculator.NumericalParameters.ConvergenceCriterion = 1.0E-9
			Case 2
				calculator.NumericalParameters.ConvergenceCriterion = 0.0001
		End Select
	End Sub

	''' <summary>
	''' Holds one plot's parallel series arrays together with its axis range and drawing options.
	''' </summary>
	Public Structure PlotSettings
		Public Names() As String
		Public Values() As Single
		Public Units() As String
		Public Factors() As Single
		Public Descriptions() As String
		Public Limits() As Single
		Public MinX As Single
		Public MaxX As Single
		Public MinY As Single
		Public MaxY As Single
		Public OffsetX As Single
		Public OffsetY As Single
		Public Precision As Integer
		Public Tolerance As Single
		Public Spacing As Single
		Public Margin As Single
		Public PenWidth As Single
		Public Scale As Single
		Public DashLength As Single
		Public ShowGrid As Boolean
	End Structure

	Public Structure GridSnapshot
		Public Indices(,) As UInteger
		Public Weights(,) As Single
	End Structure

	Public Structure ProfileConfig
		Public OriginX As Single
		Public OriginY As Single
		Public CellWidth As Single
		Public CellHeight As Single
		Public Pitch As Single
		Public Depth As Single
		Public RowCount As Integer
		Public ColumnCount As Integer
		Public Pressure As Single
		Public Temperature As Single
		Public Grids() As GridSnapshot
		Public Profile() As Single
		Public Flows() As Single
		Public Enthalpies() As Single
		Public Entropies() As Single
	End Structure

	''' <summary>
	''' Holds the working matrices with their bounds and row and column counts.
	''' </summary>
	Public Structure MatrixBuffer
		Public Top As Single
		Public Bottom As Single
		Public Left As Single
		Public Right As Single
		Public RowCount As Integer
		Public ColumnCount As Integer
		Public MinValue As Single
		Public MaxValue As Single
		Public Coefficients(,) As Single
		Public Jacobian(,) As Single
		Public Weights(,) As Single
	End Structure

End Module
