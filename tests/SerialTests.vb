''' <summary>
''' The serial link to the board stand-in that tests/run starts at /dev/ttyUSB0; it prints each
''' frame to the file in BOARD_LOG and answers each with the frame's pulses.
''' </summary>
Public Class SerialTests
    ''' <summary>
    ''' -1 until the first read; after that, how many frame lines of the shared log are accounted
    ''' for, carried from test to test, which run one at a time.
    ''' </summary>
    Private Shared seen As Integer = -1

    ''' <summary>Waits for the board to print the given number of frames past those already seen.</summary>
    Private Shared Function NewFrames(count As Integer) As String()
        Dim frames As String() = {}
        ' Polls for up to 5 seconds; on time-out it returns whatever new frames exist, which may
        ' be fewer than asked.
        Dim deadline As Date = Now.AddSeconds(5)
        Do
            frames = File.ReadAllLines(Environment.GetEnvironmentVariable("BOARD_LOG")).Where(Function(line) line.StartsWith("frame:")).ToArray()
            ' The first read counts every frame already in the log as seen, so frames from before
            ' this class are ignored.
            If seen < 0 Then seen = frames.Length
        Loop Until frames.Length >= seen + count OrElse Now > deadline
        Dim result As String() = frames.Skip(seen).ToArray()
        ' Marking all frames read as seen means a call with count 0 simply skips past everything
        ' printed so far.
        seen = frames.Length
        Return result
    End Function

    Private Shared Function Connect(form As Form1) As Form1
        ' A Com_T1 tick fills ListBox1 with the ports it finds.
        Tick(form.Com_T1)
        form.ListBox1.SelectedIndex = form.ListBox1.FindStringExact("/dev/ttyUSB0")
        Mouse(form.ListBox1, "OnMouseClick")
        ' Skips frames printed before the connect, so each test sees only the frames that follow
        ' it.
        NewFrames(0)
        Click(form.Bt_COM)
        Return form
    End Function

    <Fact>
    Sub ConnectListsThePortAndSendsAFrameEachTickWithACommandBitForOneFrame()
        Using form As Form1 = Connect(ShowForm())
            Assert.Equal("/dev/ttyUSB0", form.Lb_com3.Text)
            Assert.True(form.SerialPort1.IsOpen)
            Assert.Equal(9600, form.SerialPort1.BaudRate)
            Assert.Equal("/dev/ttyUSB0 で通信中", form.Tx_Com1.Text)
            form.Lb_PowA.Text = 30
            form.TBar1.Value = 120
            Click(form.Bt_PowFR)
            ' Pow_T1 takes in power, frequency and direction, and each Tx_T1 tick then sends one
            ' frame.
            Tick(form.Pow_T1)
            Tick(form.Tx_T1)
            ' R zeroes the power and sets the command bit for the next frame only, so the third
            ' frame carries command 0 again.
            Key(form, "OnKeyDown", Keys.R)
            Tick(form.Tx_T1, 2)
            Assert.Equal({"frame: power 30, frequency 120, direction 1, command 0",
                          "frame: power 0, frequency 120, direction 1, command 1",
                          "frame: power 0, frequency 120, direction 1, command 0"}, NewFrames(3))
        End Using
    End Sub

    <Fact>
    Sub DisconnectClosesThePortOnTheNextTick()
        Using form As Form1 = Connect(ShowForm())
            form.Tx_Hz02.Text = 50
            ' The click only asks for the close; the port stays open until the next Tx_T1 tick.
            Click(form.Bt_COM)
            Assert.True(form.SerialPort1.IsOpen)
            Tick(form.Tx_T1)
            Assert.False(form.SerialPort1.IsOpen)
            Assert.Equal("", form.Tx_Com1.Text)
            Assert.Equal("0", form.Tx_Hz02.Text)
            ' No frame was printed since the connect, so the closing tick sent none.
            Assert.Empty(NewFrames(0))
            ' Later ticks load no new image.
            Dim powerOff As Image = form.Bt_COM.Image
            Tick(form.Tx_T1)
            Assert.Same(powerOff, form.Bt_COM.Image)
            Assert.Equal("Pow_off", Shown(powerOff))
        End Using
    End Sub

    <Fact>
    Sub TenAnswersFromTheBoardAddUpToTheFrequency()
        Using form As Form1 = Connect(ShowForm())
            form.TBar1.Value = 123
            Tick(form.Pow_T1)
            ' Drops any answers already waiting, so the buffer fills only with answers to the ten
            ' frames below.
            form.SerialPort1.DiscardInBuffer()
            Tick(form.Tx_T1, 10)
            ' Waits until the board has printed all ten frames, then below until at least ten
            ' answer bytes have arrived.
            NewFrames(10)
            Dim deadline As Date = Now.AddSeconds(5)
            While form.SerialPort1.BytesToRead < 10 AndAlso Now < deadline
                Threading.Thread.Sleep(10)
            End While
            ' Mono never raises DataReceived: raise it as .NET does, off the form's thread.
            Dim args As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {SerialData.Chars}, Nothing)
            Dim onDataReceived As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
            ' Task.Run puts the handler on a pool thread while this thread, the form's own, stays
            ' blocked in Wait below.
            Dim raised As Task = Task.Run(Sub() onDataReceived.Invoke(form.SerialPort1, {args}))
            ' The handler returns while the form's thread is busy, as it is when it closes the port.
            Assert.True(raised.Wait(5000))
            ' Pumping messages lets the form's thread run what the handler handed it, after which
            ' Tx_Hz02 shows the sum 123.
            Application.DoEvents()
            Assert.Equal("123", form.Tx_Hz02.Text)
        End Using
    End Sub

    <Fact>
    Sub FramesHeadedBy253SumTenFramesWithTheHighBytesWeighted100()
        Using form As Form1 = ShowForm()
            Dim addTextHex2 As MethodInfo = GetType(Form1).GetMethod("AddTextHex2", BindingFlags.Instance Or BindingFlags.NonPublic)
            form.RxData11.Text = 1
            ' A byte that arrives before any 253 header is not counted.
            addTextHex2.Invoke(form, {7}) ' no header yet: skipped
            For frame As Integer = 1 To 21
                ' Each frame reads as 12 * 100 + 34 = 1234, and ten of them make 12340.
                For Each value As Integer In {253, 1, 12, 34}
                    addTextHex2.Invoke(form, {value})
                Next
                ' Clearing after frame 11 shows the asserted value is written by a later group of
                ' ten, not left over from the first.
                If frame = 11 Then form.Tx_Hz02.Text = ""
            Next
            Assert.Equal("12340", form.Tx_Hz02.Text)
        End Using
    End Sub
End Class
