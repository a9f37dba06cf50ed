''' <summary>MP3 playback through the MCI stand-in, whose winmm.log lists each command and its answer.</summary>
Public Class Mp3Tests
    Private Shared Function Mci() As String()
        ' Reading and then deleting the log leaves only later commands for the next call; with no
        ' log the result is empty.
        Dim lines As String() = If(File.Exists("winmm.log"), File.ReadAllLines("winmm.log"), {})
        File.Delete("winmm.log")
        Return lines
    End Function

    ''' <summary>Play stops and closes the alias first, which an earlier test may have left open.</summary>
    Private Shared Sub AssertStoppedThenPlayed(file As String)
        Dim lines As String() = Mci()
        ' Only the command names of stop and close are checked, since their answers depend on
        ' whether the alias was left open.
        Assert.Equal({"stop MediaFile", "close MediaFile"}, lines.Take(2).Select(Function(line) line.Split("="c)(0).Trim()))
        ' The open names the file by the relative MP3\ path and must answer 0 before play is sent.
        Assert.Equal({"open ""MP3\" & file & """ alias MediaFile = 0", "play MediaFile = 0"}, lines.Skip(2))
    End Sub

    <Fact>
    Sub PlayOpensAndPlaysTheSelectedFileAndStopClosesIt()
        Using form As Form1 = ShowForm("song.mp3")
            form.ListBox2.SelectedIndex = 0
            Assert.Equal("song.mp3", form.ListBox2.Text)
            Click(form.Bt_PP)
            AssertStoppedThenPlayed("song.mp3")
            Click(form.BT_PS)
            Assert.Equal({"stop MediaFile = 0", "close MediaFile = 0"}, Mci())
        End Using
    End Sub

    <Fact>
    Sub AMissingFileFailsToOpenAndIsNotPlayed()
        Using form As Form1 = ShowForm("gone.mp3")
            ' The file goes after the list was filled, so the list still offers it while the open
            ' answers a non-zero code.
            File.Delete("MP3/gone.mp3")
            form.ListBox2.SelectedIndex = 0
            Click(form.Bt_PP)
            Dim lines As String() = Mci()
            Assert.Equal("open ""MP3\gone.mp3"" alias MediaFile = 275", lines.Last())
            Assert.DoesNotContain(lines, Function(line) line.StartsWith("play"))
        End Using
    End Sub

    <Fact>
    Sub AProgramsMStepPlaysTheFileItNames()
        Using form As Form1 = ShowForm("bell.mp3")
            File.WriteAllLines("program/music.csv", {"m,bell.mp3", ";,end"})
            ' The program is loaded through Bt_Au_kousin; one Tx_T1 tick runs its m line and moves
            ' Au_PGNo1 to 1.
            Click(form.Bt_Re1)
            form.Program_List.SelectedIndex = 0
            Click(form.Bt_Au_kousin)
            Click(form.Bt_AutoStart)
            Tick(form.Tx_T1)
            AssertStoppedThenPlayed("bell.mp3")
            Assert.Equal("1", form.Au_PGNo1.Text)
        End Using
    End Sub
End Class
