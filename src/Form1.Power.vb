' Drives a power-control form whose state is kept in label texts, with "0" and "1" acting as
' flags. Load fills the step and floor combo boxes, shows the start images, zeroes the labels and
' starts the helper routines. Com_T1 polls the serial port names into ListBox1, and a click copies
' the chosen name into Lb_com3. The power buttons set Lb_PowUP or Lb_PowDOWN only while pressed.
' Pow_T1 reads those flags on every tick to step Lb_PowA inside its limits, refresh the displays
' and pick the direction images.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '☆☆☆☆☆☆☆☆   フォームの色  ☆☆☆☆☆☆☆☆☆☆
        Bt_Front.BackColor = Color.FromArgb(255, 220, 220)
        TopMost = False
        '☆☆☆☆☆☆☆☆☆☆☆☆☆ コンボボックスで数値を選択させる ☆☆☆☆☆☆☆☆☆☆☆☆☆☆
        With CBox1
            .Items.Add("1") : .Items.Add("2") : .Items.Add("3") : .Items.Add("4") : .Items.Add("5")
            .Items.Add("6") : .Items.Add("7") : .Items.Add("8") : .Items.Add("9") : .Items.Add("10")
            .DropDownStyle = ComboBoxStyle.DropDownList ' 文字列入力を無効にする
            ' Index 1 selects "2", so the default power step is 2.
            .SelectedIndex = 1 '初期値を設定します
        End With
        With CBox2
            .Items.Add("0") : .Items.Add("2") : .Items.Add("4") : .Items.Add("6") : .Items.Add("8") : .Items.Add("10")
            .Items.Add("12") : .Items.Add("14") : .Items.Add("16") : .Items.Add("18") : .Items.Add("20") : .Items.Add("22")
            .Items.Add("24") : .Items.Add("26") : .Items.Add("28") : .Items.Add("30") : .Items.Add("32") : .Items.Add("34")
            .Items.Add("36") : .Items.Add("38") : .Items.Add("40")
            .DropDownStyle = ComboBoxStyle.DropDownList ' 文字列入力を無効にする
            ' Index 0 selects "0", so by default power can be lowered all the way to zero.
            .SelectedIndex = 0 '初期値を設定します
        End With
        '☆☆☆☆☆☆☆☆☆☆☆☆☆☆    7seg 表示  ☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆
        PB03.Image = Image.FromFile(Application.StartupPath & "/images/10n.gif")
        PB02.Image = Image.FromFile(Application.StartupPath & "/images/10n.gif")
        PB01.Image = Image.FromFile(Application.StartupPath & "/images/100.gif")
        PB00.Image = Image.FromFile(Application.StartupPath & "/images/t.gif")
        '☆☆☆☆☆☆☆☆☆☆☆☆☆ 7seg 表示 END        ☆☆☆☆☆☆☆☆☆☆☆☆☆☆
        '☆☆☆☆☆☆☆☆☆☆☆☆☆☆ 正逆転表示      ☆☆☆☆☆☆☆☆☆☆☆☆☆
        PB_F.Image = Image.FromFile(Application.StartupPath & "/images/F_ON.gif")
        PB_R.Image = Image.FromFile(Application.StartupPath & "/images/R_OFF.gif")
        '☆☆☆☆☆☆☆☆☆☆☆☆☆☆ 正逆転表示      ☆☆☆☆☆☆☆☆☆☆☆☆☆
        Bt_PP.Image = Image.FromFile(Application.StartupPath & "/images/p.gif")
        BT_PS.Image = Image.FromFile(Application.StartupPath & "/images/s.gif")
        '☆☆☆☆☆☆☆☆                  ボタンの処理         ☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆
        Bt_PowUP.BackColor = Color.FromArgb(250, 250, 250)
        Bt_PowDOWN.BackColor = Color.FromArgb(250, 250, 250)
        '☆☆☆☆☆☆☆☆☆                   初期化 
        Lb_com1.Text = 0 : Lb_com2.Text = 0 : Lb_com3.Text = 0
        '☆☆☆☆☆☆☆☆☆☆☆☆                   COM 設定　　         ☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆
        Bt_COM.Image = Image.FromFile(Application.StartupPath & "/images/Pow_off.gif")
        Bt_AutoStart.Image = Image.FromFile(Application.StartupPath & "/images/Pow_off.gif")
        '☆☆☆☆☆☆☆☆☆  Pow選択　　
        TBar1.Enabled = True

        ' Reset must run before Pow_T1 reads the power labels, because CByte and CDbl need numeric
        ' text in them.
        Call Reset()
        Call MP3_List()
        KeyPreview = True
        Call プログラムファイル表示()
    End Sub

    Private Sub Reset()
        ' Every flag and counter label gets the text "0", because the timer handlers test these
        ' labels against 0 and 1.
        Lb_PowUP.Text = 0 : Lb_PowDOWN.Text = 0 : Lb_PowA.Text = 0 : Lb_PowB.Text = 0
        F_Pow1.Text = 0 : F_Tx1.Text = 0
        RxData11.Text = 0 : RxData12.Text = 0 : RxData13.Text = 0
        Henkan2_in.Text = 0 : Henkan2_out.Text = 0
        TxData11_2.Text = 0
        Lb_PWM_C.Text = 0 : Lb_PWM_a.Text = 0 : Lb_PWM_b.Text = 0
        F_Rx1.Text = 0 : F_Rx2.Text = 0
        AutoStartF.Text = 0 : Au_C1.Text = 0 : Au_C2.Text = 0 : Au_PGNo1.Text = 0
        Au_sp1.Text = 0 : Au_sp2.Text = 0 : Au_sp3.Text = 0
        Pro_a.Text = 0 : Pro_b.Text = 0
        Au_ok.Text = 0
        bit_S1.Text = 0 : bit_S2.Text = 0
        au_pf.Text = 0
    End Sub

    Private Sub Com_T1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com_T1.Tick
        ' The array has room for 31 port names.
        Dim ListA(30) As String
        Dim i, Last_Count, Count As Integer

        Count = 0 : Last_Count = 0
        ' The count from the previous tick lets the list be rebuilt only when the number of ports
        ' changes.
        Last_Count = CInt(Lb_com1.Text)
        For Each strA As String In My.Computer.Ports.SerialPortNames
            ' Each name passes through Lb_com2, so after the loop that label holds the last port
            ' listed.
            Lb_com2.Text = strA
            ListA(Count) = Lb_com2.Text
            Count = Count + 1
        Next
        Lb_com1.Text = Count
        ' With 2 ports on both ticks, the method returns here and the list and any selection in it
        ' stay as they are.
        If (Last_Count = Count) Then Return
        If (Count = 0) Then
            ListBox1.Items.Clear()
        Else
            ListBox1.Items.Clear()
            For i = 0 To Count - 1
                ListBox1.Items.Add(ListA(i))
            Next
        End If
    End Sub

    Private Sub ListBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseClick
        Lb_com3.Text = ListBox1.Text
    End Sub

    Private Sub Pow_T1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pow_T1.Tick
        ' Power is kept as a Byte, so it always stays between 0 and 255.
        Dim PowA As Byte = CByte(Lb_PowA.Text) '現在のパワー保存
        Dim Pow_up As Byte = CByte(CBox1.Text)
        Dim Pow_down As Byte = CByte(CBox2.Text)
        '＊＊＊＊＊＊＊＊＊                ＵＰ               ＊＊＊＊＊＊＊＊＊＊＊
        If CDbl(Lb_PowUP.Text) = 1 Then
            If (PowA < 100) Then
                PowA += Pow_up
                ' Going up is capped at 100. For example, 95 plus a step of 10 gives 105, which is
                ' then set to 100.
                If PowA > 100 Then
                    PowA = 100
                End If
            End If
            '＊＊＊＊＊＊＊＊＊                ＤＯＷＮ               ＊＊＊＊＊＊＊＊＊＊＊
        ElseIf CDbl(Lb_PowDOWN.Text) = 1 Then
            If (PowA > 0) Then
                Try
                    ' Going down uses the same CBox1 step as going up. Byte subtraction below zero
                    ' raises an overflow error, which the Catch turns into 0.
                    PowA -= Pow_up
                Catch ex As Exception
                    PowA = 0
                End Try

                ' The CBox2 value is the lowest power allowed. With power 3, step 5 and floor 4,
                ' the subtraction fails, the Catch gives 0 and this check raises it to 4.
                If (PowA < Pow_down) Then
                    PowA = Pow_down
                End If
            End If
        End If
        ' When F_Pow1 is not 0, the new value is thrown away and the stored power stays where it
        ' was.
        If CDbl(F_Pow1.Text) = 0 Then Lb_PowA.Text = PowA
        Call デジタル表示()
        ' The displayed frequency comes from the track bar and not from the power value.
        Lb_PowB.Text = TBar1.Value.ToString
        Tx_Hz01.Text = Lb_PowB.Text
        ' 0 shows forward and 1 shows reverse; any other value leaves both images as they were.
        ' The images are loaded from disk on every tick, and the ones they replace are disposed.
        Dim oldF As Image = PB_F.Image, oldR As Image = PB_R.Image
        If (bit4_5.Text) = 0 Then
            PB_F.Image = Image.FromFile(Application.StartupPath & "/images/F_ON.gif") : PB_R.Image = Image.FromFile(Application.StartupPath & "/images/R_OFF.gif")
        ElseIf (bit4_5.Text) = 1 Then
            PB_F.Image = Image.FromFile(Application.StartupPath & "/images/F_OFF.gif") : PB_R.Image = Image.FromFile(Application.StartupPath & "/images/R_ON.gif")
        End If
        ' The identity test is true only when new images were loaded on this tick. Both pictures
        ' are always replaced together, so both old images are disposed together.
        If oldF IsNot Nothing AndAlso oldF IsNot PB_F.Image Then oldF.Dispose() : oldR.Dispose()
    End Sub

    Private Sub Bt_PowUP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowUP.MouseDown
        Bt_PowUP.BackColor = Color.Lime
        ' The power keeps changing on each Pow_T1 tick for as long as the button is held down.
        Lb_PowUP.Text = 1
    End Sub

    Private Sub Bt_powU_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowUP.MouseUp
        Bt_PowUP.BackColor = Color.FromArgb(255, 255, 255) : Lb_PowUP.Text = 0
    End Sub

    Private Sub Bt_powD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowDOWN.MouseDown
        Bt_PowDOWN.BackColor = Color.Lime : Lb_PowDOWN.Text = 1
    End Sub

    Private Sub Bt_powD_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowDOWN.MouseUp
        Bt_PowDOWN.BackColor = Color.FromArgb(255, 255, 255) : Lb_PowDOWN.Text = 0
    End Sub

    Private Sub Bt_PowSTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PowSTOP.Click
        ' This sets the power to zero at once, whatever the F_Pow1 flag or the CBox2 floor says.
        ' The next tick starts from this value.
        Lb_PowA.Text = 0
    End Sub

End Class
