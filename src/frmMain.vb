' Cuts a chosen picture into a grid of frames and saves each frame as a numbered file in a chosen
' folder, all from one window. The picture comes from a file dialog, drag and drop or the first
' command-line argument, and ExtractFileInfo stores its path and caps the numeric inputs at its
' pixel size. The start handler checks the inputs and disables the controls. It then walks the
' grid either by frame count, where each frame reloads the file, or by frame size, where the
' picture is padded once to a whole multiple. Each cell goes to a CreateAndSave overload and then
' to SaveBitmap. The progress bar maximum, set before the loops, also sets how many digits
' SaveBitmap pads file numbers to, and Failed and LastError gather per-frame errors for the final
' message.
Imports System.IO
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Diagnostics


Public Class frmMain
    'Тут задаем имя диалога с ошибками
    Private Const ErrorTitle As String = "Процесс невозможен"
    ''' <summary>
    ''' Shared by the open dialog. The drag-drop and command-line handlers check the same five
    ''' extensions by hand, so a new format must be added in all of these places.
    ''' </summary>
    Private Const Filter As String = "Графика (bmp, jpg, png, gif)|*.bmp;*.jpg;*.jpeg;*.png;*.gif"

#Region "Кнопки"
    'Выбор папки
    Private Sub cmdBrowseForFolder_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles cmdBrowseForFolder.Click, mnuSelect2.Click, mnuSelect4.Click, txtPath.DoubleClick
        'выбор папки, в которую будут размещены нарезанные картинки 
        Dim BrowseForFolder As FolderBrowserDialog = _
            New FolderBrowserDialog()
        BrowseForFolder.Description = "Выберите папку для сохранения кадров, вырезанных из файла"
        BrowseForFolder.ShowNewFolderButton = True
        ' Any result other than Cancel is taken as a choice, so a dialog closed some other way
        ' still writes SelectedPath into txtPath.
        If BrowseForFolder.ShowDialog() <> DialogResult.Cancel Then
            txtPath.Text = BrowseForFolder.SelectedPath
        End If
    End Sub

    'Выбор файла
    Private Sub cmdBrowseForFile_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles cmdBrowseForFile.Click, mnuSelect.Click, mnuSelect3.Click, txtFile.DoubleClick
        'выбираем изображение для разрезания 
        Dim OpenFile As OpenFileDialog = New OpenFileDialog
        OpenFile.Title = "Файл на разрезание"
        OpenFile.Multiselect = False
        OpenFile.ShowReadOnly = True
        OpenFile.Filter = Filter
        If OpenFile.ShowDialog() <> DialogResult.Cancel Then
            ExtractFileInfo(OpenFile.FileName)
            ' A one-pixel picture leaves txtFile as it was, possibly empty.
            If IO.File.Exists(txtFile.Text) Then LoadPreview()
        End If
    End Sub

    'Собственно, процесс
    Enum Types
        ''' <summary>
        ''' The order must match the order in which frmMain_Load adds items to cmbExt, because
        ''' SaveBitmap receives cmbExt.SelectedIndex cast straight to this enum. BMP, JPG, PNG and
        ''' GIF are indexes 0 to 3.
        ''' </summary>
        BMP
        JPG
        PNG
        GIF
    End Enum
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        'Собственно процесс начинается тут
        Dim f As String = txtFile.Text

        'Проверки, проверки, проверки!
        If f.Length = 0 Then
            MsgBox("Не выбрано файла", MsgBoxStyle.Critical, ErrorTitle)
            Exit Sub

        ElseIf Not File.Exists(f) Then
            MsgBox("Файл больше не существует", MsgBoxStyle.Critical, ErrorTitle)
            Exit Sub

        ElseIf txtPath.Text.Length = 0 Then
            MsgBox("А сохранять куда?", MsgBoxStyle.Question, ErrorTitle)
            Exit Sub

        Else
            ' The small-frame warning applies only in frame-size mode. In frame-count mode
            ' nudWidth2 and nudHeight2 are not used.
            If (nudWidth2.Value < 10 Or nudHeight2.Value < 10) And _
            Not optFramesNum.Checked Then
                If _
                MsgBox("Размеры картинок меньше 10 пикеселей хотя бы по одному измерению." + _
                vbCrLf + "Для больших картинок разрезание может занять длительное время." + vbCrLf + _
                 "Вы действительно хотите так мелко нарезать картинку?", MsgBoxStyle.YesNo) <> _
                 MsgBoxResult.Yes Then
                    Exit Sub
                End If
            End If

            Dim b As Bitmap = New Bitmap(txtFile.Text)
            ' A one-pixel picture ends the run with no message. ExtractFileInfo already warns when
            ' such a file is chosen.
            If b.Width = 1 AndAlso b.Height = 1 Then
                b.Dispose()
                Exit Sub    'попытка порезать пиксель

            ElseIf Not IO.Directory.Exists(txtPath.Text) Then
                MsgBox("Папки для сохранения нет. Куда это она подевалась?", _
                MsgBoxStyle.Critical, ErrorTitle)
                b.Dispose()
                Exit Sub

            ElseIf b.Width < nudWidth.Value Or _
                    b.Height < nudHeight.Value Then
                MsgBox("В картинке нет стольки пикселей (по горизонтали или вертикали)" + _
                    " и ее на такое число частей не порубать!", MsgBoxStyle.Critical, ErrorTitle)
                b.Dispose()
                Exit Sub
            ElseIf Not optFramesNum.Checked Then
                'тут еще одна проверка: а влазит ли вообще одна такая фигня в картинку
                If b.Width < nudWidth2.Value Or _
                    b.Height < nudHeight2.Value Then
                    MsgBox("В картинке нет стольки пикселей (по горизонтали или вертикали)" + _
                        " и ее на такое число частей не порубать!", _
                        MsgBoxStyle.Critical, ErrorTitle)
                    b.Dispose()
                    Exit Sub
                End If
            End If
            b.Dispose()

            'Собственно, процесс
            EnableOrNotEnable(False)
            Me.Cursor = Cursors.AppStarting
            ' Frame numbers start at 1 and grow by one per grid cell, whether or not that frame
            ' saved, so the last number equals barMain.Maximum.
            Dim file As Integer = 1             'номер файла
            Failed = 0
            If optFramesNum.Checked Then    'Указали количество кадров
                ' Count mode makes exactly nudWidth × nudHeight frames. For example, 4 × 3 gives
                ' 12, and SaveBitmap then pads numbers to two digits.
                Dim TotalImages As Integer = CInt(Me.nudWidth.Value * Me.nudHeight.Value)
                barMain.Value = 0
                barMain.Maximum = TotalImages
                'Собственно, алгоритм резалки
                If optColumns.Checked Then  'Сверху-вниз
                    For sx As Integer = 0 To CInt(Me.nudWidth.Value - 1)
                        System.Windows.Forms.Application.DoEvents()
                        For sy As Integer = 0 To CInt(Me.nudHeight.Value - 1)
                            ' The value is set before the save, so the bar reaches Maximum on the
                            ' last frame, and file never goes past Maximum.
                            barMain.Value = file
                            CreateAndSave(sx, sy, file)
                            file += 1
                        Next
                    Next
                Else    'Слева-направо
                    For sy As Integer = 0 To CInt(Me.nudHeight.Value - 1)
                        System.Windows.Forms.Application.DoEvents()
                        For sx As Integer = 0 To CInt(Me.nudWidth.Value - 1)
                            barMain.Value = file
                            CreateAndSave(sx, sy, file)
                            file += 1
                        Next
                    Next
                End If
            Else    'Как я просил - размер кадров
                System.Windows.Forms.Application.DoEvents()
                Dim p_bitmap As New Bitmap(Me.txtFile.Text)
                Dim picsize As Size = p_bitmap.Size
                ' Not binds looser than the comparison, so this reads as "width is not a
                ' multiple". Example: width 105 with frames 10 wide gives 105 \ 10 + 1 = 11, then
                ' 11 × 10 = 110.
                If Not p_bitmap.Size.Width Mod Me.nudWidth2.Value = 0 Then
                    'Если надо, увеличиваем ширину до кратной
                    picsize.Width = picsize.Width \ Me.nudWidth2.Value + 1
                    picsize.Width = picsize.Width * Me.nudWidth2.Value
                End If
                If Not p_bitmap.Size.Height Mod Me.nudHeight2.Value = 0 Then
                    'Если надо, увеличиваем высоту до кратной
                    picsize.Height = picsize.Height \ Me.nudHeight2.Value + 1
                    picsize.Height = picsize.Height * Me.nudHeight2.Value
                End If
                ' The padded canvas is cleared to white and the original is drawn at the top-left,
                ' so edge frames get white filler on the right and bottom.
                Dim bmp As New Bitmap(picsize.Width, picsize.Height)
                ' When no padding was needed, a plain copy of the source is used and the blank
                ' canvas is thrown away.
                If p_bitmap.Size = picsize Then
                    bmp.Dispose()
                    bmp = New Bitmap(p_bitmap)
                Else
                    Dim g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.DrawImage(p_bitmap, New System.Drawing.Point(0, 0))
                    g.Dispose()
                End If
                p_bitmap.Dispose()
                barMain.Value = 0
                ' The loops below run exactly picsize / frame size times on each axis, so this
                ' product is the frame count. For 110 × 60 with 10 × 20 frames it is 11 × 3 = 33.
                barMain.Maximum = CInt((picsize.Width \ Me.nudWidth2.Value) * (picsize.Height \ nudHeight2.Value))
                If Me.optColumns.Checked Then   'Из столбцов
                    ' The upper bound is the last start position that still leaves a whole frame.
                    ' For width 110 and step 10, x runs 0, 10, … 100.
                    For x As Integer = 0 To picsize.Width - Me.nudWidth2.Value Step Me.nudWidth2.Value
                        For y As Integer = 0 To picsize.Height - Me.nudHeight2.Value Step Me.nudHeight2.Value
                            System.Windows.Forms.Application.DoEvents()
                            CreateAndSave(x, y, file, bmp)
                            barMain.Value = file
                            file += 1
                        Next
                    Next
                Else    'Из строк
                    For y As Integer = 0 To picsize.Height - Me.nudHeight2.Value Step Me.nudHeight2.Value
                        For x As Integer = 0 To picsize.Width - Me.nudWidth2.Value Step Me.nudWidth2.Value
                            System.Windows.Forms.Application.DoEvents()
                            CreateAndSave(x, y, file, bmp)
                            barMain.Value = file
                            file += 1
                        Next
                    Next
                End If
                bmp.Dispose()
            End If
            ' Controls are re-enabled through EnableOrNotEnable(True), which brings back the
            ' mode-specific frame enabling instead of turning both frames on.
            EnableOrNotEnable(True)
            Me.Cursor = Cursors.Default
            barMain.Value = 0
            If Failed = 0 Then
                MsgBox("Операция завершена")
            Else
                ' Only the count and the most recent error text are shown, because LastError keeps
                ' only the last failure.
                MsgBox("Не сохранено кадров: " + Failed.ToString + vbCrLf + LastError, MsgBoxStyle.Critical, ErrorTitle)
            End If
        End If
    End Sub
    'Сколько кадров не сохранилось при последнем разрезании и последняя ошибка
    Private Failed As Integer
    Private LastError As String
    ''' <summary>
    ''' Cuts a nudWidth2 x nudHeight2 block at (StartX, StartY) from the padded bitmap. Errors are
    ''' counted in Failed for the message at the end, and the caller still advances file, so a
    ''' failed frame leaves a gap in the numbering.
    ''' </summary>
    Private Sub CreateAndSave(ByVal StartX As Integer, _
                                ByVal StartY As Integer, _
                                ByVal cur As Integer, _
                ByRef Img As Bitmap)
        'эта функция - откритая для доработки
        'она принимает координаты левого верхнего угла отрезаемой секции изображения,
        'а также номер текущей секции изображения
        'Дальше она уж режет кусок, как хочет и сохраняет как хочет.
        'от нее требуется одно: какой номер пришел такой и сохранит
        Try
            System.Windows.Forms.Application.DoEvents()
            ' Frame size is read from the numeric controls on every call, which stay disabled
            ' during the run, so every frame in one run has the same size.
            Dim SourceRect As New Rectangle(StartX, StartY, nudWidth2.Value, nudHeight2.Value)
            Using frame As Bitmap = Img.Clone(SourceRect, Drawing.Imaging.PixelFormat.DontCare)
                SaveBitmap(frame, cmbExt.SelectedIndex, cur)
            End Using

        Catch ex As Exception
            Debug.WriteLine("Во время обработки произошла ошибка:" + vbCrLf + ex.Message)
            Failed += 1
            LastError = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Frame-count overload. The file is loaded again for every frame and frame size is found by
    ''' integer division. For example, width 100 split into 3 gives 33-pixel frames, and the last
    ''' column ends at pixel 98, so leftover edge pixels are left out of every frame.
    ''' </summary>
    Private Sub CreateAndSave(ByVal x As Integer, ByVal y As Integer, ByVal cur As Integer)
        Dim p_bitmap As New Bitmap(Me.txtFile.Text)
        Dim fsize As Size
        ' The bitmap is created before the Try block, so a load failure here is not counted in
        ' Failed and passes to the caller.
        fsize = New Size(CInt(p_bitmap.Width \ nudWidth.Value), CInt(p_bitmap.Height \ nudHeight.Value))

        Try
            System.Windows.Forms.Application.DoEvents()
            Dim SourceRect As New Rectangle(x * fsize.Width, y * fsize.Height, fsize.Width, _
            fsize.Height)
            Using frame As Bitmap = p_bitmap.Clone(SourceRect, Drawing.Imaging.PixelFormat.DontCare)
                SaveBitmap(frame, cmbExt.SelectedIndex, cur)
            End Using

        Catch ex As Exception
            Debug.WriteLine("Во время обработки произошла ошибка:" + vbCrLf + ex.Message)
            Failed += 1
            LastError = ex.Message
        End Try
        ' Disposal happens after the Try block, so the bitmap is released whether or not the clone
        ' or save threw.
        p_bitmap.Dispose()
    End Sub
    ''' <summary>
    ''' Called from both CreateAndSave overloads. Type is the combo index, so the enum order must
    ''' match cmbExt's item order.
    ''' </summary>
    Private Sub SaveBitmap(ByRef BMP As Bitmap, _
                            ByVal Type As Types, _
                            ByVal number As Integer)
        System.Windows.Forms.Application.DoEvents()
        'оптимальные точки (на 32 кадра) 0.88,1.05,1.75 сек. (в сумме 3,68)
        Dim FramesNum As Integer = barMain.Maximum     'всего кадров в обоих режимах
        ' The integer converts to text implicitly, and zeros are added to the left until it
        ' reaches the digit count.
        Dim NumStr As String = number
        Dim signs As Integer = FramesNum.ToString.Length
        'дополняем номер нулями слева
        Do While NumStr.Length < signs
            NumStr = "0" + NumStr
        Loop
        Dim path As String = Me.txtPath.Text
        ' A separator is added only when txtPath lacks one. cmdStart_Click has already refused an
        ' empty path, so reading the last character is always valid here.
        If Not path.Chars(path.Length - 1) = IO.Path.DirectorySeparatorChar Then path += IO.Path.DirectorySeparatorChar
        ' The extension is the lowercase enum name, so JPG frames end in ".jpg". A file of the
        ' same name in the folder is overwritten by Save.
        path += txtPrefix.Text + NumStr + "." + Type.ToString.ToLower
        Select Case Type
            Case Types.BMP
                BMP.Save(path, System.Drawing.Imaging.ImageFormat.Bmp)
            Case Types.GIF
                BMP.Save(path, System.Drawing.Imaging.ImageFormat.Gif)
            Case Types.JPG
                BMP.Save(path, System.Drawing.Imaging.ImageFormat.Jpeg)
            Case Types.PNG
                BMP.Save(path, System.Drawing.Imaging.ImageFormat.Png)
            ' Handles an index outside the enum, such as -1 with nothing selected, by saving as
            ' bitmap. The file name then ends in that number as text rather than a known
            ' extension.
            Case Else   'мало-ли, пользователей много... чего нам только в БИОс не понапишут
                BMP.Save(path, System.Drawing.Imaging.ImageFormat.Bmp)
        End Select
    End Sub
    ''' <summary>
    ''' Locks or unlocks the input controls around a cutting run so the settings cannot change while
    ''' the loops read them.
    ''' </summary>
    Private Sub EnableOrNotEnable(ByVal val As Boolean)
        'делает компоненты окна доступными или нет по необходимости в зависимости это занет переменной val
        System.Windows.Forms.Application.DoEvents()
        Me.lblDropHere.Enabled = val
        Me.lblFileName.Enabled = val
        Me.lblHeight.Enabled = val
        Me.lblPrefix.Enabled = val
        Me.lblSavePath.Enabled = val
        Me.lblWidth.Enabled = val
        Me.cmbExt.Enabled = val
        Me.txtFile.Enabled = val
        Me.txtPath.Enabled = val
        Me.txtPrefix.Enabled = val
        Me.nudHeight.Enabled = val
        Me.nudWidth.Enabled = val
        Me.cmdBrowseForFile.Enabled = val
        Me.cmdBrowseForFolder.Enabled = val
        Me.cmdStart.Enabled = val

        Me.lblMode.Enabled = val
        Me.panMode.Enabled = val
        Me.optLines.Enabled = val
        Me.lblNamingOptions.Enabled = val
        Me.optColumns.Enabled = val
        ' Both mode frames are disabled while cutting. On re-enable the mode handler is called so
        ' that only the frame for the selected mode becomes usable again.
        If Not val Then
            Me.fraFramesNum.Enabled = val
            Me.fraFrameSize.Enabled = val
        Else
            optFramesNum_CheckedChanged(Me, New System.EventArgs)
        End If


    End Sub

#Region "Выход из программы"
    ''' <summary>
    ''' End stops the process at once, so form closing events do not run.
    ''' </summary>
    Private Sub cmdExit_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles cmdExit.Click, mnuExit.Click
        End
    End Sub
#End Region

#Region "Открыть файлы и папки"
    Private Sub mnuOpen_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles mnuOpen.Click, mnuOpen3.Click
        ' Opens the picture in whatever program the shell has linked to its type. Nothing happens
        ' if the path no longer exists.
        If File.Exists(txtFile.Text) Then
            Diagnostics.Process.Start(txtFile.Text)
        End If
    End Sub

    Private Sub mnuOpen2_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles mnuOpen2.Click, mnuOpen4.Click
        ' Opens the output folder in the shell's folder window, only if it still exists.
        If IO.Directory.Exists(txtPath.Text) Then
            Diagnostics.Process.Start(txtPath.Text)
        End If
    End Sub
#End Region

#Region "О программе"
    Private Sub cmdAbout_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles cmdAbout.Click, mnuAbout.Click
        My.Forms.frmAbout.ShowDialog()
    End Sub
#End Region

#Region "Написать письмо"
    Private Sub mnuMail_Click( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles mnuMail.Click
        ' Opens the default mail client through a mailto link with a preset subject.
        Process.Start("mailto:author@mail.example?subject=VKBitmapCutter")
    End Sub
#End Region

#Region "Drag and Drop"
    Private Sub lblDropHere_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblDropHere.DragDrop
        ' Only the first of several dropped files is used. Unlike the open dialog, a drop does not
        ' call LoadPreview, so the preview appears only on the next hover.
        Dim file() As String = e.Data.GetData(DataFormats.FileDrop, True)
        ' The extension is lowercased and its dot removed before comparing, so "PHOTO.JPEG" is
        ' accepted.
        Dim ext As String = Path.GetExtension(file(0)).ToLower.TrimStart("."c)
        If ext = "bmp" Or ext = "jpg" Or ext = "jpeg" Or ext = "gif" Or ext = "png" Then
            Me.ExtractFileInfo(file(0))
        End If
    End Sub
    Private Sub lblDropHere_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lblDropHere.DragEnter
        ' Any dropped file is allowed with the copy cursor here. The image-type filter runs only
        ' on drop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'Если данный объект это файл...
            e.Effect = DragDropEffects.Copy
        Else
            ' Не разрешаем перетаскивание
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub txtFile_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtFile.DragDrop
        Dim file() As String = e.Data.GetData(DataFormats.FileDrop, True)
        Dim ext As String = Path.GetExtension(file(0)).ToLower.TrimStart("."c)
        If ext = "bmp" Or ext = "jpg" Or ext = "jpeg" Or ext = "gif" Or ext = "png" Then
            Me.ExtractFileInfo(file(0))
        End If
    End Sub
    Private Sub txtFile_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtFile.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'Если данный объект это файл...
            e.Effect = DragDropEffects.Copy
        Else
            ' Не разрешаем перетаскивание
            e.Effect = DragDropEffects.None
        End If
    End Sub
#End Region

#Region "Запуск калькулятора"
    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click, mnuShowCalc.Click
        CallCalc()
    End Sub
    ''' <summary>
    ''' Builds the path of the calculator program in the system folder, adding a backslash when the
    ''' folder path lacks one. A launch failure is shown in a message box instead of being thrown.
    ''' </summary>
    Private Sub CallCalc()
        Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
        If Not path.Chars(path.Length - 1) = "\" Then
            path += "\"
        End If
        path += "Calc.exe"
        Try
            Process.Start(path)
        Catch x As Exception
            MsgBox("Ошибка запуска калькулятора" + vbCrLf + "Хехехе: " + x.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Hover preview: moving over txtFile shows and loads the picture, and leaving txtFile or
    ''' moving over the preview itself hides it.
    ''' </summary>
    Private Sub txtFile_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFile.MouseLeave
        picPreview.Visible = False
    End Sub

    Private Sub picPreview_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPreview.MouseMove
        picPreview.Visible = False
    End Sub

    Private Sub txtFile_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFile.MouseMove
        ' The picture is reloaded only when the preview changes from hidden to visible, not on
        ' every mouse move.
        If IO.File.Exists(txtFile.Text) AndAlso Not picPreview.Visible Then
            picPreview.Visible = True
            LoadPreview()
        End If
    End Sub

    'Показывает в picPreview картинку из txtFile
    Private Sub LoadPreview()
        ' The preview gets its own clone, so it stays usable after Using disposes the loaded
        ' bitmap. The previous preview is disposed first.
        Using bmp As New Bitmap(txtFile.Text)
            If picPreview.BackgroundImage IsNot Nothing Then picPreview.BackgroundImage.Dispose()
            picPreview.BackgroundImage = Nothing
            picPreview.BackgroundImage = bmp.Clone
        End Using
    End Sub

    ''' <summary>
    ''' Switches between cutting by count and cutting by size. ShowSizeInfo runs first so the status
    ''' bar shows the numbers for the new mode.
    ''' </summary>
    Private Sub optFramesNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFramesNum.CheckedChanged
        'если мы хотим вырезать по количеству кадров
        ShowSizeInfo()
        fraFramesNum.Enabled = optFramesNum.Checked
        fraFrameSize.Enabled = Not optFramesNum.Checked
    End Sub

    Private Sub mnuShowHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowHelp.Click
        frmHelp.ShowDialog()
    End Sub

    Private Sub txtPrefix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrefix.TextChanged
        ' Removes the characters Windows does not allow in file names. Setting Text raises this
        ' event again, but the second pass finds nothing to remove, so it stops there.
        txtPrefix.Text = txtPrefix.Text. _
            Replace("\", "").Replace("/", "").Replace("*", ""). _
            Replace("|", "").Replace(":", "").Replace("?", ""). _
            Replace("""", "").Replace("<", "").Replace(">", "")
    End Sub

    Private Sub chkCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustom.CheckedChanged
        fraCustom.Enabled = chkCustom.Checked
    End Sub

    Private Sub lblDropHere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDropHere.Click
        cmdBrowseForFile_Click(sender, e)
    End Sub
#End Region

#Region "Остальные события"

    Private Sub nudWidth_ValueChanged( _
      ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles nudWidth.ValueChanged, nudWidth2.ValueChanged
        ' Also handles nudWidth2, where it only refreshes the status text. If both counts sit at
        ' their minimums, height goes up by one so count mode never yields a single whole-image
        ' frame. The change to nudHeight raises nudHeight_ValueChanged, which then finds the pair
        ' no longer at minimum.
        If nudWidth.Value = nudWidth.Minimum And nudHeight.Value = nudHeight.Minimum Then
            'Если и высота и ширина равны 1 (1х1), то укрупним высоту
            nudHeight.Value = nudHeight.Minimum + 1
        End If
        ShowSizeInfo()
    End Sub

    Private Sub nudHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudHeight.ValueChanged, nudHeight2.ValueChanged
        ' Mirror of the width handler. Here the width is raised instead, so whichever control was
        ' changed last keeps its value.
        If nudHeight.Value = nudHeight.Minimum And nudWidth.Value = nudWidth.Minimum Then
            'Если и высота и ширина равны 1 (1х1), то укрупним ширину
            nudWidth.Value = nudWidth.Minimum + 1
        End If
        ShowSizeInfo()
    End Sub

    ''' <summary>
    ''' In size mode the total is shown as "-", because the frame count depends on the padded
    ''' picture size, which is worked out only in cmdStart_Click.
    ''' </summary>
    Private Sub ShowSizeInfo()
        If optFramesNum.Checked Then
            'если задаем на глаз
            panHeight.Text = "По высоте: " + Me.nudHeight.Value.ToString
            panWidth.Text = "По Ширине: " + Me.nudWidth.Value.ToString
            panFrames.Text = "Всего кадров: " + (Me.nudWidth.Value * Me.nudHeight.Value).ToString
        Else
            'если точно указываем размер кадр а
            panHeight.Text = "В высоту: " + Me.nudHeight2.Value.ToString
            panWidth.Text = "В ширину: " + Me.nudWidth2.Value.ToString
            panFrames.Text = "Всего кадров: -"
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Used by the dialog, drag-drop and command-line paths. A one-pixel picture is refused before
    ''' txtFile changes, so the earlier selection stays.
    ''' </summary>
    Private Sub ExtractFileInfo(ByVal file As String)
        Dim txt As String
        'получаем информацию о файле
        Dim Prewiev As Bitmap = New Bitmap(file)
        If Prewiev.Size.Width = 1 And Prewiev.Size.Height = 1 Then
            MsgBox("А какой смысл пытаться разрезать минимальное неделимое целое - пиксель?", MsgBoxStyle.Question, "Ошибка")
            Prewiev.Dispose()
            Exit Sub
        End If
        panSize.Text = "Размеры: " + Prewiev.Size.Width.ToString + "x" + Prewiev.Size.Height.ToString
        ' The picture's dimensions cap both the piece counts and the frame sizes, so neither can
        ' be set larger than the picture.
        Me.nudWidth.Maximum = Prewiev.Size.Width
        Me.nudHeight.Maximum = Prewiev.Size.Height
        Me.nudWidth2.Maximum = Prewiev.Size.Width
        Me.nudHeight2.Maximum = Prewiev.Size.Height
        Prewiev.Dispose()
        txt = System.IO.Path.GetFileName(file)
        panFile.ToolTipText = txt
        ' Long names are shortened for the status panel, and the full name goes to its tooltip.
        ' For example, "landscape.png" shows as "landsc ...".
        If txt.Length > 8 Then
            txt = txt.Substring(0, 6) + " ..."
        End If
        txtFile.Text = file
        panFile.Text = "Файл: " + txt
        ' The default prefix is the source name plus an underscore, so frames come out as, for
        ' example, "landscape_01.png".
        txtPrefix.Text = System.IO.Path.GetFileNameWithoutExtension(file) + "_"
        Prewiev.Dispose()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form is shown before the command-line file is loaded, so any message box from
        ' ExtractFileInfo appears over a visible window.
        Me.Show()

        Try
            Me.Icon = Icon.ExtractAssociatedIcon(Application.ExecutablePath)
            ' Index 0 of the argument array is the program itself, so an upper bound of 1 or more
            ' means a file path was passed.
            If Environment.GetCommandLineArgs.GetUpperBound(0) >= 1 Then
                'получаем расширение файла
                Dim ext As String = Path.GetExtension _
                    (Environment.GetCommandLineArgs(1)).ToLower.Substring(1)

                If ext = "bmp" Or ext = "jpg" Or ext = "jpeg" Or _
                        ext = "gif" Or ext = "png" Then
                    txtFile.Text = Environment.GetCommandLineArgs(1)
                End If
                ' Called even when the extension test failed. A file that is not a picture makes
                ' the Bitmap constructor throw, and that is also caught below.
                ExtractFileInfo(Environment.GetCommandLineArgs(1))
            End If
        Catch err As Exception
            Debug.WriteLine(err.Message)
        End Try

        panWidth.Text = "По ширине: " + Me.nudWidth.Value.ToString
        panHeight.Text = "По высоте: " + Me.nudHeight.Value.ToString
        panFrames.Text = "Всего кадров: " + (Me.nudWidth.Value * Me.nudHeight.Value).ToString
        'Назначение элементов списка
        Me.cmbExt.Items.Add(Types.BMP.ToString)
        Me.cmbExt.Items.Add(Types.JPG.ToString)
        Me.cmbExt.Items.Add(Types.PNG.ToString)
        Me.cmbExt.Items.Add(Types.GIF.ToString)

        Me.cmbExt.SelectedIndex = 0

        Me.picPreview.Location = New Point(152, 112)

        Me.picPreview.Size = New Size(152, 112)
    End Sub

End Class
