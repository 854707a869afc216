''' <summary>
''' Holds Minimum, which returns the smaller of two integers, or a on ties.
''' </summary>
Module modFunctions

Public Function Minimum(ByVal a As Integer, ByVal b As Integer) As Integer
   If a <= b Then Minimum = a Else Minimum = b
End Function
End Module
