Imports System.IO
Imports Xunit

Public Class RectangleTests
    Private ReadOnly Example As String() = {"G53", "G0 X1.75 Y9.75", "G1 Z0", "G1 X8.25", "G1 Y14.25", "G1 X1.75", "G1 Y9.75"}

    Private Function Create(width As String) As QuickRectangle.Form1
        Dim form As New QuickRectangle.Form1
        Assert.Equal(If(width = "", " Error", Nothing), FormRunner.Click(form, "btnCreate",
            "tbStartX", "2", "tbStartY", "10", "tbHeight", "4", "tbWidth", width, "tbCutterDiameter", "0.5"))
        Return form
    End Function

    <Fact>
    Public Sub WritesToThePathThatWizardIniNames()
        NewFolder("[paths]" & vbLf & "wizardfile=out.tap" & vbLf & "wizardfile=second.tap" & vbLf)
        Dim form = Create("6")
        Assert.Equal(Example, File.ReadAllLines("out.tap"))
        Assert.True(form.IsDisposed)
        Assert.False(File.Exists(DefaultTap))
    End Sub

    ' No wizard.ini, no line containing "wizard", and a line too short to hold a path.
    <Theory>
    <InlineData(Nothing)>
    <InlineData("[paths]" & vbLf & "file=out.tap")>
    <InlineData("wizard")>
    Public Sub WritesToTheDefaultFileWithoutAPath(ini As String)
        NewFolder(ini)
        Create("6")
        Assert.Equal(Example, File.ReadAllLines(DefaultTap))
    End Sub

    <Fact>
    Public Sub AnEmptyFieldShowsTheMessageAndWritesNothing()
        NewFolder(Nothing)
        Dim form = Create("")
        Assert.False(File.Exists(DefaultTap))
        Assert.True(form.Visible)
        form.Dispose()
    End Sub
End Class
