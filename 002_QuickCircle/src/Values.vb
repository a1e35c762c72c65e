''' <summary>
''' Holds the parsed position, radius and cd values that Form1 fills and writes.
''' </summary>
Public Class Values

    Public x, y, rad, cd As Single

End Class
