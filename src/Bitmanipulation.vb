Public Class Bitmanipulation
    ''' <summary>
    ''' Index 0 holds the low byte, index 1 the high byte.
    ''' </summary>
    Public Shared Function SeparateHiByteLoByte(ByVal value As UInt16) As Byte()
        Return New Byte() {CByte(value And &HFF), CByte(value >> 8)}
    End Function

    Public Shared Function SetBit(ByVal value As Byte, ByVal bit As Integer) As Byte
        Return value Or CByte(1 << bit)
    End Function

    Public Shared Function ClearBit(ByVal value As Byte, ByVal bit As Integer) As Byte
        Return value And Not CByte(1 << bit)
    End Function
End Class
