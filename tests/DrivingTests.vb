''' <summary>Manual driving through Form1's buttons, keys and Pow_T1, as the program joins them.</summary>
Public Class DrivingTests
    <Fact>
    Sub HoldingUpStepsThePowerUntil100AndReleaseStopsIt()
        Using form As Form1 = ShowForm()
            ' From 85 the held button adds the selected step on each Pow_T1 tick, so one tick
            ' gives 95.
            form.CBox1.SelectedIndex = 9 ' step 10
            form.Lb_PowA.Text = 85
            Mouse(form.Bt_PowUP, "OnMouseDown")
            Tick(form.Pow_T1)
            Assert.Equal("95", form.Lb_PowA.Text)
            ' 95 + 10 = 105 is held to 100, and the next tick stays at 100, so 100 is the ceiling.
            Tick(form.Pow_T1, 2)
            Assert.Equal("100", form.Lb_PowA.Text)
            Mouse(form.Bt_PowUP, "OnMouseUp")
            ' After the release, a tick leaves a newly set 50 alone, so stepping stops with the
            ' button.
            form.Lb_PowA.Text = 50
            Tick(form.Pow_T1)
            Assert.Equal("50", form.Lb_PowA.Text)
        End Using
    End Sub

    <Fact>
    Sub HoldingDownStepsThePowerAndRaisesItToTheFloor()
        Using form As Form1 = ShowForm()
            form.CBox1.SelectedIndex = 3 ' step 4
            form.CBox2.SelectedIndex = 14 ' floor 28
            form.Lb_PowA.Text = 40
            Mouse(form.Bt_PowDOWN, "OnMouseDown")
            Tick(form.Pow_T1)
            ' 40 - 4 = 36; two more ticks give 32 and then 28, which meets the floor.
            Assert.Equal("36", form.Lb_PowA.Text)
            Tick(form.Pow_T1, 2)
            Assert.Equal("28", form.Lb_PowA.Text)
            Mouse(form.Bt_PowDOWN, "OnMouseUp")
            ' Lb_PowDOWN is back to 0 once the down button is let go.
            Assert.Equal("0", form.Lb_PowDOWN.Text)
        End Using
    End Sub

    <Fact>
    Sub AStepPastZeroGivesZeroAndThenTheFloor()
        Using form As Form1 = ShowForm()
            form.CBox1.SelectedIndex = 4 ' step 5
            form.Lb_PowA.Text = 3
            Mouse(form.Bt_PowDOWN, "OnMouseDown")
            ' With the default floor of 0, 3 - 5 = -2 comes out as 0.
            Tick(form.Pow_T1)
            Assert.Equal("0", form.Lb_PowA.Text)
            form.CBox2.SelectedIndex = 5 ' floor 10
            form.Lb_PowA.Text = 3
            ' The button is still held; with the floor now 10 the same step from 3 gives 10, so a
            ' result under the floor is lifted to it.
            Tick(form.Pow_T1)
            Assert.Equal("10", form.Lb_PowA.Text)
        End Using
    End Sub

    <Fact>
    Sub KeysWAndEHoldTheStepsAndRStopsBelowTheFloor()
        Using form As Form1 = ShowForm()
            form.CBox2.SelectedIndex = 5 ' floor 10
            form.Lb_PowA.Text = 50
            ' The default step of 2 applies; holding W for one tick adds it, and the tick after
            ' release adds nothing, giving 52.
            Key(form, "OnKeyDown", Keys.W)
            Tick(form.Pow_T1)
            Key(form, "OnKeyUp", Keys.W)
            Tick(form.Pow_T1)
            Assert.Equal("52", form.Lb_PowA.Text)
            Key(form, "OnKeyDown", Keys.E)
            Tick(form.Pow_T1)
            Key(form, "OnKeyUp", Keys.E)
            Tick(form.Pow_T1)
            Assert.Equal("50", form.Lb_PowA.Text)
            ' R sets the power to 0 at once, with no tick, and the floor of 10 does not lift it.
            Key(form, "OnKeyDown", Keys.R)
            Assert.Equal("0", form.Lb_PowA.Text)
        End Using
    End Sub

    <Fact>
    Sub TheStopButtonSetsZeroBelowTheFloor()
        Using form As Form1 = ShowForm()
            form.CBox2.SelectedIndex = 5 ' floor 10
            form.Lb_PowA.Text = 50
            ' Even after a tick the stop leaves 0 in place, though the floor is 10.
            Click(form.Bt_PowSTOP)
            Tick(form.Pow_T1)
            Assert.Equal("0", form.Lb_PowA.Text)
        End Using
    End Sub

    <Fact>
    Sub TheDisplayBlanksLeadingZeros()
        Using form As Form1 = ShowForm()
            ' Cells read hundreds, tens, ones; each image is named 10 plus its digit, or 10n where
            ' the cell is blank.
            form.Lb_PowA.Text = 7
            Tick(form.Pow_T1)
            Assert.Equal("10n 10n 107", Display(form))
            ' 40 blanks only the hundreds cell; the zero in the ones place is shown.
            form.Lb_PowA.Text = 40
            Tick(form.Pow_T1)
            Assert.Equal("10n 104 100", Display(form))
            form.Lb_PowA.Text = 105
            Tick(form.Pow_T1)
            Assert.Equal("101 100 105", Display(form))
        End Using
    End Sub

    <Fact>
    Sub TheDirectionButtonAndKeyTFlipTheLamps()
        Using form As Form1 = ShowForm()
            ' The click sets bit4_5 to 1 and lights the reverse lamp; the lamps are checked after
            ' a tick.
            Click(form.Bt_PowFR)
            Tick(form.Pow_T1)
            Assert.Equal("1", form.bit4_5.Text)
            Assert.Equal("F_OFF R_ON", Shown(form.PB_F.Image) & " " & Shown(form.PB_R.Image))
            Key(form, "OnKeyDown", Keys.T)
            Tick(form.Pow_T1)
            Assert.Equal("0", form.bit4_5.Text)
            Assert.Equal("F_ON R_OFF", Shown(form.PB_F.Image) & " " & Shown(form.PB_R.Image))
        End Using
    End Sub

    <Fact>
    Sub ThePwmFrequencyIsCopiedOnEachTick()
        Using form As Form1 = ShowForm()
            ' The tick copies the track bar's value into both Lb_PowB and Tx_Hz01.
            form.TBar1.Value = 150
            Tick(form.Pow_T1)
            Assert.Equal("150", form.Lb_PowB.Text)
            Assert.Equal("150", form.Tx_Hz01.Text)
        End Using
    End Sub

    <Fact>
    Sub TheFrontButtonTogglesKeepOnTopAndItsColour()
        Using form As Form1 = ShowForm()
            Click(form.Bt_Front)
            Assert.True(form.TopMost)
            ' Colours are compared as ARGB values because Color equality also compares whether a
            ' colour is a named one.
            Assert.Equal(Color.FromArgb(128, 128, 255).ToArgb(), form.Bt_Front.BackColor.ToArgb())
            Click(form.Bt_Front)
            Assert.False(form.TopMost)
            Assert.Equal(Color.FromArgb(255, 220, 220).ToArgb(), form.Bt_Front.BackColor.ToArgb())
        End Using
    End Sub
End Class
