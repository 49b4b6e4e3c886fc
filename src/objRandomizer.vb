''' <summary>
''' Random whole numbers, e.g. the position of a random channel in the channel list.
''' </summary>
Public Class objRandomizer
    Private Shared objRandom As New Random

    'Returns a random Integer from intLower to intUpper, both included
    Public Function GenerateInt32(ByVal intLower As Integer, ByVal intUpper As Integer) As Integer
        Return objRandom.Next(intLower, intUpper + 1)
    End Function
End Class
