Imports System.Windows.Forms

' Jobs 1-3; the bad entry is an empty width.
Public Class RectangleTests
    Inherits FormTests

    ''' <summary>
    ''' The expected path runs 0.25, half the 0.5 cutter, outside the 6 by 4 rectangle at 2,10: X
    ''' 1.75 to 8.25, Y 9.75 to 14.25.
    ''' </summary>
    Public Sub New()
        MyBase.New("G53", "G0 X1.75 Y9.75", "G1 Z0", "G1 X8.25", "G1 Y14.25", "G1 X1.75", "G1 Y9.75")
    End Sub

    Protected Overrides Function Create(good As Boolean) As Form
        ' Control names and values alternate, as Click reads them in pairs.
        Return Click(New QuickRectangle.Form1, good, "btnCreate", "tbStartX", "2", "tbStartY", "10",
                     "tbHeight", "4", "tbWidth", If(good, "6", ""), "tbCutterDiameter", "0.5")
    End Function
End Class
