''' <summary>
''' Builds random numbers from a fraction that GetDouble makes from sixteen non-zero cryptographic
''' bytes; the other methods scale it to a range, Integer or Long.
''' </summary>
Public Class TrueRandom


    Function GetDouble() As Double
        Dim rand As New System.Security.Cryptography.RNGCryptoServiceProvider
        Dim bytes(15) As Byte
        rand.GetNonZeroBytes(bytes)
        rand.Dispose()
        Dim result As Double = bytes(0)
        For i = 1 To 15
            result *= bytes(i)
        Next
        result /= 10 ^ Math.Floor(result).ToString.Length
        result -= Math.Floor(result)
        Return result
    End Function

    Function GetNext(ByVal lower As Integer, ByVal upper As Integer) As Integer
        ' Widening the span by one makes upper reachable: with 1 and 6, a fraction of 0.5 gives
        ' Floor(4) = 4.
        Return CInt(Math.Floor(lower + GetDouble() * (upper - lower + 1)))
    End Function

    Function GetNext() As Integer
        Return CInt(GetDouble() * Integer.MaxValue)
    End Function

    Function GetLong() As Long
        Return CLng(GetDouble() * Long.MaxValue)
    End Function

End Class
