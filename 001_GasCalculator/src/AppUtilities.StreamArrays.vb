' Shared component tables for four streams, each holding 31 amounts (indices 0 to 30) paired by
' index with CAS strings.
Partial Module AppUtilities
' Public data:  Initial values
  Public MainGasAmounts(30) As Double
  Public MainGasCAS(30) As String
  Public CompressorGasAmounts(30) As Double
  Public CompressorGasCAS(30) As String
  Public SideStreamAmounts(30) As Double
  Public SideStreamCAS(30) As String
  Public FinalGasAmounts(30) As Double
  Public FinalGasCAS(30) As String

End Module
