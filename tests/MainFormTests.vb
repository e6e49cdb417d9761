Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class MainFormTests

    <Fact>
    Public Sub StartsInItsStartState()
        Using main As frmMain = OpenMain()
            ' In the start state BMP is chosen and frame count mode shows 1 frame across and 10
            ' down, 10 frames in all.
            Assert.Equal(New Object() {"BMP", "JPG", "PNG", "GIF"}, main.cmbExt.Items.Cast(Of Object).ToArray())
            Assert.Equal("BMP", main.cmbExt.Text)
            Assert.Equal("По ширине: 1", main.panWidth.Text)
            Assert.Equal("По высоте: 10", main.panHeight.Text)
            Assert.Equal("Всего кадров: 10", main.panFrames.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutAndHelpOpenWithTheirTextsAndCloseWithOk()
        Using main As frmMain = OpenMain()
            ' Both boxes are closed through their own cmdOk button, so each must have a control by
            ' that name.
            Dim ok As Action(Of Form) = Sub(f) CType(f.Controls("cmdOk"), Button).PerformClick()
            Dim about As List(Of Form) = Answering(ok, Sub() main.mnuAbout.PerformClick())
            Dim help As List(Of Form) = Answering(ok, Sub() main.mnuShowHelp.PerformClick())
            ' Each menu click must bring up exactly one modal form of the right type.
            Dim aboutBox As frmAbout = Assert.IsType(Of frmAbout)(Assert.Single(about))
            Dim helpBox As frmHelp = Assert.IsType(Of frmHelp)(Assert.Single(help))
            Assert.Contains("BMP", aboutBox.lblFormats.Text)
            Assert.Contains("кадр", aboutBox.lblDescription.Text)
            Assert.Contains("кадр", helpBox.lblAboutProg.Text)
            Assert.Contains("по столбцам", helpBox.lblbFunctions.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnTheDropAreaOpensThePictureChooser()
        Dim folder As String = NewFolder()
        Dim pixel As String = Ui.Picture(folder, "pixel.png", 1, 1)
        Dim picture As String = Ui.Picture(folder, "pic.png", 20, 20)
        Using main As frmMain = OpenMain()
            ' A one-pixel picture chosen before any other is refused with a message and leaves no file.
            Dim boxes As List(Of Form) = Answering(Choose(pixel), Sub() Raise(main.lblDropHere, "OnClick", EventArgs.Empty))
            ' The chooser is the first box and the refusal the second, so boxes(1) holds the
            ' message.
            Assert.Equal(2, boxes.Count)
            Assert.StartsWith("А какой смысл", Message(boxes(1)))
            Assert.Equal("", main.txtFile.Text)
            ' A proper picture brings up only the chooser, then fills the file box and puts the
            ' picture in the preview at its own size.
            Assert.Single(Answering(Choose(picture), Sub() Raise(main.lblDropHere, "OnClick", EventArgs.Empty)))
            Assert.Equal(picture, main.txtFile.Text)
            Assert.Equal(New Size(20, 20), main.picPreview.BackgroundImage.Size)
        End Using
    End Sub

    ''' <summary>Types file into the picture chooser and opens it; answers any other box with OK.</summary>
    Private Function Choose(ByVal file As String) As Action(Of Form)
        Return Sub(f)
                   ' Only the chooser has this title; any other modal box is dismissed with OK.
                   If f.Text <> "Файл на разрезание" Then
                       f.DialogResult = DialogResult.OK
                       Return
                   End If
                   ' The chooser's file name box is found as the first combo box with no text, and
                   ' its Open button by its caption.
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = file
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub TakesADroppedPictureAndRefusesOthers()
        Dim folder As String = NewFolder()
        Dim picture As String = Ui.Picture(folder, "pic.png", 30, 20)
        Using main As frmMain = OpenMain()
            ' Dropping a picture sets the prefix to the file name without its extension plus an
            ' underscore, shows the size in the status bar, and caps all four spinners at the
            ' picture's width and height.
            Drop(main.txtFile, picture)
            Assert.Equal(picture, main.txtFile.Text)
            Assert.Equal("pic_", main.txtPrefix.Text)
            Assert.Equal("Размеры: 30x20", main.panSize.Text)
            Assert.Equal({30D, 20D, 30D, 20D}, {main.nudWidth.Maximum, main.nudHeight.Maximum, main.nudWidth2.Maximum, main.nudHeight2.Maximum})
            Dim other As String = Ui.Picture(folder, "other.png", 30, 20)
            ' The drop label takes files the same way the text box does.
            Drop(main.lblDropHere, other)
            Assert.Equal(other, main.txtFile.Text)
            ' notes.txt is never written to disk. The drop is refused without a box, since none is
            ' answered here and a modal one would block the test.
            Drop(main.lblDropHere, Path.Combine(folder, "notes.txt"))
            Assert.Equal(other, main.txtFile.Text)
            Dim pixel As String = Ui.Picture(folder, "pixel.png", 1, 1)
            ' A 1x1 picture is refused with a message, and the previous file stays.
            Dim boxes As List(Of Form) = Answering(Answer(DialogResult.OK), Sub() Drop(main.txtFile, pixel))
            Assert.StartsWith("А какой смысл", Message(Assert.Single(boxes)))
            Assert.Equal(other, main.txtFile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PrefixLosesCharactersNotAllowedInNames()
        Using main As frmMain = OpenMain()
            ' Backslash, slash, asterisk, pipe, colon, question mark and double quote are all
            ' removed from the prefix as it is set.
            main.txtPrefix.Text = "a\b/c*d|e:f?g""h"
            Assert.Equal("abcdefgh", main.txtPrefix.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SpinnersStatusBarAndModeFollowEachOther()
        Using main As frmMain = OpenMain()
            ' One frame down and one across would make a single frame, so the other spinner is
            ' pushed to 2 and the total stays at 2.
            main.nudHeight.Value = 1
            Assert.Equal(2D, main.nudWidth.Value)
            Assert.Equal("По высоте: 1", main.panHeight.Text)
            Assert.Equal("Всего кадров: 2", main.panFrames.Text)
            main.nudWidth.Value = 1
            Assert.Equal(2D, main.nudHeight.Value)
            Assert.Equal("По высоте: 2", main.panHeight.Text)
            ' Frame size mode swaps which group of spinners is enabled and shows the 32x32 frame
            ' size, with a dash for the total.
            main.optFrameSize.Checked = True
            Assert.True(main.fraFrameSize.Enabled)
            Assert.False(main.fraFramesNum.Enabled)
            Assert.Equal({"В ширину: 32", "В высоту: 32", "Всего кадров: -"}, {main.panWidth.Text, main.panHeight.Text, main.panFrames.Text})
        End Using
        ' After a cut in frame size mode, check finds the controls enabled again and the mode
        ' kept.
        Cut(Ui.Picture(NewFolder(), "pic.png", 40, 40), Sub(main) main.optFrameSize.Checked = True,
            check:=Sub(main)
                       Assert.True(main.cmdStart.Enabled AndAlso main.txtFile.Enabled AndAlso main.fraFrameSize.Enabled)
                       Assert.False(main.fraFramesNum.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AboutLogoShiftsItsGradientAndTurnsBackAt500()
        Using about As New frmAbout
            about.Show()
            Application.DoEvents()
            Dim logo As AnimGradLabel = about.lblLogo
            ' The gradient shift is a private field, so it is read by reflection on each call.
            Dim shift As Func(Of Integer) = Function() CInt(GetType(AnimGradLabel).GetField("currentGradientShift", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(logo))
            Dim before As Integer = shift()
            ' Each tick is raised directly rather than waited for, and one tick adds 5.
            Raise(logo.tmrAnimateLogo, "OnTick", EventArgs.Empty)
            Assert.Equal(before + 5, shift())
            Do While shift() < 500
                Raise(logo.tmrAnimateLogo, "OnTick", EventArgs.Empty)
            Loop
            ' The shift reaches exactly 500, and the next tick takes it back to 492 instead of on
            ' to 505.
            Assert.Equal(500, shift())
            Raise(logo.tmrAnimateLogo, "OnTick", EventArgs.Empty)
            Assert.Equal(492, shift())
        End Using
    End Sub

End Class
