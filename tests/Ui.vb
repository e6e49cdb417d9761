Imports System.IO
Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as a person would: opens the main form, drops files on it, and answers the
''' modal boxes that a click opens.
''' </summary>
Friend Module Ui

    Function OpenMain() As frmMain
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Runs action while a timer hands each modal form that comes up to respond; returns them in
    ''' the order they came.
    ''' </summary>
    Function Answering(ByVal respond As Action(Of Form), ByVal action As Action) As List(Of Form)
        Dim seen As New List(Of Form)
        Dim before As New ArrayList(Application.OpenForms)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In New ArrayList(Application.OpenForms)
                    If f.Modal AndAlso Not before.Contains(f) AndAlso Not seen.Contains(f) Then
                        seen.Add(f)
                        respond(f)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    Function Answer(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>The text of a message box form (Mono keeps it in a private field).</summary>
    Function Message(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Sub Drop(ByVal target As Control, ByVal file As String)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        Raise(target, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Where the tests' pictures and frames go; the last run's are wiped at the first use.</summary>
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "alnotix-tests")

    Sub New()
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
    End Sub

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Root, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>A picture whose pixel (x, y) has red x and green y, so each frame tells where it came from.</summary>
    Function Picture(ByVal folder As String, ByVal name As String, ByVal width As Integer, ByVal height As Integer) As String
        Dim file As String = Path.Combine(folder, name)
        Using bmp As New Bitmap(width, height)
            For x As Integer = 0 To width - 1
                For y As Integer = 0 To height - 1
                    bmp.SetPixel(x, y, Color.FromArgb(x, y, 0))
                Next
            Next
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Function Pixel(ByVal file As String, ByVal x As Integer, ByVal y As Integer) As Color
        Using bmp As New Bitmap(file)
            Return bmp.GetPixel(x, y)
        End Using
    End Function

    ''' <summary>The names of the files in folder, sorted.</summary>
    Function Names(ByVal folder As String) As String()
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' Hands picture to a new main form, with folder and prefix "p_", sets it up with setup, clicks
    ''' "Начать" answering each box with answer, and hands the form to check; returns the folder.
    ''' </summary>
    Function Cut(ByVal picture As String, ByVal setup As Action(Of frmMain),
                 Optional ByVal answer As DialogResult = DialogResult.OK,
                 Optional ByVal check As Action(Of frmMain) = Nothing) As String
        Dim folder As String = NewFolder()
        Using main As frmMain = OpenMain()
            Drop(main.txtFile, picture)
            main.txtPath.Text = folder
            main.txtPrefix.Text = "p_"
            setup(main)
            Answering(Ui.Answer(answer), Sub() main.cmdStart.PerformClick())
            If check IsNot Nothing Then check(main)
        End Using
        Return folder
    End Function

End Module
