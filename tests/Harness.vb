' Forms, timers and the current folder are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows Form1 as the program does, in a new run folder holding MP3/ and program/, and raises
''' the events that the form's controls and timers raise.
''' </summary>
Module Harness
    ' Form1 finds images/ beside the program's exe through Application.StartupPath, the folder of
    ' the process's first argument; under the test host that is the host's own folder, so the
    ' harness makes the program's exe beside the tests the first argument, as when it is started.
    <Runtime.InteropServices.DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(argc As Integer, argv As String()) As Integer
    End Function

    Function ShowForm(ParamArray mp3Files As String()) As Form1
        mono_runtime_set_main_args(1, {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe")})
        Dim folder As String = Path.Combine(Path.GetTempPath(), "wa1-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "MP3"))
        Directory.CreateDirectory(Path.Combine(folder, "program"))
        Environment.CurrentDirectory = folder
        For Each name As String In mp3Files
            File.WriteAllText(Path.Combine("MP3", name), "")
        Next
        Dim form As New Form1()
        ' The tests tick the timers themselves.
        form.Pow_T1.Enabled = False : form.Tx_T1.Enabled = False : form.Com_T1.Enabled = False
        form.Show()
        Return form
    End Function

    ''' <summary>Calls a protected On... method, which raises its event.</summary>
    Sub Raise(target As Object, onMethod As String, args As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Sub Tick(timer As Timer, Optional times As Integer = 1)
        For i As Integer = 1 To times
            Raise(timer, "OnTick", EventArgs.Empty)
        Next
    End Sub

    Sub Click(control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    Sub Mouse(control As Control, onMethod As String)
        Raise(control, onMethod, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Sub Key(form As Form1, onMethod As String, keyCode As Keys)
        Raise(form, onMethod, New KeyEventArgs(keyCode))
    End Sub

    ''' <summary>The name of the GIF in images/ that a picture box or button shows.</summary>
    Function Shown(image As Image) As String
        Dim actual As Byte() = Png(image)
        For Each file As String In Directory.GetFiles(Path.Combine(Application.StartupPath, "images"))
            Using candidate As Image = Image.FromFile(file)
                If Png(candidate).SequenceEqual(actual) Then Return Path.GetFileNameWithoutExtension(file)
            End Using
        Next
        Return Nothing
    End Function

    Private Function Png(image As Image) As Byte()
        Using stream As New MemoryStream()
            image.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    ''' <summary>The three cells of the 7-segment display, hundreds first.</summary>
    Function Display(form As Form1) As String
        Return Shown(form.PB03.Image) & " " & Shown(form.PB02.Image) & " " & Shown(form.PB01.Image)
    End Function
End Module
