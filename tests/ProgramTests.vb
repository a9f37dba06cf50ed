''' <summary>Program files: the list, the load and check, and the run on Tx_T1's ticks.</summary>
Public Class ProgramTests
    ''' <summary>Writes a program file, refreshes the list and clicks the file, as a person does.</summary>
    Private Shared Sub LoadProgram(form As Form1, name As String, ParamArray lines As String())
        ' The refresh re-reads the program folder so the newly written file appears in the list.
        File.WriteAllLines(Path.Combine("program", name), lines)
        Click(form.Bt_Re1)
        form.Program_List.SelectedIndex = form.Program_List.FindStringExact(name)
        ' Raising the list's mouse click loads and checks the selected file, as the OK result in
        ' the next test shows.
        Mouse(form.Program_List, "OnMouseClick")
    End Sub

    <Fact>
    Sub AGoodFileIsListedByNameAndLoadedAsOK()
        Using form As Form1 = ShowForm()
            ' a.mp3 is named though MP3/ holds no such file, and the program still passes, so the
            ' check does not look for it.
            LoadProgram(form, "good.csv", "pw,30", "t,5", "d,1", "ps,0", "m,a.mp3", ";,note")
            Assert.Equal("good.csv", form.Program_List.Text)
            ' Each shown line is numbered in four digits and followed by its meaning in brackets.
            Assert.Contains("0001 : pw【パワー 30】", form.Tx_Program.Text)
            Assert.Contains("0006 : ; 【コメント 】", form.Tx_Program.Text)
            Assert.DoesNotContain("※記述エラー", form.Tx_Program.Text)
            Assert.Equal("プログラムOK", form.Tx_PGok.Text)
            Assert.Equal(Color.Blue, form.Tx_PGok.ForeColor)
        End Using
    End Sub

    <Fact>
    Sub EachFaultyLineIsMarkedAndTheProgramIsNG()
        Using form As Form1 = ShowForm()
            File.WriteAllLines("program/bad.csv", {"pw,101", "d,2", "ps,-1", "go,1", "pw,fast", "pw,-5", "pw,20.5", "t,-1", "t,1.5", "t,soon", "pw,100"})
            Click(form.Bt_Re1)
            form.Program_List.SelectedIndex = 0
            ' Bt_Au_kousin loads the selected file here, just as a click on the list does.
            Click(form.Bt_Au_kousin)
            Dim lines As String() = form.Tx_Program.Lines
            ' Lines(0) is left unchecked; program line n shows at index n, so the ten faulty lines
            ' sit at 1 to 10.
            For i As Integer = 1 To 10
                Assert.Contains("※記述エラー", lines(i))
            Next
            ' pw,100 passes, so 100 is the largest power accepted.
            Assert.DoesNotContain("※記述エラー", lines(11))
            Assert.Equal("プログラムNG", form.Tx_PGok.Text)
            Assert.Equal(Color.Red, form.Tx_PGok.ForeColor)
        End Using
    End Sub

    <Fact>
    Sub ARunStepsThroughThePowerDirectionWaitAndRampAndStopsAtTheEnd()
        Using form As Form1 = ShowForm()
            LoadProgram(form, "run.csv", "ps,0", "pw,30", "d,1", "t,2", "ps,1", "pw,33", ";,end")
            Click(form.Bt_AutoStart)
            ' One line runs per tick, ps,0, pw,30 and d,1, and with ps at 0 the power jumps
            ' straight to 30.
            Tick(form.Tx_T1, 3)
            Assert.Equal("30", form.Lb_PowA.Text)
            Assert.Equal("1", form.bit4_5.Text)
            Tick(form.Tx_T1, 2)
            ' Au_PGNo1 holds the zero-based index of the line being run, so 3 points at t,2.
            Assert.Equal("3", form.Au_PGNo1.Text) ' still waiting on t,2
            ' ps,1 makes the following pw move toward 33 in steps instead of jumping.
            Tick(form.Tx_T1, 3)
            Assert.Equal("31", form.Lb_PowA.Text) ' the ramp moves 1 a tick
            Tick(form.Tx_T1, 3)
            Assert.Equal("33", form.Lb_PowA.Text)
            Assert.Equal("1", form.AutoStartF.Text)
            ' The tick after the last line ends the run, and the power is left at 33, not reset.
            Tick(form.Tx_T1)
            Assert.Equal("0", form.AutoStartF.Text)
            Assert.Equal("Pow_off", Shown(form.Bt_AutoStart.Image))
            Assert.Equal("33", form.Lb_PowA.Text)
        End Using
    End Sub

    <Fact>
    Sub WithRepeatTheRunStartsOverAndTheButtonStopsItAtPowerZero()
        Using form As Form1 = ShowForm()
            LoadProgram(form, "loop.csv", "ps,0", "pw,20", ";,again")
            form.Au_CkBox1.Checked = True
            Click(form.Bt_AutoStart)
            Assert.Equal("Pow_on", Shown(form.Bt_AutoStart.Image))
            Tick(form.Tx_T1, 3)
            Assert.Equal("0", form.Au_PGNo1.Text)
            Assert.Equal("1", form.AutoStartF.Text)
            Tick(form.Tx_T1, 2)
            Assert.Equal("20", form.Lb_PowA.Text)
            ' Stopping by hand clears the flag and sets the power to 0, unlike the end of a run.
            Click(form.Bt_AutoStart)
            Assert.Equal("0", form.AutoStartF.Text)
            Assert.Equal("0", form.Lb_PowA.Text)
        End Using
    End Sub
End Class
