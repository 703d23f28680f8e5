''' <summary>
''' The program's source of random numbers.
''' </summary>
Public Class TrueRandom
    Inherits Random
End Class
