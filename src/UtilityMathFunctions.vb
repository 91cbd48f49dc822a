Module UtilityMathFunctions

  ''' <summary>
  ''' Digits after the last "." or "," of a number written as text; 0 when there is none.
  ''' </summary>
  Public Function CountDecimals(ByVal value As String) As Integer
    Dim separator As Integer = Math.Max(value.LastIndexOf("."c), value.LastIndexOf(","c))
    If separator < 0 Then Return 0
    Return value.Length - separator - 1
  End Function

End Module
