Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' The tests change the working folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs of one program's window, each run in a new working folder.
Public MustInherit Class FormTests
    Private Const DefaultTap As String = "C:\wincnc\Wizard.tap"
    Private ReadOnly Example As String()

    Protected Sub New(ParamArray example As String())
        Me.Example = example
    End Sub

    ' Shows the program's form, enters the example, or a bad entry when good is False, and clicks.
    Protected MustOverride Function Create(good As Boolean) As Form

    ' Makes a new working folder, with c:\wincnc\wizard.ini holding ini unless ini is Nothing.
    Private Shared Sub NewFolder(ini As String)
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        If ini IsNot Nothing Then File.WriteAllText("c:\wincnc\wizard.ini", ini)
    End Sub

    ' Shows the form, sets its text boxes by name, clicks the button and checks that the message
    ' box came up just when the entry is bad.
    Protected Shared Function Click(form As Form, good As Boolean, button As String, ParamArray fields() As String) As Form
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
        Assert.Equal(If(good, Nothing, " Error"), caption)
        Return form
    End Function

    <Fact>
    Public Sub WritesToThePathThatWizardIniNames()
        NewFolder("[paths]" & vbLf & "wizardfile=out.tap" & vbLf & "wizardfile=second.tap" & vbLf)
        Dim form = Create(True)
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
        Create(True)
        Assert.Equal(Example, File.ReadAllLines(DefaultTap))
    End Sub

    <Fact>
    Public Sub ABadEntryShowsTheMessageAndWritesNothing()
        NewFolder(Nothing)
        Dim form = Create(False)
        Assert.False(File.Exists(DefaultTap))
        Assert.True(form.Visible)
        form.Dispose()
    End Sub
End Class
