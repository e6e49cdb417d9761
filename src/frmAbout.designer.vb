<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblFormats = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblWriteTo = New System.Windows.Forms.Label()
        Me.lblMailMe = New System.Windows.Forms.LinkLabel()
        Me.lblVistiTheSite = New System.Windows.Forms.Label()
        Me.lblWeb = New System.Windows.Forms.LinkLabel()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.lblLogo = New AlnoTix.AnimGradLabel()
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(384, 40)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(28, 13)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "v1.3"
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescription.Location = New System.Drawing.Point(16, 56)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(392, 56)
        Me.lblDescription.TabIndex = 2
        Me.lblDescription.Text = resources.GetString("lblDescription.Text")
        '
        'lblFormats
        '
        Me.lblFormats.AutoSize = True
        Me.lblFormats.Location = New System.Drawing.Point(32, 112)
        Me.lblFormats.Name = "lblFormats"
        Me.lblFormats.Size = New System.Drawing.Size(344, 65)
        Me.lblFormats.TabIndex = 3
        Me.lblFormats.Text = resources.GetString("lblFormats.Text")
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(16, 184)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(154, 13)
        Me.lblCopyright.TabIndex = 5
        Me.lblCopyright.Text = "Copyright 2006-2007, John Smith (JS)"
        '
        'lblWriteTo
        '
        Me.lblWriteTo.AutoSize = True
        Me.lblWriteTo.Location = New System.Drawing.Point(32, 200)
        Me.lblWriteTo.Name = "lblWriteTo"
        Me.lblWriteTo.Size = New System.Drawing.Size(363, 13)
        Me.lblWriteTo.TabIndex = 6
        Me.lblWriteTo.Text = "Напишите (что угодно - предложения, благодарность, критику и т. д. ):"
        '
        'lblMailMe
        '
        Me.lblMailMe.AutoSize = True
        Me.lblMailMe.Location = New System.Drawing.Point(48, 216)
        Me.lblMailMe.Name = "lblMailMe"
        Me.lblMailMe.Size = New System.Drawing.Size(63, 13)
        Me.lblMailMe.TabIndex = 7
        Me.lblMailMe.TabStop = True
        Me.lblMailMe.Text = "author@mail.example"
        '
        'lblVistiTheSite
        '
        Me.lblVistiTheSite.AutoSize = True
        Me.lblVistiTheSite.Location = New System.Drawing.Point(32, 232)
        Me.lblVistiTheSite.Name = "lblVistiTheSite"
        Me.lblVistiTheSite.Size = New System.Drawing.Size(206, 13)
        Me.lblVistiTheSite.TabIndex = 8
        Me.lblVistiTheSite.Text = "Эта и другие мои программы на сайте:"
        '
        'lblWeb
        '
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Location = New System.Drawing.Point(48, 248)
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.Size = New System.Drawing.Size(101, 13)
        Me.lblWeb.TabIndex = 9
        Me.lblWeb.TabStop = True
        Me.lblWeb.Text = "progsite.example"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOk.Image = Global.AlnoTix.My.Resources.Resources.IconOk
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.Location = New System.Drawing.Point(320, 250)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(91, 25)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'lblLogo
        '
        Me.lblLogo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLogo.FirstColor = System.Drawing.Color.Bisque
        Me.lblLogo.Font = New System.Drawing.Font("Arial Black", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLogo.Location = New System.Drawing.Point(8, 8)
        Me.lblLogo.Margin = New System.Windows.Forms.Padding(14, 12, 14, 12)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.SecondColor = System.Drawing.Color.Goldenrod
        Me.lblLogo.Size = New System.Drawing.Size(400, 40)
        Me.lblLogo.TabIndex = 0
        Me.lblLogo.TextStrAlign = AlnoTix.AnimGradLabel.align.Center
        Me.lblLogo.TextString = "GALDELIX Bitmap Cutter"
        Me.lblLogo.TimerInterval = "15"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 281)
        Me.Controls.Add(Me.lblWeb)
        Me.Controls.Add(Me.lblVistiTheSite)
        Me.Controls.Add(Me.lblMailMe)
        Me.Controls.Add(Me.lblWriteTo)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.lblFormats)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "О программе GALDELIX Bitmap Cutter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLogo As AlnoTix.AnimGradLabel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblFormats As System.Windows.Forms.Label
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblWriteTo As System.Windows.Forms.Label
    Friend WithEvents lblMailMe As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVistiTheSite As System.Windows.Forms.Label
    Friend WithEvents lblWeb As System.Windows.Forms.LinkLabel
End Class
