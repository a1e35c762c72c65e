Imports System.Windows.Forms

' Jobs 4-6; the bad entry is a radius that is not a number.
Public Class CircleTests
    Inherits FormTests

    Public Sub New()
        MyBase.New("G53", "G0 X5 Y3", "G1 Z0", "G3 X5 Y3I0 J2.25")
    End Sub

    Protected Overrides Function Create(good As Boolean) As Form
        Return Click(New QuickCircle.Form1, good, "btnCircle", "tbX", "5", "tbY", "3",
                     "tbRad", If(good, "2", "two"), "tbCd", "0.5")
    End Function
End Class
