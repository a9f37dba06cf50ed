' Loads a comma-separated command program in Shift_JIS from the program folder into the two-column
' table DSP1. It then lists and checks that program in Tx_Program and runs it one command at a
' time through 自動制御メイン. Form controls hold the shared state as text: Pro_a is the row count, Au_ok
' the error flag, Au_PGNo1 the current step index, Au_C1 the wait counter, Au_Tx2 the power ramp
' mode and Lb_PowA the output power. A program must be loaded through Bt_Au_kousin_Click before
' Bt_AutoStart_Click will start it, and a program the check marked bad is refused. Reaching the
' last row either restarts at step 0 or stops, depending on Au_CkBox1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The file is read twice: the first pass only counts rows and fields so DSP1 can be sized, and
    ''' the second fills it. For example, three rows of two fields give Pro_a = 3, Pro_b = 2 and
    ''' DSP1(2, 1).
    ''' </summary>
    Private Sub ファイル内データ表示()
        ' 転送ファイルの内容をテキストボックスに取込表示する
        Dim tfp As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Dim tfp2 As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Try
            Dim s3, s4 As String
            s3 = Program_Name.Text
            ' The path is relative, so it resolves against the current working directory.
            s4 = "program\" & s3

            '--------------------------------------------------
            '▼転送中のファイルを読込む処理(行数・列数を確定)
            '--------------------------------------------------
            tfp = New Microsoft.VisualBasic.FileIO.TextFieldParser(s4, System.Text.Encoding.GetEncoding("Shift_JIS"))

            tfp.SetDelimiters(",")

            Dim currentRow As String()
            'データ行数
            Dim cnt1 As Integer = 0
            'データ列数
            Dim cnt2 As Integer = 0

            'すべての行を読み込む。
            Do While Not tfp.EndOfData
                '１行読み込む
                currentRow = tfp.ReadFields()

                '行内の要素数を数える
                cnt2 = currentRow.Length

                'データ行数
                cnt1 += 1
            Loop
            tfp.Close()
            ' Pro_a keeps the true row count, which later serves as the end-of-program step index;
            ' an empty file leaves it at 0, which Bt_AutoStart_Click rejects.
            Pro_a.Text = cnt1
            Pro_b.Text = cnt2
            ' Counts become upper bounds here because ReDim takes the highest index, not the size.
            cnt1 -= 1
            cnt2 -= 1
            ' Only the last row's field count sizes the columns, so every row needs at least that
            ' many fields. A shorter row throws below and ends up in the outer handler's
            ' comma-error message, which closes the file.
            ReDim DSP1(cnt1, cnt2)

            '--------------------------------------------------
            'ファイル内容をテキストボックスに取込
            '--------------------------------------------------
            tfp2 = New Microsoft.VisualBasic.FileIO.TextFieldParser(s4, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Dim cnt3 As Integer = 0
            tfp2.SetDelimiters(",")
            Dim currentRow2 As String()

            Do While Not tfp2.EndOfData
                currentRow2 = tfp2.ReadFields()
                ' Only fields 0 to cnt2 are copied, so extra fields on a longer row are ignored.
                For i As Integer = 0 To cnt2
                    DSP1(cnt3, i) = currentRow2(i)
                Next
                cnt3 += 1
            Loop
            tfp2.Close()

            '--------------------------------------------------
            'プログラムリストをテキストボックスに表示
            '--------------------------------------------------
            '　プログラム内容を表示
            Tx_Program.Text = ""
            Tx_Program.AppendText("ﾌｧｲﾙ : " & Program_Name.Text)
            Tx_Program.AppendText(Environment.NewLine)

            Dim s7 As String
            ' Au_ok starts at 0, and any line that fails a check sets it to 1, which blocks
            ' Bt_AutoStart_Click.
            Au_ok.Text = 0
            Dim cnt As Integer = 1

            'プログラム内容の変換表示処理
            For i As Integer = 0 To cnt1
                ' Line numbers are 1-based and zero-padded, so the first row shows as 0001, the
                ' same number shown as the step during execution.
                s7 = cnt
                s7 = s7.PadLeft(4, "0")
                Dim s5 As String = ""
                Try
                    ' 変更する文字をlistから取り出す
                    Dim a6 As String = "xx不明xx"
                    ' Parameters stay strings, and comparing them with numbers makes Visual Basic
                    ' convert them, so a non-numeric value throws and is reported by the inner
                    ' Catch. pw needs a whole number from 0 to 100: 50 passes, while 50.5 and 101
                    ' fail.
                    If DSP1(i, 0) = "pw" Then
                        ' パワー指示
                        If DSP1(i, 1) >= 0 And DSP1(i, 1) <= 100 And DSP1(i, 1) = Int(DSP1(i, 1)) Then
                        Else
                            s5 = "※記述エラー"
                            Au_ok.Text = 1
                        End If
                        a6 = "パワー"
                    ElseIf DSP1(i, 0) = "t" Then
                        ' 時間指示
                        a6 = "時間"
                        ' t needs a non-negative whole number, because 自動制御メイン counts up to it one
                        ' call at a time.
                        If DSP1(i, 1) >= 0 And DSP1(i, 1) = Int(DSP1(i, 1)) Then
                        Else
                            s5 = "※記述エラー"
                            Au_ok.Text = 1
                        End If
                    ElseIf DSP1(i, 0) = "d" Then
                        ' 前進後退
                        a6 = "前進/後退"
                        ' d accepts only the exact texts 1 and 0.
                        If DSP1(i, 1) = "1" Then
                        ElseIf DSP1(i, 1) = "0" Then
                        Else
                            s5 = "※記述エラー"
                            Au_ok.Text = 1
                        End If
                    ElseIf DSP1(i, 0) = "ps" Then
                        ' 加速/減速率
                        a6 = "加速/減速率"
                        ' ps only needs to be non-negative; execution treats 0 as direct power and
                        ' any other value as gradual.
                        If DSP1(i, 1) >= 0 Then
                        Else
                            s5 = "※記述エラー"
                            Au_ok.Text = 1
                        End If
                    ElseIf DSP1(i, 0) = "m" Then
                        ' mp3 再生
                        a6 = "MP3再生"
                    ElseIf DSP1(i, 0) = ";" Then
                        ' コメント指示
                        a6 = "コメント"
                        ' The comment text is blanked so the listing shows only the label;
                        ' execution never reads it.
                        DSP1(i, 1) = ""
                    Else
                        ' エラー
                        s5 = "※記述エラー"
                        Au_ok.Text = 1
                    End If
                    Dim s6 As String
                    s6 = DSP1(i, 0)
                    ' One-letter commands are padded to two characters so the listing columns line
                    ' up, e.g. t becomes "t ".
                    s6 = s6.PadRight(2, " "c)
                    Tx_Program.AppendText(s7 & " : " & s6 & "【" & a6 & " " & DSP1(i, 1) & "】" & "　" & s5)
                    Tx_Program.AppendText(Environment.NewLine)
                    cnt += 1
                Catch ex As Exception
                    ' The line still takes a number so later lines keep matching their row
                    ' positions.
                    Tx_Program.AppendText(s7 & " : " & "※記述エラー (例外処理)")
                    Tx_Program.AppendText(Environment.NewLine)
                    Au_ok.Text = 1
                    cnt += 1
                End Try
            Next

            If Au_ok.Text = 0 Then
                Tx_PGok.ForeColor = Color.Blue
                Tx_PGok.Text = "プログラムOK"
            Else
                Tx_PGok.ForeColor = Color.Red
                Tx_PGok.Text = "プログラムNG"
            End If

        Catch ex As Exception
            '例外が発生したときの処理
            If tfp IsNot Nothing Then tfp.Close()
            If tfp2 IsNot Nothing Then tfp2.Close()
            ' Any failure outside the per-line handler, such as a missing file, also ends up at
            ' this message.
            MsgBox("記述エラーにより読込不可(分割(ｶﾝﾏ)不良)", , "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' Runs at most one command per call and moves Au_PGNo1 to the next row once that command is
    ''' finished; t and gradual pw need several calls before they finish.
    ''' </summary>
    Private Sub 自動制御メイン()
        '自動制御(１ｍｓｅｃ)

        '実行Stepの計算
        Dim s5 As Integer
        s5 = Au_PGNo1.Text
        Dim s7 As String
        ' The displayed step is one-based, matching the 0001-style numbers in the listing.
        s7 = s5 + 1
        s7 = s7.PadLeft(4, "0")
        Au_Tx1.Text = s7
        Dim PG_ccm As String   '命令
        Dim PG_par As String   '変量
        ' Au_PGNo1 must stay below the row count; the end check at the bottom resets or stops the
        ' run once it reaches Pro_a.
        PG_ccm = DSP1(s5, 0)
        PG_par = DSP1(s5, 1)
        '命令
        If PG_ccm = "t" Then
            '**時間指示**
            Dim t1 As Integer
            t1 = Au_C1.Text
            ' Au_C1 counts the calls spent on this t line and is reset on leaving it. With t,5 it
            ' goes from 0 to 5 over five calls and the sixth call advances, so the wait is one
            ' call longer than the parameter.
            If PG_par = t1 Then
                s5 += 1
                Au_PGNo1.Text = s5
                t1 = 0
                Au_C1.Text = t1
            Else
                t1 += 1
                Au_C1.Text = t1
            End If
        ElseIf PG_ccm = "pw" Then
            '**パワー処理**
            Dim t3 As Integer
            t3 = Lb_PowA.Text
            ' Au_Tx2 is the mode set by ps: 0 jumps straight to the target, and 1 moves one unit
            ' per call.
            If Au_Tx2.Text = 0 Then
                ' 直接
                Lb_PowA.Text = PG_par
                s5 += 1
                Au_PGNo1.Text = s5
            ElseIf Au_Tx2.Text = 1 Then
                ' 漸次
                If PG_par = t3 Then
                    ' 一致
                    Lb_PowA.Text = t3
                    s5 += 1
                    Au_PGNo1.Text = s5
                Else
                    ' Example: going from 10 to a target of 13, the power reads 11, 12 and 13 over
                    ' three calls, and the fourth call sees the match and advances.
                    If PG_par > t3 Then
                        t3 += 1
                        Lb_PowA.Text = t3
                    ElseIf PG_par < t3 Then
                        t3 -= 1
                        Lb_PowA.Text = t3
                    End If
                End If
            End If
        ElseIf PG_ccm = "d" Then
            '**前進後退データ設定処理**
            If PG_par = 0 Then
                ' bit4_5 holds the direction chosen by d.
                bit4_5.Text = 0
                s5 += 1
                Au_PGNo1.Text = s5
            ElseIf PG_par = 1 Then
                bit4_5.Text = 1
                s5 += 1
                Au_PGNo1.Text = s5
            End If
        ElseIf PG_ccm = "ps" Then
            '**加速/減速度**
            If PG_par = 0 Then
                ' ps changes only the mode used by later pw commands.
                Au_Tx2.Text = 0
                s5 += 1
                Au_PGNo1.Text = s5
            Else
                Au_Tx2.Text = 1
                s5 += 1
                Au_PGNo1.Text = s5
            End If
        ElseIf PG_ccm = "m" Then   '音楽再生
            '**音楽プレイヤー再生**
            Au_music.Text = PG_par
            ' Only an exception stops the run here; プログラム再生 returns without throwing when MCI
            ' refuses to open the file, so in that case the step still advances.
            Try
                音楽１停止()
                プログラム再生()
                s5 += 1
                Au_PGNo1.Text = s5
            Catch ex As Exception
                ' On failure the step is not advanced; the output power is zeroed and the run flag
                ' cleared, as the stop button does.
                Lb_PowA.Text = 0
                AutoStartF.Text = 0
                Bt_AutoStart.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images" & "/Pow_off.gif")
                MsgBox("MP3ファイルが取込みできませんでした", , "エラー")
            End Try
        ElseIf PG_ccm = ";" Then
            '**コメント処理**
            s5 += 1
            Au_PGNo1.Text = s5
        End If
        ' 速度変更の場合も、必ず１回は処理が必要。

        Au_Tx3.Text = Au_C1.Text

        ' Once the last row's command finishes, s5 equals the row count. With Au_CkBox1 checked
        ' the program restarts at row 0; otherwise the run flag is cleared and the button image
        ' switched off.
        Dim s3 As Integer
        s3 = Pro_a.Text
        If Au_CkBox1.Checked = True Then
            '繰り返し動作
            If s5 = s3 Then
                Au_PGNo1.Text = 0
            End If
        Else
            If s5 = s3 Then
                AutoStartF.Text = 0
                Bt_AutoStart.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images" & "/Pow_off.gif")
            End If
        End If
    End Sub

    Private Sub Bt_AutoStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_AutoStart.Click
        'プログラム自動制御スタートＳＷ
        If Pro_a.Text = 0 Then
            MsgBox("実行するプログラムがありません", , "エラー")
            Exit Sub
        End If
        If Au_ok.Text = 1 Then
            MsgBox("プログラム中のエラー箇所を修正して下さい", , "エラー")
            Exit Sub
        End If
        ' Starting resets the step index and wait counter, but Au_Tx2 keeps its last value.
        If AutoStartF.Text = 0 Then
            Au_PGNo1.Text = 0
            AutoStartF.Text = 1
            Au_C1.Text = 0          ' 経過時間計算
            Bt_AutoStart.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images" & "/Pow_on.gif")
        ElseIf AutoStartF.Text = 1 Then
            ' Stopping also drops the output power to 0.
            Lb_PowA.Text = 0          ' powa
            AutoStartF.Text = 0
            Bt_AutoStart.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images" & "/Pow_off.gif")
        End If
    End Sub

    Private Sub プログラム再生()
        Dim s2 As String

        s2 = "MP3\" & Au_music.Text     ' Targetのフォルダーを参照
        Dim MCIcommand As String

        ' The path is quoted so file names with spaces still parse as one MCI argument, and
        ' aliasName lets the play command refer to the opened device.
        MCIcommand = "open """ & s2 & """ alias " & aliasName

        ' mciSendString returns 0 on success; after a failed open the method returns without
        ' playing and without raising an error.
        If mciSendString(MCIcommand, Nothing, 0, IntPtr.Zero) <> 0 Then

            Exit Sub
        End If
        '再生
        MCIcommand = "play " & aliasName
        mciSendString(MCIcommand, Nothing, 0, IntPtr.Zero)
    End Sub

    Private Sub Bt_Au_kousin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Au_kousin.Click
        ' Reloading is refused while a run is active, because it would replace DSP1 and Pro_a
        ' under the running step index.
        If AutoStartF.Text = 1 Then
            MsgBox("プログラム制御を停止して下さい", , "エラー")
        Else
            '   ProgramListの押された位置を検出
            Dim ix As Integer
            ix = Program_List.SelectedIndex
            ' Nothing happens when no list entry is selected.
            If ix = -1 Then
            Else
                '   選択された物を表示(Program_Name)に
                Program_Name.Text = Program_List.Text

                'プログラムをファイルから表示呼び出し変換する
                ファイル内データ表示()
            End If
        End If
    End Sub

    Private Sub Bt_Front_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Front.Click
        '最前面表示
        If Me.TopMost = False Then
            Bt_Front.BackColor = Color.FromArgb(128, 128, 255)
            Me.TopMost = True
        ElseIf Me.TopMost = True Then
            Bt_Front.BackColor = Color.FromArgb(255, 220, 220)
            Me.TopMost = False
        End If
    End Sub

End Class
