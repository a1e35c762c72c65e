''' <summary>
''' Turns four typed numbers into a short G-code file for cutting a circle. On load, the output path
''' comes from the first line of an ini file containing "wizard", or from a fixed default path.
''' Clicking the button parses the text boxes into vals, writes the file, and closes the form only
''' if both steps succeed.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Private vals As Values = New Values()
    Dim sw As System.IO.StreamWriter
    Dim sr As System.IO.StreamReader
    Dim fLine As String

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            sr = New System.IO.StreamReader("c:\wincnc\wizard.ini")
            fLine = "C:\wincnc\Wizard.tap"
            ' Each line that does not match resets fLine to the default, so the path changes only
            ' when a matching line is found.
            While sr.Peek() >= 0
                fLine = sr.ReadLine()
                If InStr(fLine, "wizard") <> 0 Then
                    ' A matching line shorter than 11 characters throws here, and the Catch falls
                    ' back to the default path.
                    fLine = fLine.Substring(11)
                    Exit While
                Else
                    fLine = "C:\wincnc\Wizard.tap"
                End If
            End While
            sr.Close()
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
            fLine = "C:\wincnc\Wizard.tap"
        End Try

    End Sub

    Private Function getValues() As Integer
        Try
            vals.cd = Single.Parse(tbCd.Text)
            vals.x = Single.Parse(tbX.Text)
            vals.y = Single.Parse(tbY.Text)
            vals.rad = Single.Parse(tbRad.Text)

            ' The radius is widened by half of cd, so rad 2 and cd 0.5 give 2.25.
            vals.rad = vals.rad + (vals.cd / 2)

        Catch ex As Exception
            MsgBox("All text boxes need valid values", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, " Error")
            Return 0

        End Try
        Try
            writefile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, " Error")
            Return 0
        End Try
        Return 1

    End Function

    Private Function writefile()

        sw = New System.IO.StreamWriter(fLine)

        sw.WriteLine("G53")
        sw.WriteLine("G0 X" + CStr(vals.x) + " Y" + CStr(vals.y))
        sw.WriteLine("G1 Z0")
        ' With I0 and J equal to rad, the arc starts and ends at (x, y), which gives a full
        ' counterclockwise circle centred rad above that point.
        sw.WriteLine("G3 X" + CStr(vals.x) + " Y" + CStr(vals.y) + "I0 J" + CStr(vals.rad))

        sw.Close()


    End Function

#Region "Buttons"

    Private Sub btnCircle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCircle.Click
        If getValues() = 1 Then
            Me.Close()
        End If
    End Sub

#End Region

    Private Sub Form1_UnLoad(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Try
        Catch ex As Exception
        End Try
    End Sub

End Class
