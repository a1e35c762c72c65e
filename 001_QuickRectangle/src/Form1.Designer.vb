Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbStartX As System.Windows.Forms.TextBox
    Friend WithEvents tbStartY As System.Windows.Forms.TextBox
    Friend WithEvents tbHeight As System.Windows.Forms.TextBox
    Friend WithEvents tbWidth As System.Windows.Forms.TextBox
    Friend WithEvents tbCutterDiameter As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbStartX = New System.Windows.Forms.TextBox
        Me.tbStartY = New System.Windows.Forms.TextBox
        Me.tbHeight = New System.Windows.Forms.TextBox
        Me.tbWidth = New System.Windows.Forms.TextBox
        Me.btnCreate = New System.Windows.Forms.Button
        Me.tbCutterDiameter = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "X Postion:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Y Postion:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Height:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Width:"
        '
        'tbStartX
        '
        Me.tbStartX.Location = New System.Drawing.Point(88, 24)
        Me.tbStartX.Name = "tbStartX"
        Me.tbStartX.Size = New System.Drawing.Size(48, 20)
        Me.tbStartX.TabIndex = 1
        Me.tbStartX.Text = ""
        '
        'tbStartY
        '
        Me.tbStartY.Location = New System.Drawing.Point(88, 64)
        Me.tbStartY.Name = "tbStartY"
        Me.tbStartY.Size = New System.Drawing.Size(48, 20)
        Me.tbStartY.TabIndex = 2
        Me.tbStartY.Text = ""
        '
        'tbHeight
        '
        Me.tbHeight.Location = New System.Drawing.Point(88, 104)
        Me.tbHeight.Name = "tbHeight"
        Me.tbHeight.Size = New System.Drawing.Size(48, 20)
        Me.tbHeight.TabIndex = 3
        Me.tbHeight.Text = ""
        '
        'tbWidth
        '
        Me.tbWidth.Location = New System.Drawing.Point(88, 144)
        Me.tbWidth.Name = "tbWidth"
        Me.tbWidth.Size = New System.Drawing.Size(48, 20)
        Me.tbWidth.TabIndex = 4
        Me.tbWidth.Text = ""
        '
        'btnCreate
        '
        Me.btnCreate.Location = New System.Drawing.Point(16, 216)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(120, 23)
        Me.btnCreate.TabIndex = 6
        Me.btnCreate.Text = "Create Rectangle"
        '
        'tbCutterDiameter
        '
        Me.tbCutterDiameter.Location = New System.Drawing.Point(88, 184)
        Me.tbCutterDiameter.Name = "tbCutterDiameter"
        Me.tbCutterDiameter.Size = New System.Drawing.Size(48, 20)
        Me.tbCutterDiameter.TabIndex = 5
        Me.tbCutterDiameter.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Cutter Dia.:"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(152, 246)
        Me.Controls.Add(Me.tbCutterDiameter)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.tbWidth)
        Me.Controls.Add(Me.tbHeight)
        Me.Controls.Add(Me.tbStartY)
        Me.Controls.Add(Me.tbStartX)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Rectangle"
        Me.ResumeLayout(False)

    End Sub

End Class
