<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblInfoText = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.mnuFileContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.lblWidth = New System.Windows.Forms.Label
        Me.lblHeight = New System.Windows.Forms.Label
        Me.nudWidth = New System.Windows.Forms.NumericUpDown
        Me.nudHeight = New System.Windows.Forms.NumericUpDown
        Me.lblSavePath = New System.Windows.Forms.Label
        Me.txtPath = New System.Windows.Forms.TextBox
        Me.mnuFolderContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelect2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen2 = New System.Windows.Forms.ToolStripMenuItem
        Me.lblPrefix = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.panFile = New System.Windows.Forms.StatusBarPanel
        Me.panSize = New System.Windows.Forms.StatusBarPanel
        Me.panWidth = New System.Windows.Forms.StatusBarPanel
        Me.panHeight = New System.Windows.Forms.StatusBarPanel
        Me.panFrames = New System.Windows.Forms.StatusBarPanel
        Me.cmbExt = New System.Windows.Forms.ComboBox
        Me.tipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.barMain = New System.Windows.Forms.ProgressBar
        Me.lblDropHere = New System.Windows.Forms.Label
        Me.optLines = New System.Windows.Forms.RadioButton
        Me.optColumns = New System.Windows.Forms.RadioButton
        Me.optFrameSize = New System.Windows.Forms.RadioButton
        Me.optFramesNum = New System.Windows.Forms.RadioButton
        Me.cmdCalc = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdStart = New System.Windows.Forms.Button
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.cmdBrowseForFolder = New System.Windows.Forms.Button
        Me.cmdBrowseForFile = New System.Windows.Forms.Button
        Me.chkCustom = New System.Windows.Forms.CheckBox
        Me.nudStart = New System.Windows.Forms.NumericUpDown
        Me.nudEnd = New System.Windows.Forms.NumericUpDown
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelect3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSelect4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuShowCalc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMail = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuShowHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.lblNamingOptions = New System.Windows.Forms.Label
        Me.lblMode = New System.Windows.Forms.Label
        Me.panMode = New System.Windows.Forms.Panel
        Me.fraFramesNum = New System.Windows.Forms.GroupBox
        Me.fraFrameSize = New System.Windows.Forms.GroupBox
        Me.lblWidth2 = New System.Windows.Forms.Label
        Me.nudWidth2 = New System.Windows.Forms.NumericUpDown
        Me.lblHeight2 = New System.Windows.Forms.Label
        Me.nudHeight2 = New System.Windows.Forms.NumericUpDown
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lblTo = New System.Windows.Forms.Label
        Me.fraCustom = New System.Windows.Forms.GroupBox
        Me.mnuFileContext.SuspendLayout()
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuFolderContext.SuspendLayout()
        CType(Me.panFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panFrames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.panMode.SuspendLayout()
        Me.fraFramesNum.SuspendLayout()
        Me.fraFrameSize.SuspendLayout()
        CType(Me.nudWidth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHeight2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCustom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblInfoText
        '
        Me.lblInfoText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfoText.Location = New System.Drawing.Point(8, 24)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(545, 56)
        Me.lblInfoText.TabIndex = 0
        Me.lblInfoText.Text = resources.GetString("lblInfoText.Text")
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Location = New System.Drawing.Point(8, 88)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(67, 13)
        Me.lblFileName.TabIndex = 1
        Me.lblFileName.Text = "Имя файла:"
        '
        'txtFile
        '
        Me.txtFile.AllowDrop = True
        Me.txtFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtFile.ContextMenuStrip = Me.mnuFileContext
        Me.txtFile.Location = New System.Drawing.Point(152, 88)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(330, 20)
        Me.txtFile.TabIndex = 2
        '
        'mnuFileContext
        '
        Me.mnuFileContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelect, Me.mnuOpen})
        Me.mnuFileContext.Name = "mnuContext"
        Me.mnuFileContext.Size = New System.Drawing.Size(132, 48)
        '
        'mnuSelect
        '
        Me.mnuSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuSelect.Image = My.Resources.Resources.Browse
        Me.mnuSelect.Name = "mnuSelect"
        Me.mnuSelect.Size = New System.Drawing.Size(131, 22)
        Me.mnuSelect.Text = "Выбрать"
        '
        'mnuOpen
        '
        Me.mnuOpen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuOpen.Image = My.Resources.Resources.Run
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(131, 22)
        Me.mnuOpen.Text = "Открыть"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Location = New System.Drawing.Point(8, 19)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(125, 13)
        Me.lblWidth.TabIndex = 4
        Me.lblWidth.Text = "Количество по ширине:"
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(8, 43)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(127, 13)
        Me.lblHeight.TabIndex = 5
        Me.lblHeight.Text = "Количество по  высоте:"
        '
        'nudWidth
        '
        Me.nudWidth.Location = New System.Drawing.Point(136, 16)
        Me.nudWidth.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.nudWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWidth.Name = "nudWidth"
        Me.nudWidth.Size = New System.Drawing.Size(72, 20)
        Me.nudWidth.TabIndex = 6
        Me.tipMain.SetToolTip(Me.nudWidth, "Количество кадров по ширине")
        Me.nudWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudHeight
        '
        Me.nudHeight.Location = New System.Drawing.Point(136, 40)
        Me.nudHeight.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.nudHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudHeight.Name = "nudHeight"
        Me.nudHeight.Size = New System.Drawing.Size(72, 20)
        Me.nudHeight.TabIndex = 7
        Me.tipMain.SetToolTip(Me.nudHeight, "Количество кадров по высоте")
        Me.nudHeight.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblSavePath
        '
        Me.lblSavePath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSavePath.AutoSize = True
        Me.lblSavePath.Location = New System.Drawing.Point(8, 289)
        Me.lblSavePath.Name = "lblSavePath"
        Me.lblSavePath.Size = New System.Drawing.Size(135, 13)
        Me.lblSavePath.TabIndex = 8
        Me.lblSavePath.Text = "Путь сохранения кадров:"
        '
        'txtPath
        '
        Me.txtPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPath.BackColor = System.Drawing.SystemColors.Window
        Me.txtPath.ContextMenuStrip = Me.mnuFolderContext
        Me.txtPath.Location = New System.Drawing.Point(152, 289)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(330, 20)
        Me.txtPath.TabIndex = 10
        Me.tipMain.SetToolTip(Me.txtPath, "Путь к папке, в которую будут сохраняться ''обрезки''" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Сюда можно дважды кликнуть")
        '
        'mnuFolderContext
        '
        Me.mnuFolderContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelect2, Me.mnuOpen2})
        Me.mnuFolderContext.Name = "ContextMenuStrip1"
        Me.mnuFolderContext.Size = New System.Drawing.Size(132, 48)
        '
        'mnuSelect2
        '
        Me.mnuSelect2.Image = My.Resources.Resources.Browse
        Me.mnuSelect2.Name = "mnuSelect2"
        Me.mnuSelect2.Size = New System.Drawing.Size(131, 22)
        Me.mnuSelect2.Text = "Выбрать"
        '
        'mnuOpen2
        '
        Me.mnuOpen2.Image = My.Resources.Resources.FolderOpen
        Me.mnuOpen2.Name = "mnuOpen2"
        Me.mnuOpen2.Size = New System.Drawing.Size(131, 22)
        Me.mnuOpen2.Text = "Открыть"
        '
        'lblPrefix
        '
        Me.lblPrefix.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPrefix.AutoSize = True
        Me.lblPrefix.Location = New System.Drawing.Point(8, 313)
        Me.lblPrefix.Name = "lblPrefix"
        Me.lblPrefix.Size = New System.Drawing.Size(94, 13)
        Me.lblPrefix.TabIndex = 11
        Me.lblPrefix.Text = "Имя для файлов:"
        '
        'txtPrefix
        '
        Me.txtPrefix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrefix.Location = New System.Drawing.Point(152, 313)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(330, 20)
        Me.txtPrefix.TabIndex = 13
        Me.tipMain.SetToolTip(Me.txtPrefix, "Имя, которое будет составлять основу имен" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "созданных файлов, например, если в этом" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "поле ''Имя_'', то файлы будут назв" & _
                "аны:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Имя_01, Имя_02, Имя_03 и т.д" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Это поле можно оставить пустым")
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 376)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.panFile, Me.panSize, Me.panWidth, Me.panHeight, Me.panFrames})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(556, 22)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 18
        Me.StatusBar1.Text = "Степан лучший!"
        '
        'panFile
        '
        Me.panFile.Name = "panFile"
        Me.panFile.Text = "Файл: -"
        '
        'panSize
        '
        Me.panSize.Name = "panSize"
        Me.panSize.Text = "Размеры: -"
        Me.panSize.Width = 120
        '
        'panWidth
        '
        Me.panWidth.Name = "panWidth"
        Me.panWidth.Text = "По ширине: -"
        '
        'panHeight
        '
        Me.panHeight.Name = "panHeight"
        Me.panHeight.Text = "По высоте: -"
        '
        'panFrames
        '
        Me.panFrames.Name = "panFrames"
        Me.panFrames.Text = "Всего кадров: -"
        Me.panFrames.Width = 110
        '
        'cmbExt
        '
        Me.cmbExt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbExt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExt.FormattingEnabled = True
        Me.cmbExt.Location = New System.Drawing.Point(490, 313)
        Me.cmbExt.Name = "cmbExt"
        Me.cmbExt.Size = New System.Drawing.Size(56, 21)
        Me.cmbExt.TabIndex = 14
        Me.tipMain.SetToolTip(Me.cmbExt, resources.GetString("cmbExt.ToolTip"))
        '
        'tipMain
        '
        Me.tipMain.AutomaticDelay = 1000
        Me.tipMain.IsBalloon = True
        Me.tipMain.ShowAlways = True
        Me.tipMain.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tipMain.ToolTipTitle = "Информация"
        '
        'barMain
        '
        Me.barMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.barMain.Location = New System.Drawing.Point(152, 346)
        Me.barMain.Name = "barMain"
        Me.barMain.Size = New System.Drawing.Size(122, 18)
        Me.barMain.TabIndex = 16
        Me.tipMain.SetToolTip(Me.barMain, "Прогресс операции")
        '
        'lblDropHere
        '
        Me.lblDropHere.AllowDrop = True
        Me.lblDropHere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDropHere.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblDropHere.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDropHere.Location = New System.Drawing.Point(328, 112)
        Me.lblDropHere.Name = "lblDropHere"
        Me.lblDropHere.Size = New System.Drawing.Size(216, 88)
        Me.lblDropHere.TabIndex = 19
        Me.lblDropHere.Text = "(Сюда можно перетащить файл для разрезания)"
        Me.lblDropHere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tipMain.SetToolTip(Me.lblDropHere, "Сюда можно перетащить файл для разрезания!")
        '
        'optLines
        '
        Me.optLines.AutoSize = True
        Me.optLines.Checked = True
        Me.optLines.Location = New System.Drawing.Point(152, 160)
        Me.optLines.Name = "optLines"
        Me.optLines.Size = New System.Drawing.Size(162, 17)
        Me.optLines.TabIndex = 8
        Me.optLines.TabStop = True
        Me.optLines.Text = "Слева направо (построчно)"
        Me.tipMain.SetToolTip(Me.optLines, "Файл будет резаться слева направо, строка" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "за строкой")
        Me.optLines.UseVisualStyleBackColor = True
        '
        'optColumns
        '
        Me.optColumns.AutoSize = True
        Me.optColumns.Location = New System.Drawing.Point(152, 177)
        Me.optColumns.Name = "optColumns"
        Me.optColumns.Size = New System.Drawing.Size(160, 17)
        Me.optColumns.TabIndex = 9
        Me.optColumns.Text = "Сверху вниз (по столбцам)"
        Me.tipMain.SetToolTip(Me.optColumns, "Файл будет резаться сверху вниз, столбец" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "за столбцом")
        Me.optColumns.UseVisualStyleBackColor = True
        '
        'optFrameSize
        '
        Me.optFrameSize.AutoSize = True
        Me.optFrameSize.Location = New System.Drawing.Point(0, 16)
        Me.optFrameSize.Name = "optFrameSize"
        Me.optFrameSize.Size = New System.Drawing.Size(148, 17)
        Me.optFrameSize.TabIndex = 1
        Me.optFrameSize.Text = "Указать размер кадров"
        Me.tipMain.SetToolTip(Me.optFrameSize, "Изображение будет разбито на секции указанногоразмера" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Нецелые секци" & _
                "и будут увеличены до требуемого размера")
        Me.optFrameSize.UseVisualStyleBackColor = True
        '
        'optFramesNum
        '
        Me.optFramesNum.AutoSize = True
        Me.optFramesNum.Checked = True
        Me.optFramesNum.Location = New System.Drawing.Point(0, 0)
        Me.optFramesNum.Name = "optFramesNum"
        Me.optFramesNum.Size = New System.Drawing.Size(168, 17)
        Me.optFramesNum.TabIndex = 0
        Me.optFramesNum.TabStop = True
        Me.optFramesNum.Text = "Указать количество кадров"
        Me.tipMain.SetToolTip(Me.optFramesNum, "По горизонтали и вертикали изображение будет" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "разрезано на указанное чи" & _
                "сло кадров")
        Me.optFramesNum.UseVisualStyleBackColor = True
        '
        'cmdCalc
        '
        Me.cmdCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCalc.Image = My.Resources.Resources.Calc
        Me.cmdCalc.Location = New System.Drawing.Point(520, 4)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(32, 24)
        Me.cmdCalc.TabIndex = 21
        Me.tipMain.SetToolTip(Me.cmdCalc, "Запуск стандартного калькулятора Windows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Это так, на всякий случай")
        Me.cmdCalc.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Image = My.Resources.Resources.IconClose
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdExit.Location = New System.Drawing.Point(418, 343)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(128, 25)
        Me.cmdExit.TabIndex = 18
        Me.cmdExit.Text = "Выход"
        Me.tipMain.SetToolTip(Me.cmdExit, "Завершение работы приложения")
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdStart
        '
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.Image = My.Resources.Resources.Run
        Me.cmdStart.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdStart.Location = New System.Drawing.Point(282, 343)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(128, 25)
        Me.cmdStart.TabIndex = 17
        Me.cmdStart.Text = "Начать"
        Me.tipMain.SetToolTip(Me.cmdStart, "Начало процесса")
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdAbout
        '
        Me.cmdAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAbout.Cursor = System.Windows.Forms.Cursors.Help
        Me.cmdAbout.Image = My.Resources.Resources.Help
        Me.cmdAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAbout.Location = New System.Drawing.Point(8, 343)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(136, 25)
        Me.cmdAbout.TabIndex = 15
        Me.cmdAbout.Text = "О программе ..."
        Me.tipMain.SetToolTip(Me.cmdAbout, "Просмотр информации о программе")
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'cmdBrowseForFolder
        '
        Me.cmdBrowseForFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBrowseForFolder.Image = My.Resources.Resources.Browse
        Me.cmdBrowseForFolder.Location = New System.Drawing.Point(490, 288)
        Me.cmdBrowseForFolder.Name = "cmdBrowseForFolder"
        Me.cmdBrowseForFolder.Size = New System.Drawing.Size(56, 22)
        Me.cmdBrowseForFolder.TabIndex = 12
        Me.tipMain.SetToolTip(Me.cmdBrowseForFolder, "Выбор папки для сохранения")
        Me.cmdBrowseForFolder.UseVisualStyleBackColor = True
        '
        'cmdBrowseForFile
        '
        Me.cmdBrowseForFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBrowseForFile.Image = My.Resources.Resources.Browse
        Me.cmdBrowseForFile.Location = New System.Drawing.Point(490, 87)
        Me.cmdBrowseForFile.Name = "cmdBrowseForFile"
        Me.cmdBrowseForFile.Size = New System.Drawing.Size(56, 22)
        Me.cmdBrowseForFile.TabIndex = 3
        Me.tipMain.SetToolTip(Me.cmdBrowseForFile, "Выбор исходного файла для разрезания")
        Me.cmdBrowseForFile.UseVisualStyleBackColor = True
        '
        'chkCustom
        '
        Me.chkCustom.AutoSize = True
        Me.chkCustom.Location = New System.Drawing.Point(464, 207)
        Me.chkCustom.Name = "chkCustom"
        Me.chkCustom.Size = New System.Drawing.Size(63, 17)
        Me.chkCustom.TabIndex = 27
        Me.chkCustom.Text = "Только"
        Me.tipMain.SetToolTip(Me.chkCustom, "Будут только кадры с номерами, входящими в" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "данный диапазон")
        Me.chkCustom.UseVisualStyleBackColor = True
        Me.chkCustom.Visible = False
        '
        'nudStart
        '
        Me.nudStart.Location = New System.Drawing.Point(32, 16)
        Me.nudStart.Name = "nudStart"
        Me.nudStart.Size = New System.Drawing.Size(48, 20)
        Me.nudStart.TabIndex = 28
        Me.tipMain.SetToolTip(Me.nudStart, "Номер первого сохраняемого кадра")
        Me.nudStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudEnd
        '
        Me.nudEnd.Location = New System.Drawing.Point(32, 40)
        Me.nudEnd.Name = "nudEnd"
        Me.nudEnd.Size = New System.Drawing.Size(48, 20)
        Me.nudEnd.TabIndex = 30
        Me.tipMain.SetToolTip(Me.nudEnd, "Номер последнего сохраняемого кадра")
        Me.nudEnd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(556, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelect3, Me.mnuOpen3, Me.mnuSeparator, Me.mnuSelect4, Me.mnuOpen4, Me.mnuSeparator2, Me.mnuShowCalc, Me.mnuSeparator4, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(45, 20)
        Me.mnuFile.Text = "Файл"
        '
        'mnuSelect3
        '
        Me.mnuSelect3.Image = My.Resources.Resources.Browse
        Me.mnuSelect3.Name = "mnuSelect3"
        Me.mnuSelect3.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuSelect3.Size = New System.Drawing.Size(220, 22)
        Me.mnuSelect3.Text = "Выбор файла"
        '
        'mnuOpen3
        '
        Me.mnuOpen3.Image = My.Resources.Resources.Run
        Me.mnuOpen3.Name = "mnuOpen3"
        Me.mnuOpen3.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnuOpen3.Size = New System.Drawing.Size(220, 22)
        Me.mnuOpen3.Text = "Просмотр файла"
        '
        'mnuSeparator
        '
        Me.mnuSeparator.Name = "mnuSeparator"
        Me.mnuSeparator.Size = New System.Drawing.Size(217, 6)
        '
        'mnuSelect4
        '
        Me.mnuSelect4.Image = My.Resources.Resources.Browse
        Me.mnuSelect4.Name = "mnuSelect4"
        Me.mnuSelect4.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuSelect4.Size = New System.Drawing.Size(220, 22)
        Me.mnuSelect4.Text = "Выбор папки"
        '
        'mnuOpen4
        '
        Me.mnuOpen4.Image = My.Resources.Resources.FolderOpen
        Me.mnuOpen4.Name = "mnuOpen4"
        Me.mnuOpen4.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuOpen4.Size = New System.Drawing.Size(220, 22)
        Me.mnuOpen4.Text = "Просмотр папки"
        '
        'mnuSeparator2
        '
        Me.mnuSeparator2.Name = "mnuSeparator2"
        Me.mnuSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'mnuShowCalc
        '
        Me.mnuShowCalc.Image = My.Resources.Resources.Calc
        Me.mnuShowCalc.Name = "mnuShowCalc"
        Me.mnuShowCalc.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mnuShowCalc.Size = New System.Drawing.Size(220, 22)
        Me.mnuShowCalc.Text = "Открыть Калькулятор"
        '
        'mnuSeparator4
        '
        Me.mnuSeparator4.Name = "mnuSeparator4"
        Me.mnuSeparator4.Size = New System.Drawing.Size(217, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Image = My.Resources.Resources.IconClose
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(220, 22)
        Me.mnuExit.Text = "Выход"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMail, Me.mnuSeparator3, Me.mnuShowHelp, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(62, 20)
        Me.mnuHelp.Text = "Справка"
        '
        'mnuMail
        '
        Me.mnuMail.Image = My.Resources.Resources.Mail
        Me.mnuMail.Name = "mnuMail"
        Me.mnuMail.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuMail.Size = New System.Drawing.Size(198, 22)
        Me.mnuMail.Text = "Написать E-Mail"
        '
        'mnuSeparator3
        '
        Me.mnuSeparator3.Name = "mnuSeparator3"
        Me.mnuSeparator3.Size = New System.Drawing.Size(195, 6)
        '
        'mnuShowHelp
        '
        Me.mnuShowHelp.Name = "mnuShowHelp"
        Me.mnuShowHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuShowHelp.Size = New System.Drawing.Size(198, 22)
        Me.mnuShowHelp.Text = "Справка"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = My.Resources.Resources.Help
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuAbout.Size = New System.Drawing.Size(198, 22)
        Me.mnuAbout.Text = "О программе"
        '
        'lblNamingOptions
        '
        Me.lblNamingOptions.AutoSize = True
        Me.lblNamingOptions.Location = New System.Drawing.Point(8, 160)
        Me.lblNamingOptions.Name = "lblNamingOptions"
        Me.lblNamingOptions.Size = New System.Drawing.Size(117, 13)
        Me.lblNamingOptions.TabIndex = 10
        Me.lblNamingOptions.Text = "Нумерация картинок:"
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Location = New System.Drawing.Point(8, 120)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(108, 13)
        Me.lblMode.TabIndex = 22
        Me.lblMode.Text = "Режим разрезания:"
        '
        'panMode
        '
        Me.panMode.Controls.Add(Me.optFrameSize)
        Me.panMode.Controls.Add(Me.optFramesNum)
        Me.panMode.Location = New System.Drawing.Point(152, 112)
        Me.panMode.Name = "panMode"
        Me.panMode.Size = New System.Drawing.Size(168, 32)
        Me.panMode.TabIndex = 23
        '
        'fraFramesNum
        '
        Me.fraFramesNum.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.fraFramesNum.Controls.Add(Me.lblWidth)
        Me.fraFramesNum.Controls.Add(Me.lblHeight)
        Me.fraFramesNum.Controls.Add(Me.nudWidth)
        Me.fraFramesNum.Controls.Add(Me.nudHeight)
        Me.fraFramesNum.Location = New System.Drawing.Point(8, 208)
        Me.fraFramesNum.Name = "fraFramesNum"
        Me.fraFramesNum.Size = New System.Drawing.Size(216, 72)
        Me.fraFramesNum.TabIndex = 24
        Me.fraFramesNum.TabStop = False
        Me.fraFramesNum.Text = "Количество кадров"
        '
        'fraFrameSize
        '
        Me.fraFrameSize.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.fraFrameSize.Controls.Add(Me.lblWidth2)
        Me.fraFrameSize.Controls.Add(Me.nudWidth2)
        Me.fraFrameSize.Controls.Add(Me.lblHeight2)
        Me.fraFrameSize.Controls.Add(Me.nudHeight2)
        Me.fraFrameSize.Enabled = False
        Me.fraFrameSize.Location = New System.Drawing.Point(232, 208)
        Me.fraFrameSize.Name = "fraFrameSize"
        Me.fraFrameSize.Size = New System.Drawing.Size(216, 72)
        Me.fraFrameSize.TabIndex = 25
        Me.fraFrameSize.TabStop = False
        Me.fraFrameSize.Text = "Размеры кадра [пикс.]"
        '
        'lblWidth2
        '
        Me.lblWidth2.AutoSize = True
        Me.lblWidth2.Location = New System.Drawing.Point(8, 19)
        Me.lblWidth2.Name = "lblWidth2"
        Me.lblWidth2.Size = New System.Drawing.Size(105, 13)
        Me.lblWidth2.TabIndex = 4
        Me.lblWidth2.Text = "Размер по ширине:"
        '
        'nudWidth2
        '
        Me.nudWidth2.Location = New System.Drawing.Point(136, 16)
        Me.nudWidth2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.nudWidth2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWidth2.Name = "nudWidth2"
        Me.nudWidth2.Size = New System.Drawing.Size(72, 20)
        Me.nudWidth2.TabIndex = 6
        Me.nudWidth2.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'lblHeight2
        '
        Me.lblHeight2.AutoSize = True
        Me.lblHeight2.Location = New System.Drawing.Point(8, 43)
        Me.lblHeight2.Name = "lblHeight2"
        Me.lblHeight2.Size = New System.Drawing.Size(107, 13)
        Me.lblHeight2.TabIndex = 5
        Me.lblHeight2.Text = "Размер по  высоте:"
        '
        'nudHeight2
        '
        Me.nudHeight2.Location = New System.Drawing.Point(136, 40)
        Me.nudHeight2.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.nudHeight2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudHeight2.Name = "nudHeight2"
        Me.nudHeight2.Size = New System.Drawing.Size(72, 20)
        Me.nudHeight2.TabIndex = 7
        Me.nudHeight2.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'picPreview
        '
        Me.picPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPreview.Location = New System.Drawing.Point(112, 88)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(32, 32)
        Me.picPreview.TabIndex = 26
        Me.picPreview.TabStop = False
        Me.picPreview.Visible = False
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Location = New System.Drawing.Point(8, 19)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(17, 13)
        Me.lblFrom.TabIndex = 29
        Me.lblFrom.Text = "С:"
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(8, 43)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(24, 13)
        Me.lblTo.TabIndex = 8
        Me.lblTo.Text = "По:"
        '
        'fraCustom
        '
        Me.fraCustom.Controls.Add(Me.nudStart)
        Me.fraCustom.Controls.Add(Me.nudEnd)
        Me.fraCustom.Controls.Add(Me.lblTo)
        Me.fraCustom.Controls.Add(Me.lblFrom)
        Me.fraCustom.Enabled = False
        Me.fraCustom.Location = New System.Drawing.Point(456, 208)
        Me.fraCustom.Name = "fraCustom"
        Me.fraCustom.Size = New System.Drawing.Size(88, 72)
        Me.fraCustom.TabIndex = 31
        Me.fraCustom.TabStop = False
        Me.fraCustom.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 398)
        Me.Controls.Add(Me.chkCustom)
        Me.Controls.Add(Me.fraCustom)
        Me.Controls.Add(Me.picPreview)
        Me.Controls.Add(Me.panMode)
        Me.Controls.Add(Me.lblMode)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.lblDropHere)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cmbExt)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.barMain)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.lblPrefix)
        Me.Controls.Add(Me.fraFrameSize)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdBrowseForFolder)
        Me.Controls.Add(Me.fraFramesNum)
        Me.Controls.Add(Me.optLines)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.lblSavePath)
        Me.Controls.Add(Me.cmdBrowseForFile)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.lblNamingOptions)
        Me.Controls.Add(Me.optColumns)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(562, 429)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Разрезание картинок - GALDELIX Bitmap Cutter v1.3"
        Me.mnuFileContext.ResumeLayout(False)
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuFolderContext.ResumeLayout(False)
        CType(Me.panFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panFrames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.panMode.ResumeLayout(False)
        Me.panMode.PerformLayout()
        Me.fraFramesNum.ResumeLayout(False)
        Me.fraFramesNum.PerformLayout()
        Me.fraFrameSize.ResumeLayout(False)
        Me.fraFrameSize.PerformLayout()
        CType(Me.nudWidth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHeight2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCustom.ResumeLayout(False)
        Me.fraCustom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfoText As System.Windows.Forms.Label
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseForFile As System.Windows.Forms.Button
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents nudWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSavePath As System.Windows.Forms.Label
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseForFolder As System.Windows.Forms.Button
    Friend WithEvents lblPrefix As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents panFile As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panSize As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panWidth As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panHeight As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panFrames As System.Windows.Forms.StatusBarPanel
    Friend WithEvents cmbExt As System.Windows.Forms.ComboBox
    Friend WithEvents tipMain As System.Windows.Forms.ToolTip
    Friend WithEvents barMain As System.Windows.Forms.ProgressBar
    Friend WithEvents lblDropHere As System.Windows.Forms.Label
    Friend WithEvents mnuFileContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFolderContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelect2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelect3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSelect4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNamingOptions As System.Windows.Forms.Label
    Friend WithEvents optLines As System.Windows.Forms.RadioButton
    Friend WithEvents optColumns As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents mnuShowCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents panMode As System.Windows.Forms.Panel
    Friend WithEvents optFrameSize As System.Windows.Forms.RadioButton
    Friend WithEvents optFramesNum As System.Windows.Forms.RadioButton
    Friend WithEvents fraFramesNum As System.Windows.Forms.GroupBox
    Friend WithEvents fraFrameSize As System.Windows.Forms.GroupBox
    Friend WithEvents lblWidth2 As System.Windows.Forms.Label
    Friend WithEvents nudWidth2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeight2 As System.Windows.Forms.Label
    Friend WithEvents nudHeight2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents mnuShowHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkCustom As System.Windows.Forms.CheckBox
    Friend WithEvents nudStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents nudEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents fraCustom As System.Windows.Forms.GroupBox

End Class
