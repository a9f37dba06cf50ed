' Runs a serial link and the form controls around it, with label and text box texts serving as the
' state that the handlers share. Bt_COM_Click opens the port and sets F_Tx1 to 1. From then on,
' each Tx_T1 tick packs Lb_PowA, Lb_PowB and the bit4_* flags into a four-byte frame that starts
' with 250, and clearing F_Tx1 makes the next tick close the port. Received bytes arrive on the
' port's thread and are posted one at a time to AddTextHex2 on the UI thread. There they are
' either summed in groups of ten or read as records after a 253 header, and each result goes to
' Tx_Hz02. Key and button handlers set the flags the timer sends, デジタル表示 shows Lb_PowA as digit
' pictures, and other helpers list folder contents and play an MP3 through MCI commands.
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Toggles the direction flag bit4_5 between 0 and 1; Tx_T1_Tick sends it as the lowest bit of
    ''' the status byte. Nothing changes while F_Pow1 is 1, and the T key applies the same rule.
    ''' </summary>
    Private Sub Bt_PowFR_Click(sender As Object, e As EventArgs) Handles Bt_PowFR.Click
        'フォワード←→リバース反転ボタン
        If F_Pow1.Text = 0 Then
            If bit4_5.Text = 0 Then
                bit4_5.Text = 1
            ElseIf bit4_5.Text = 1 Then
                bit4_5.Text = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows Lb_PowA as three digit pictures: PB01 holds the ones, PB02 the tens and PB03 the
    ''' hundreds. They are loaded from 100.gif to 109.gif under the startup path, and 10n.gif serves
    ''' as a blank for leading zeros.
    ''' </summary>
    Private Sub デジタル表示()
        Dim a As String
        Dim s1 As Integer
        Dim s2 As Integer
        Dim s3 As Integer

        Dim img0 As String = "/images/" & "100" & ".gif"
        Dim img1 As String = "/images/" & "101" & ".gif"
        Dim img2 As String = "/images/" & "102" & ".gif"
        Dim img3 As String = "/images/" & "103" & ".gif"
        Dim img4 As String = "/images/" & "104" & ".gif"
        Dim img5 As String = "/images/" & "105" & ".gif"
        Dim img6 As String = "/images/" & "106" & ".gif"
        Dim img7 As String = "/images/" & "107" & ".gif"
        Dim img8 As String = "/images/" & "108" & ".gif"
        Dim img9 As String = "/images/" & "109" & ".gif"
        Dim imgn As String = "/images/" & "10n" & ".gif"

        a = Lb_PowA.Text
        ' Padding to three characters lets Substring count digits from the right. For example, "7"
        ' becomes "007", giving s1=7, s2=0 and s3=0, so the boxes show 7, a blank and a blank.
        a = a.PadLeft(3, "0")
        s1 = a.Substring(2, 1)
        s2 = a.Substring(1, 1)
        s3 = a.Substring(0, 1)
        ' The images that the new digits replace are disposed at the end.
        Dim old1 As Image = PB01.Image, old2 As Image = PB02.Image, old3 As Image = PB03.Image

        If s1 = 0 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img0)
        ElseIf s1 = 1 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img1)
        ElseIf s1 = 2 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img2)
        ElseIf s1 = 3 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img3)
        ElseIf s1 = 4 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img4)
        ElseIf s1 = 5 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img5)
        ElseIf s1 = 6 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img6)
        ElseIf s1 = 7 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img7)
        ElseIf s1 = 8 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img8)
        ElseIf s1 = 9 Then
            PB01.Image = Image.FromFile(Application.StartupPath & img9)
        End If

        ' The tens place goes blank only when the hundreds digit is also 0. So 105 shows 1, 0, 5,
        ' while 5 shows only the 5.
        If s2 = 0 Then
            If s3 = 0 Then
                PB02.Image = Image.FromFile(Application.StartupPath & imgn)
            Else
                PB02.Image = Image.FromFile(Application.StartupPath & img0)
            End If

        ElseIf s2 = 1 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img1)
        ElseIf s2 = 2 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img2)
        ElseIf s2 = 3 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img3)
        ElseIf s2 = 4 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img4)
        ElseIf s2 = 5 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img5)
        ElseIf s2 = 6 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img6)
        ElseIf s2 = 7 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img7)
        ElseIf s2 = 8 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img8)
        ElseIf s2 = 9 Then
            PB02.Image = Image.FromFile(Application.StartupPath & img9)
        End If


        If s3 = 0 Then
            PB03.Image = Image.FromFile(Application.StartupPath & imgn)
        ElseIf s3 = 1 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img1)
        ElseIf s3 = 2 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img2)
        ElseIf s3 = 3 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img3)
        ElseIf s3 = 4 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img4)
        ElseIf s3 = 5 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img5)
        ElseIf s3 = 6 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img6)
        ElseIf s3 = 7 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img7)
        ElseIf s3 = 8 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img8)
        ElseIf s3 = 9 Then
            PB03.Image = Image.FromFile(Application.StartupPath & img9)
        End If
        ' Old pictures are disposed only after all three boxes hold new ones, and only when PB01
        ' actually received a new image.
        If old1 IsNot Nothing AndAlso old1 IsNot PB01.Image Then old1.Dispose() : old2.Dispose() : old3.Dispose()
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        'データ受信時に呼び出されるsub
        Dim addByte As New MyDelegate(AddressOf AddTextHex2)
        Dim datalength As Integer
        datalength = SerialPort1.BytesToRead 'データ長セット
        ' With no bytes waiting, datalength is 0 and message(-1) is an empty array. The loop below
        ' then posts nothing.
        Dim message(datalength - 1) As Byte 'サイズ行きのバイト配列を用意
        Try
            SerialPort1.Read(message, 0, datalength) '読み込み
            For i = 0 To message.Length - 1
                ' This handler runs on a serial-port thread, so each byte is passed to the UI
                ' thread with BeginInvoke before AddTextHex2 touches the labels. The calls run in
                ' order, and none waits for the UI thread, which waits for this handler in Close.
                BeginInvoke(addByte, message(i))   '- BeginInvokeメソッドを使用して、バイト数だけAddTextHex2を呼ぶ。
            Next
        Catch ex As Exception
            ' A failed read posts RxError to the UI thread. RxError has an empty body, so no
            ' message appears and the bytes of that event are not passed on.
            Dim a As New MyDelegate2(AddressOf RxError)
            Me.BeginInvoke(a)
        End Try

    End Sub

    Sub RxError()
    End Sub


    ''' <summary>
    ''' Opening needs only some entry selected in ListBox1; the port name itself is taken from
    ''' Lb_com3.
    ''' </summary>
    Private Sub Bt_COM_Click(sender As Object, e As EventArgs) Handles Bt_COM.Click
        '通信ポート開設ボタン

        '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
        '※★SerialPort1_DataReceived  　※★SerialPort1_DataReceived
        '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||

        Dim portName As String = Lb_com3.Text              '接続先（COM番号）
        Dim baudRate As String = "9600"   'ボーレート(bps)
        Dim parity As String = "NONE"     'パリティ

        '■ボーレート、パリティなどの設定
        ' ListBox1内にSelectedIndexが-1(選択されていない）
        If ListBox1.SelectedIndex = -1 Then
            MsgBox("接続先がありません", _
            MsgBoxStyle.OkOnly, "COMポートエラー")

        ElseIf SerialPort1.IsOpen = False Then      '通信不能の場合
            '実行する処理
            SerialPort1.PortName = portName                'ポート名セット
            ' The string "9600" is converted to an Integer when it is assigned to BaudRate.
            SerialPort1.BaudRate = baudRate               'ボーレートセット
            SerialPort1.Parity = IO.Ports.Parity.None               'パリティセット

            Try
                '═══Pow_OFF時の処理
                Lb_PWM_a.Text = 0
                Lb_PWM_b.Text = 0
                Lb_PWM_C.Text = 0
                ' F_Tx1 is set before Open. If Open throws, the flag stays 1, but the IsOpen check
                ' in Tx_T1_Tick keeps the timer from writing.
                F_Tx1.Text = 1                 '通信開始
                SerialPort1.Open()           '通信開設

                '■シリアルポートイメージ&通信ステイタスの変更
                Bt_COM.Image = Image.FromFile(Application.StartupPath & "/images/Pow_on.gif")    'イメージ変更→電源オン
                Tx_Com1.Text = Lb_com3.Text & " で通信中"            '接続先の変更
                '|||||||||||||||||||||||||||||||||||||||||||||||||||||||||
                Lb_PowA.Text = 0
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
                Bt_COM.Image = Image.FromFile(Application.StartupPath & "/images/Pow_off.gif")   'イメージ変更→電源オフ

            End Try
        ElseIf SerialPort1.IsOpen = True Then         '通信可能時
            ' Stopping only clears F_Tx1. The next Tx_T1 tick then closes the port, clears the
            ' status texts and swaps the button image.
            F_Tx1.Text = 0                   '通信停止

            Lb_PowA.Text = 0
        End If
    End Sub


    ''' <summary>
    ''' The Byte values posted from SerialPort1_DataReceived widen to this Integer parameter, and
    ''' AddTextHex2 narrows them back with CType.
    ''' </summary>
    Delegate Sub MyDelegate(ByVal ivalue As Integer)   'ビットの値  '受信データ用デリゲート
    Delegate Sub MyDelegate2()               '受信時エラー
    ''' <summary>
    ''' Decodes one received byte per call, keeping all decoding state in form controls between
    ''' calls. While RxData11 is 0 it sums raw bytes; otherwise it reads records made of a 253
    ''' header and three bytes. Lb_PWM_C and Lb_PWM_a are used by both modes.
    ''' </summary>
    Private Sub AddTextHex2(ByVal ivalue As Integer)
        ' SerialPort1_DataReceived に使用する受信データ用サブルーチン
        Dim byteGet As Byte = CType(ivalue, Byte)  '受信データを吸出し、数値変換

        Dim RxData2_1 As Byte
        Dim RxData2_2 As Byte
        Dim RxData2_3 As Byte

        Dim data1 As Byte
        Dim data2 As Integer

        Dim RxData3_1 As Integer
        Dim RxData3_2 As Integer

        ' In summing mode, Lb_PWM_C counts the bytes already added and Lb_PWM_a holds their sum.
        ' Bytes arriving at counts 0 to 8 are added and counted. The byte at count 9 is also
        ' added, the total of ten bytes goes to Tx_Hz02, and both labels reset. For example, ten
        ' bytes of 5 show 50.
        If RxData11.Text = 0 Then 'データ待機（最初も均等）　20120718
            '全てのデータパターン待機

            data1 = Lb_PWM_C.Text
            data2 = Lb_PWM_a.Text

            If data1 = 9 Then '============================================================================
                data2 = data2 + byteGet
                Tx_Hz02.Text = data2
                '##########################################################################################
                Lb_PWM_C.Text = 0
                Lb_PWM_a.Text = 0
                '###########################################################################################
            Else '=====================================================================================
                data2 = data2 + byteGet
                Lb_PWM_a.Text = data2
                data1 = data1 + 1
                Lb_PWM_C.Text = data1
                '=================================================================================
            End If

        Else '############################################################################
            ' In record mode, F_Rx2 holds the state for the next byte and F_Rx1 copies it for this
            ' byte. State 0 waits for 253, state 1 takes the count byte, and states 2 and 3 take
            ' the two data bytes before returning to 0. In state 0, any byte other than 253 is
            ' skipped.
            F_Rx1.Text = F_Rx2.Text
            If F_Rx1.Text = 0 Then 'はじめのデータ
                If byteGet = 253 Then
                    F_Rx2.Text = 1
                End If
            ElseIf F_Rx1.Text = 1 Then   'データ1受信
                F_Rx2.Text = 2

                ' The count byte is written into RxData11, so a 0 here switches all later bytes
                ' into summing mode. Henkan10_2 runs synchronously, reading Henkan2_in and filling
                ' Henkan2_out before the next line copies it.
                RxData11.Text = byteGet              'データバイト数
                Henkan2_in.Text = (byteGet) '10=>2
                Henkan10_2()                 '10進数を二進数に変換
                TxData11_2.Text = Henkan2_out.Text

            ElseIf F_Rx1.Text = 2 Then   'データ2受信
                F_Rx2.Text = 3
                RxData12.Text = byteGet

            ElseIf F_Rx1.Text = 3 Then 'データ3受信
                F_Rx2.Text = 0
                RxData13.Text = byteGet

                ' Here Lb_PWM_C counts records. Below 10, each record's first data byte is added
                ' to Lb_PWM_a and its second to Lb_PWM_b.
                RxData2_1 = Lb_PWM_C.Text

                RxData2_2 = RxData12.Text
                RxData2_3 = RxData13.Text
                ' At count 10, this record is added as well and Tx_Hz02 shows sumA*100 + sumB;
                ' sums of 12 and 34 give 1234. The count then restarts at 1, so later results
                ' cover ten records, while the first one after Bt_COM_Click resets the count to 0
                ' covers eleven.
                If RxData2_1 = 10 Then

                    Lb_PWM_C.Text = 1

                    RxData3_1 = Lb_PWM_a.Text
                    RxData3_2 = Lb_PWM_b.Text
                    RxData3_1 = RxData3_1 + RxData2_2
                    RxData3_2 = RxData3_2 + RxData2_3

                    RxData3_1 = RxData3_1 * 100
                    RxData3_2 = RxData3_1 + RxData3_2
                    Lb_PWM_a.Text = 0
                    Lb_PWM_b.Text = 0

                    Tx_Hz02.Text = RxData3_2

                Else
                    RxData2_1 = RxData2_1 + 1
                    Lb_PWM_C.Text = RxData2_1

                    RxData3_1 = Lb_PWM_a.Text
                    RxData3_2 = Lb_PWM_b.Text
                    RxData3_1 = RxData3_1 + RxData2_2
                    RxData3_2 = RxData3_2 + RxData2_3

                    Lb_PWM_a.Text = RxData3_1
                    Lb_PWM_b.Text = RxData3_2

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick first closes the port if F_Tx1 is 0, then runs 自動制御メイン when AutoStartF is 1, then
    ''' sends one frame if F_Tx1 is 1 and the port is open.
    ''' </summary>
    Private Sub Tx_T1_Tick(sender As Object, e As EventArgs) Handles Tx_T1.Tick
        Dim sdata1 As Byte
        Dim sdata2 As Byte
        Dim sdata3 As Byte 'byte 2進数変換用
        Dim sdata4 As String
        Dim send As Byte()

        ' The port is closed here, not in Bt_COM_Click, which only sets F_Tx1 to 0. This branch
        ' repeats on every tick until F_Tx1 is set back to 1; the image changes only on the tick
        ' that closes the port.
        If F_Tx1.Text = 0 Then
            '■シリアルポートイメージ&通信ステイタスの変更
            If SerialPort1.IsOpen Then Bt_COM.Image = Image.FromFile(Application.StartupPath & "/images/Pow_off.gif")    'イメージ変更→電源オフ
            Try
                SerialPort1.Close()                 '通信停止
                Tx_Com1.Text = ""                  '通信ボート番号非表示
                Tx_Hz02.Text = 0                   'データ受信数非表示
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
            End Try
        End If

        If AutoStartF.Text = 1 Then
            自動制御メイン()
        End If

        If F_Tx1.Text = 1 Then
            If SerialPort1.IsOpen = True Then
                ' sdata1 and sdata2 are Bytes, so Lb_PowA and Lb_PowB must hold 0 to 255 for the
                ' conversion to succeed.
                sdata1 = Lb_PowA.Text
                sdata2 = Lb_PowB.Text
                Dim bitset As Byte()
                ReDim bitset(7)
                bitset(0) = bit4_5.Text 'フォワード←→リバース
                bitset(1) = bit4_1.Text
                bitset(2) = bit4_2.Text
                bitset(3) = bit4_3.Text
                bitset(4) = bit4_4.Text '指令発生
                bitset(5) = 0 '現在地座標データ

                bitset(6) = bit4_6.Text
                bitset(7) = bit4_7.Text
                ' The string is built from bit 7 down to bit 0, so bit4_5 becomes the lowest bit
                ' and bit 5 is always 0. For example, bit4_5=1 and bit4_4=1 with the rest 0 give
                ' "00010001", which converts to 17.
                sdata4 = bitset(7) & bitset(6) & bitset(5) & bitset(4) & bitset(3) & bitset(2) & bitset(1) & bitset(0)
                Lb_Data4.Text = sdata4
                sdata3 = Convert.ToUInt32(sdata4, 2)

                ' bit4_1 to bit4_4 are cleared right after packing, along with bit4_0, so each is
                ' carried in one frame only. bit4_5, bit4_6 and bit4_7 keep their values until
                ' changed elsewhere.
                bit4_4.Text = 0
                bit4_0.Text = 0
                bit4_1.Text = 0
                bit4_2.Text = 0
                bit4_3.Text = 0
                '====================================================

                SerialPort1.Parity = IO.Ports.Parity.None               'パリティセット

                ' The frame is 250, then Lb_PowA, then Lb_PowB, then the packed status byte, four
                ' bytes in all.
                ReDim send(3)
                send(0) = 250
                send(1) = sdata1
                send(2) = sdata2
                send(3) = sdata3

                SerialPort1.Write(send, 0, send.Length)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Uses the Henkan2_in and Henkan2_out text boxes as its input and output, which is how
    ''' AddTextHex2 passes it the count byte.
    ''' </summary>
    Private Sub Henkan10_2()
        '10進数->2進数に変換
        Dim moziretu As String
        Dim suji As Integer

        suji = Henkan2_in.Text
        ' The binary string is read back into an Integer as decimal digits and then turned into
        ' text again: 5 becomes "101", then 101, then "00000101". Input up to 255 keeps it to 8
        ' digits.
        suji = System.Convert.ToString(suji, 2)
        moziretu = suji
        moziretu = moziretu.PadLeft(8, "0")
        Henkan2_out.Text = moziretu
    End Sub

    ''' <summary>
    ''' Fills ListBox2 with the files in an MP3 folder resolved against the current working
    ''' directory; DirectoryInfo.GetFiles throws if that folder does not exist.
    ''' </summary>
    Private Sub MP3_List()
        'Mp3ファイルコレクション表示
        ListBox2.Items.Clear()
        Dim di As New DirectoryInfo("MP3")
        ListBox2.Items.AddRange(di.GetFiles())
    End Sub

    ''' <summary>
    ''' Opens the selected file under aliasName and plays it. If open returns nonzero, the sub ends
    ''' without a message and play is never sent.
    ''' </summary>
    Private Sub 音楽１再生()
        'BGM用音楽演奏
        Dim listNo As Integer
        Dim command As String
        Dim musik_title As String
        Dim musik_file As String

        listNo = ListBox2.SelectedIndex
        If listNo = -1 Then
            MsgBox("MP3ファイルを選択して下さい", _
                            MsgBoxStyle.OkOnly, "エラー")
            Exit Sub
        End If

        musik_title = ListBox2.Text
        ' The listed name is joined to the MP3 folder, and the path is quoted in the command so
        ' names with spaces stay one argument.
        musik_file = "MP3\" & musik_title
        command = "open """ & musik_file & """ alias " & aliasName
        If mciSendString(command, Nothing, 0, IntPtr.Zero) <> 0 Then
            Exit Sub
        End If
        ' MP3再生
        command = "play " & aliasName
        mciSendString(command, Nothing, 0, IntPtr.Zero)
    End Sub

    Private Sub 音楽１停止()
        'BGM停止
        Dim command As String

        command = "stop " & aliasName
        mciSendString(command, Nothing, 0, IntPtr.Zero)
        command = "close " & aliasName
        mciSendString(command, Nothing, 0, IntPtr.Zero)
    End Sub


    ''' <summary>
    ''' Stopping and closing first releases aliasName, so the open in 音楽１再生 can reuse it; this also
    ''' restarts a track that is already playing.
    ''' </summary>
    Private Sub Bt_PP_Click(sender As Object, e As EventArgs) Handles Bt_PP.Click
        '再生ボタン
        音楽１停止()
        音楽１再生()
    End Sub

    Private Sub BT_PS_Click(sender As Object, e As EventArgs) Handles BT_PS.Click
        '音楽停止ボタン
        音楽１停止()
    End Sub


    ''' <summary>
    ''' W and E set Lb_PowUP and Lb_PowDOWN to 1 until Form1_KeyUp clears them. R zeros Lb_PowA, T
    ''' toggles direction under the same F_Pow1 rule as Bt_PowFR_Click, and any other key shows a
    ''' message.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'キー押下　上昇
        If e.KeyCode = Keys.W Then
            Bt_PowUP.BackColor = Color.Lime
            Lb_PowUP.Text = 1

        ElseIf e.KeyCode = Keys.E Then
            Bt_PowDOWN.BackColor = Color.Lime
            Lb_PowDOWN.Text = 1

        ElseIf e.KeyCode = Keys.R Then
            Lb_PowA.Text = 0

        ElseIf e.KeyCode = Keys.T Then

            If F_Pow1.Text = 0 Then
                If bit4_5.Text = 0 Then
                    bit4_5.Text = 1
                ElseIf bit4_5.Text = 1 Then
                    bit4_5.Text = 0
                End If
            End If

        Else
            MsgBox("ポイント動作終了までお待ち下さい", _
                            MsgBoxStyle.OkOnly, "エラー")
        End If

        '===========================================================================

        If SerialPort1.IsOpen = True Then
            ' This runs for every key, including those that only show the message. While the port
            ' is open, setting bit4_4 makes the next frame carry that bit once.
            Rbit11_2.Text = 1
            bit4_4.Text = 1
        End If

    End Sub

    ''' <summary>
    ''' Releasing W or E restores the white button and clears its flag; releasing R or T changes
    ''' nothing.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        'キー開放時上昇停止
        If e.KeyCode = Keys.W Then
            Bt_PowUP.BackColor = Color.White
            Lb_PowUP.Text = 0

        ElseIf e.KeyCode = Keys.E Then
            Bt_PowDOWN.BackColor = Color.White
            Lb_PowDOWN.Text = 0

        ElseIf e.KeyCode = Keys.R Then
            Exit Sub
        ElseIf e.KeyCode = Keys.T Then

        End If

    End Sub

    ''' <summary>
    ''' Toggles F_Pow1, zeroing Lb_PowA when switching to 1. While F_Pow1 is 1, the direction
    ''' toggles from the button and the T key are ignored.
    ''' </summary>
    Private Sub Bt_Auto_Click(sender As Object, e As EventArgs)
        If F_Pow1.Text = 0 Then

            Lb_PowA.Text = 0
            F_Pow1.Text = 1
        ElseIf F_Pow1.Text = 1 Then
            F_Pow1.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills Program_List with the files in a program folder resolved against the current working
    ''' directory.
    ''' </summary>
    Private Sub プログラムファイル表示()  'プログラムファイル表示
        Program_List.Items.Clear()
        Dim di As New DirectoryInfo("program")
        Program_List.Items.AddRange(di.GetFiles())
    End Sub

    Private Sub Bt_Re1_Click(sender As Object, e As EventArgs) Handles Bt_Re1.Click
        '現在のデータ一覧表示（更新）
        プログラムファイル表示()
    End Sub


    ''' <summary>
    ''' Refuses while AutoStartF is 1 and ignores clicks that leave no item selected. Otherwise it
    ''' copies the selected name into Program_Name and then calls ファイル内データ表示.
    ''' </summary>
    Private Sub Program_List_MouseClick(sender As Object, e As MouseEventArgs) Handles Program_List.MouseClick
        'プログラムファイル一覧クリック時
        Dim listNo As Integer

        If AutoStartF.Text = 1 Then
            MsgBox("プログラム制御を停止して下さい", _
                    MsgBoxStyle.OkOnly, "エラー")
            Exit Sub
        End If
        listNo = Program_List.SelectedIndex
        If listNo = -1 Then
            Exit Sub
        End If
        Program_Name.Text = Program_List.Text

        ファイル内データ表示()

    End Sub

End Class
