<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblAboutProg = New System.Windows.Forms.Label()
        Me.lblbFunctions = New System.Windows.Forms.Label()
        Me.lblHotkeysAndTriks = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(526, 24)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Назначение, функции программы и горячие клавиши:"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAboutProg
        '
        Me.lblAboutProg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAboutProg.Location = New System.Drawing.Point(8, 32)
        Me.lblAboutProg.Name = "lblAboutProg"
        Me.lblAboutProg.Size = New System.Drawing.Size(510, 48)
        Me.lblAboutProg.TabIndex = 1
        Me.lblAboutProg.Text = resources.GetString("lblAboutProg.Text")
        '
        'lblbFunctions
        '
        Me.lblbFunctions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblbFunctions.Location = New System.Drawing.Point(8, 80)
        Me.lblbFunctions.Name = "lblbFunctions"
        Me.lblbFunctions.Size = New System.Drawing.Size(510, 160)
        Me.lblbFunctions.TabIndex = 2
        Me.lblbFunctions.Text = resources.GetString("lblbFunctions.Text")
        '
        'lblHotkeysAndTriks
        '
        Me.lblHotkeysAndTriks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHotkeysAndTriks.Location = New System.Drawing.Point(8, 248)
        Me.lblHotkeysAndTriks.Name = "lblHotkeysAndTriks"
        Me.lblHotkeysAndTriks.Size = New System.Drawing.Size(510, 32)
        Me.lblHotkeysAndTriks.TabIndex = 3
        Me.lblHotkeysAndTriks.Text = "Также программой поддерживается использование клавиатуры для ускорения и упрощени" & _
            "я работы, которые можно посмотреть в главном меню программы"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOk.Location = New System.Drawing.Point(227, 289)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(72, 24)
        Me.cmdOk.TabIndex = 5
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'frmHelp
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdOk
        Me.ClientSize = New System.Drawing.Size(526, 318)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.lblHotkeysAndTriks)
        Me.Controls.Add(Me.lblbFunctions)
        Me.Controls.Add(Me.lblAboutProg)
        Me.Controls.Add(Me.lblHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmHelp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Справка"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblAboutProg As System.Windows.Forms.Label
    Friend WithEvents lblbFunctions As System.Windows.Forms.Label
    Friend WithEvents lblHotkeysAndTriks As System.Windows.Forms.Label
    Friend WithEvents cmdOk As System.Windows.Forms.Button
End Class
