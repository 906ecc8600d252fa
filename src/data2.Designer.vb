<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class data2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Save = New System.Windows.Forms.Label()
        Me.Temp = New System.Windows.Forms.Label()
        Me.Path = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Good = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(337, 275)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(337, 327)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'Save
        '
        Me.Save.AutoSize = True
        Me.Save.Location = New System.Drawing.Point(337, 224)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(32, 13)
        Me.Save.TabIndex = 2
        Me.Save.Text = "Save"
        '
        'Temp
        '
        Me.Temp.AutoSize = True
        Me.Temp.Location = New System.Drawing.Point(500, 290)
        Me.Temp.Name = "Temp"
        Me.Temp.Size = New System.Drawing.Size(39, 13)
        Me.Temp.TabIndex = 3
        Me.Temp.Text = "Label3"
        '
        'Path
        '
        Me.Path.AutoSize = True
        Me.Path.Location = New System.Drawing.Point(460, 361)
        Me.Path.Name = "Path"
        Me.Path.Size = New System.Drawing.Size(29, 13)
        Me.Path.TabIndex = 4
        Me.Path.Text = "Path"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(337, 373)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Label3"
        '
        'Good
        '
        Me.Good.AutoSize = True
        Me.Good.Location = New System.Drawing.Point(575, 102)
        Me.Good.Name = "Good"
        Me.Good.Size = New System.Drawing.Size(19, 13)
        Me.Good.TabIndex = 6
        Me.Good.Text = "no"
        '
        'data2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Good)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Path)
        Me.Controls.Add(Me.Temp)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "data2"
        Me.Text = "data2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Save As System.Windows.Forms.Label
    Friend WithEvents Temp As System.Windows.Forms.Label
    Friend WithEvents Path As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Good As System.Windows.Forms.Label
End Class
