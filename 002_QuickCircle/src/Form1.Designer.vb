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
    Friend WithEvents tbX As System.Windows.Forms.TextBox
    Friend WithEvents tbY As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbRad As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCircle As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbX = New System.Windows.Forms.TextBox
        Me.tbY = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbRad = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbCd = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnCircle = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "X Position"
        '
        'tbX
        '
        Me.tbX.Location = New System.Drawing.Point(104, 24)
        Me.tbX.Name = "tbX"
        Me.tbX.Size = New System.Drawing.Size(64, 20)
        Me.tbX.TabIndex = 1
        Me.tbX.Text = ""
        '
        'tbY
        '
        Me.tbY.Location = New System.Drawing.Point(104, 56)
        Me.tbY.Name = "tbY"
        Me.tbY.Size = New System.Drawing.Size(64, 20)
        Me.tbY.TabIndex = 3
        Me.tbY.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Y Position"
        '
        'tbRad
        '
        Me.tbRad.Location = New System.Drawing.Point(104, 88)
        Me.tbRad.Name = "tbRad"
        Me.tbRad.Size = New System.Drawing.Size(64, 20)
        Me.tbRad.TabIndex = 5
        Me.tbRad.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Radius"
        '
        'tbCd
        '
        Me.tbCd.Location = New System.Drawing.Point(104, 120)
        Me.tbCd.Name = "tbCd"
        Me.tbCd.Size = New System.Drawing.Size(64, 20)
        Me.tbCd.TabIndex = 7
        Me.tbCd.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Cutter Dia."
        '
        'btnCircle
        '
        Me.btnCircle.Location = New System.Drawing.Point(16, 152)
        Me.btnCircle.Name = "btnCircle"
        Me.btnCircle.Size = New System.Drawing.Size(144, 23)
        Me.btnCircle.TabIndex = 8
        Me.btnCircle.Text = "Create Circle"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(176, 182)
        Me.Controls.Add(Me.btnCircle)
        Me.Controls.Add(Me.tbCd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbRad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbY)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbX)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Circle"
        Me.ResumeLayout(False)

    End Sub

End Class
