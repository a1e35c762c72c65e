Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' The tests change the working folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module FormRunner
    Public Const DefaultTap As String = "C:\wincnc\Wizard.tap"

    ' Makes a new working folder, with c:\wincnc\wizard.ini holding ini unless ini is Nothing.
    Public Sub NewFolder(ini As String)
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        If ini IsNot Nothing Then File.WriteAllText("c:\wincnc\wizard.ini", ini)
    End Sub

    ' Shows the form, sets its text boxes by name, clicks the button and returns the caption of a
    ' message box that came up, or Nothing.
    Public Function Click(form As Form, button As String, ParamArray fields() As String) As String
        form.Show()
        For i = 0 To fields.Length - 1 Step 2
            form.Controls(fields(i)).Text = fields(i + 1)
        Next
        Dim caption As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each open In Application.OpenForms.Cast(Of Form)().ToArray()
                    If open IsNot form Then caption = open.Text : open.Close()
                Next
            End Sub
        timer.Start()
        CType(form.Controls(button), Button).PerformClick()
        timer.Dispose()
        Return caption
    End Function
End Module
