<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnimGradLabel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.tmrAnimateLogo = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'tmrAnimateLogo
        '
        Me.tmrAnimateLogo.Enabled = True
        Me.tmrAnimateLogo.Interval = 15
        '
        'AnimGradLabel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "AnimGradLabel"
        Me.Size = New System.Drawing.Size(317, 192)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrAnimateLogo As System.Windows.Forms.Timer

End Class
