''' <summary>
''' The board's kit library (iowkit.dll on Windows, libiowkit.so under Mono).
''' </summary>
Module iow
    Declare Function IowKitOpenDevice Lib "iowkit" () As Integer
    Declare Sub IowKitCloseDevice Lib "iowkit" (ByVal iowHandle As Integer)
    Declare Function IowKitWrite Lib "iowkit" (ByVal iowHandle As Integer, ByVal numPipe As Integer, ByRef buffer As Byte, ByVal length As Integer) As Integer
    Declare Function IowKitRead Lib "iowkit" (ByVal iowHandle As Integer, ByVal numPipe As Integer, ByRef buffer As Byte, ByVal length As Integer) As Integer
End Module
