' Reads a cutter diameter, start point, height and width from text boxes and writes a short G-code
' program that traces a rectangle widened by half the cutter diameter on each side. On load, the
' output path comes from the first settings-file line containing "wizard", minus its first 11
' characters, or else a fixed default. Create parses the values, writes the file and closes the
' form only when both succeed.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO

Public Class VALUES

    ''' <summary>
    ''' After getValues these hold absolute coordinates: xs and ys are the near corner, and w and h
    ''' are the far X and Y edges, not sizes.
    ''' </summary>
    Public xs, ys, h, w, cd As Single
    Public outFile As String

    Public Sub setValues(ByVal singx As Single, ByVal singy As Single, ByVal singh As Single, ByVal singw As Single, ByVal singcd As Single)
        xs = singx
        ys = singy
        h = singh
        w = singw
        cd = singcd
    End Sub
End Class
Public Class Form1
    Dim recVals As New VALUES
    Dim sw As StreamWriter
    Dim sr As StreamReader
    Dim fLine As String


    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    'Required for Windows Form Designer support
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Function getValues() As Integer
        Try
            recVals.cd = Single.Parse(tbCutterDiameter.Text)
            recVals.xs = Single.Parse(tbStartX.Text)
            ' With diameter 0.25, start X 1 and width 4, xs becomes 0.875 and w becomes 4 + 0.25 +
            ' 0.875 = 5.125, which is 1 + 4 + 0.125.
            recVals.xs = recVals.xs - (recVals.cd / 2)
            recVals.ys = Single.Parse(tbStartY.Text)
            recVals.ys = recVals.ys - (recVals.cd / 2)
            recVals.h = Single.Parse(tbHeight.Text)
            recVals.h = recVals.ys + recVals.h + recVals.cd
            recVals.w = Single.Parse(tbWidth.Text)
            recVals.w = recVals.w + recVals.cd + recVals.xs
        Catch e As Exception
            MsgBox("All text boxes need valid values", MsgBoxStyle.Exclamation, " Error")
            getValues = 0
            Exit Function
        End Try
        Try
            ' Reached only when all five fields parse, so bad input never touches the output file.
            Call writefile()
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Exclamation, " Error")
            Return 0
        End Try
        Return 1
    End Function
    Private Function writefile()
        sw = New StreamWriter(fLine)
        sw.WriteLine("G53")
        ' Rapid to the near corner, feed to Z0, then trace X, Y, X, Y back to the start.
        sw.WriteLine("G0 X" & recVals.xs & " Y" & recVals.ys)
        sw.WriteLine("G1 Z0")
        sw.WriteLine("G1 X" & recVals.w)
        sw.WriteLine("G1 Y" & recVals.h)
        sw.WriteLine("G1 X" & recVals.xs)
        sw.WriteLine("G1 Y" & recVals.ys)
        sw.Close()
    End Function
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        If getValues() = 1 Then Close()
    End Sub
    Private Sub Form1_UnLoad(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            sr = New StreamReader("c:\wincnc\wizard.ini")
            fLine = "C:\wincnc\Wizard.tap"
            Do While sr.Peek >= 0
                fLine = sr.ReadLine()
                If InStr(fLine, "wizard") Then
                    ' A matching line shorter than 11 characters throws here, and the catch
                    ' restores the default path.
                    fLine = fLine.Substring(11)
                    Exit Do
                Else : fLine = "C:\wincnc\Wizard.tap"
                End If
            Loop
            sr.Close()
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
            fLine = "C:\wincnc\Wizard.tap"
        End Try
    End Sub
End Class
