Partial Module AppUtilities
' Public data:  Initial values
  Public PrimaryValues(30) As Double
  ''' <summary>
  ''' A bound of 30 gives 31 slots, indices 0 to 30, in every array here.
  ''' </summary>
  Public PrimaryLabels(30) As String
  Public SecondaryValues(30) As Double
  Public SecondaryLabels(30) As String
  Public TertiaryValues(30) As Double
  Public TertiaryLabels(30) As String
  Public QuaternaryValues(30) As Double
  Public QuaternaryLabels(30) As String

End Module
