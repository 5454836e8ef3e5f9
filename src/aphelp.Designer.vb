<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aphelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(6)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File > Load ROM: open the Debug ROM (big endian, 80 37). File > Recent opens the last one." & vbCrLf & vbCrLf & _
            "Levels > Test Levels: choose a room. The room's picture shows the actor and Link at their start places." & vbCrLf & vbCrLf & _
            "W / A / S / D: move the actor up, left, down and right." & vbCrLf & _
            "I / J / K / L: move Link up, left, down and right." & vbCrLf & _
            "F: turn Link (his spin is shown as Link Spin)." & vbCrLf & _
            "The walls of the room stop both." & vbCrLf & vbCrLf & _
            "Y Actor and Y Link: type a height, or use the arrow buttons to raise or lower it by 20 (from -32768 to 32767)." & vbCrLf & vbCrLf & _
            "Save Changes: write the actor's X, Y and Z and Link's X, Y, Z and spin into the ROM." & vbCrLf & _
            "Reset Grid: put both back at the room's start values."
        '
        'aphelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 260)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "aphelp"
        Me.Text = "Actor Positioner Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
