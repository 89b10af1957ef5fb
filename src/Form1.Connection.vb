Imports System.IO.Ports
Imports System.IO.Directory
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Puts every status label back to its idle value. Several labels hold numbers as text that
    ''' other handlers read back as Integer, so they must start as digits and not be left empty.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starting at 0 means the first Timer1 tick that finds any port sees a changed count and
        ' fills ListBox1.
        Lb_com1.Text = 0                                  '現在のCOM数
        Lb_com2.Text = 0                                  '判定用COM数
        Lb_com3.Text = 0                                  '選択中のCOM
        ' The path is built from the startup folder. FromFile throws when the image is missing,
        ' which would end this handler at this step.
        Bt_COM.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/off2.gif")
        Tx_COM.Text = "停　止"
        Tx_COM.ForeColor = System.Drawing.Color.Red
        Lb_Henkan.Text = ""                               '変換後１
        Lb_Henkan2.Text = ""                              '変換後２
        Flag1.Text = 0
        Flag2.Text = 0
        Hz_F.Text = "0000"
        Hz_R.Text = "0000"
        End1.Text = ""
        End2.Text = ""
        End3.Text = ""
        End3_1.Text = "0"
        T2C1.Text = "0"
        T2C2.Text = "0"
        Data1.Text = ""                                   '取込データ１
        Data2.Text = ""                                   '取込データー２
        ファイル名表示()                                  '起動時のメッセージ
        'コンボボックス
        With ComboBox1
            ' The order of Add fixes SelectedIndex. The trailing numbers count from 1, so item '1
            ' is index 0, the one selected below.
            .Items.Add("ﾄｰﾝｽｹﾙﾁ OFF")                 '1
            .Items.Add("ﾄｰﾝスｽｹﾙﾁ ON")                 '2
            .Items.Add("逆ﾄｰﾝｽｹﾙﾁ ON")                 '3
            .Items.Add("DTCSｺｰﾄﾞｽｹﾙﾁ OFF")            '4
            .Items.Add("DTCSｺｰﾄﾞｽｹﾙﾁ ON")             '5
            .Items.Add("逆DTCSｺｰﾄﾞｽｹﾙﾁ ON")           '6
            .Items.Add("ﾎﾞｲｽｽｹﾙﾁC OFF")               '7
            .Items.Add("ﾎﾞｲｽｽｹﾙﾁC ON")                '8
            .Items.Add("空線ｷｬﾝｾﾗｰ OFF")              '9
            .Items.Add("空線ｷｬﾝｾﾗｰ(T1) ON")           '10
            .Items.Add("空線ｷｬﾝｾﾗｰ(T2) ON")           '11
            .Items.Add("空線ｷｬﾝｾﾗｰ ON")               '12
            ' DropDownList lets the user pick only listed items, never type free text.
            .DropDownStyle = ComboBoxStyle.DropDownList
            .SelectedIndex = 0
        End With
        'テキストボックス

        Tx_P03.Text = ""

        'ラベル

        Lb_DataCount.Text = 0
        Lb_DataCount2.Text = 0
        'フォームKeyPress
        Me.KeyPreview = True
        ''START時の設定
        ChBox1.Checked = True
        ' TopMost keeps this form above other windows from the start.
        Me.TopMost = True

        パス()

    End Sub

    ''' <summary>
    ''' Polls the system port names on each tick. ListBox1 is rebuilt only when the count differs
    ''' from the previous tick's count kept in Lb_com1. A swap of one port for another that keeps
    ''' the count the same leaves the list unchanged.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'RS-232C
        Dim PortNames(30) As String
        'COMポート
        Dim count As Integer = 0
        ' I1 takes the previous tick's count, converted from the label text.
        Dim I1 As Integer = 0
        Dim P As Integer
        I1 = Lb_com1.Text
        ' Lb_com2 ends up holding the last name listed. It stays as it was when no port exists.
        For Each strCOMName As String In My.Computer.Ports.SerialPortNames
            'ラベルに、定数によって得られるCOMの数を入れる
            Lb_com2.Text = strCOMName
            PortNames(count) = Lb_com2.Text
            count = count + 1
        Next strCOMName
        ' Stored before the comparison, so the next tick compares against this tick's count.
        Lb_com1.Text = count

        '判定有・無
        If I1 = count Then
        Else
            'COMの繋がっていない場合
            If count = 0 Then
                ' Clearing the list also drops the selection, so Bt_COM_Click will ask for a port
                ' again.
                ListBox1.Items.Clear()
            Else
                ListBox1.Items.Clear()
                ' Example: ports COM1 and COM3 give count 2, so P runs 0 to 1 and adds both names
                ' in the order the system returned them.
                For P = 0 To count - 1            'ListBoxにSETする(ここでのcount-1はシステムでの配列の数を定義している)
                    ListBox1.Items.Add(PortNames(P))
                Next P
            End If
        End If
    End Sub

    Private Sub ListBox1_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.MouseClick, ListBox1.SelectedIndexChanged

        ' Lb_com3 keeps the port name chosen by mouse or keyboard, and Bt_COM_Click opens the port
        ' under that name.
        Lb_com3.Text = ListBox1.Text

    End Sub


    'シリアル通信結果
    Private Sub Bt_COM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_COM.Click
        パス()
        ' One button both opens and closes the port. Either action runs only when the password box
        ' matches this literal; otherwise only the mismatch message appears.
        Dim pass As String
        pass = "E2aa001"
        If pass = password.Text Then
            ' -1 means no item is selected, for example right after Timer1 cleared the list.
            If ListBox1.SelectedIndex = -1 Then
                MsgBox("接続先のCOMポートを選択してください", MsgBoxStyle.OkOnly, "COMポートエラー")
            Else
                'ソケット未使用
                If SerialPort1.IsOpen = False Then                  'ポートを閉じていた場合
                    'ポート番号
                    SerialPort1.PortName = Lb_com3.Text
                    'ボーレート
                    SerialPort1.BaudRate = "9600"                   'ラベルから持ってくる場合
                    'パリティ ない
                    SerialPort1.Parity = System.IO.Ports.Parity.None
                    'ON画像
                    Bt_COM.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/on2.gif")
                    ' The ON image is already set before Open. The Catch puts back the OFF image
                    ' and the stopped status when Open fails, for example when another program
                    ' holds the port.
                    Try
                        'シリアルポートをOPEN
                        SerialPort1.Open()
                        Tx_COM.Text = Lb_com3.Text + " で通信中"
                        Tx_COM.ForeColor = System.Drawing.Color.Blue

                        'タイマー起動
                        Timer2.Enabled = True
                        ' 文字列の送信２ reads Lb_Henkan2, so the frame must be in the label before the
                        ' call. Timer2 is enabled before the frame goes out.
                        Lb_Henkan2.Text = "FEFE7EE003FD"                 '通信開始の合図
                        文字列の送信２()

                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "エラー")
                        Bt_COM.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/off2.gif")
                        Tx_COM.Text = "停　止"
                        Tx_COM.ForeColor = System.Drawing.Color.Red
                    End Try
                Else
                    'ポート使用中の場合
                    If SerialPort1.IsOpen = True Then
                        'OFF画像
                        Bt_COM.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/off2.gif")
                        ' The stopped status shows before Close. It is blanked only when Close
                        ' succeeds, and stays after a failure.
                        Tx_COM.Text = "停　止"
                        Tx_COM.ForeColor = System.Drawing.Color.Red
                        Try
                            'シリアルポートを閉じます
                            SerialPort1.Close()
                            Tx_COM.Text = ""
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "エラー")
                        End Try
                    End If
                End If
            End If
        Else
            MessageBox.Show("登録パスワードが違います", "パスワード不一致")
        End If
    End Sub

    ''' <summary>
    ''' Turns the hex text in Lb_Henkan into bytes, two characters per byte, and writes them to
    ''' SerialPort1. Example: "FE7E" has length 4, so byteLength is 2 and the bytes sent are
    ''' &amp;HFE and &amp;H7E.
    ''' </summary>
    Private Sub 文字列の送信１()
        Dim str As String = Lb_Henkan.Text     '文字列
        Dim strLength As Integer = str.Length  '文字列の長さ
        '/*文字列にある16進数の｛文字列の長さ/2｝個のデータを
        'バイト配列に格納*/

        Dim byteLength As Integer = CInt(strLength / 2)
        ' With empty text byteLength is 0, so arr has no elements and a zero-length write follows.
        ' CInt rounds odd halves, so 5 characters give 2 bytes and the last one is dropped.
        Dim arr(byteLength - 1) As Byte
        Dim i As Integer = 0

        For j As Integer = 0 To byteLength - 1
            ' Convert.ToByte with base 16 throws on a pair that is not hex. That happens outside
            ' the Try below, so the error goes to the caller.
            arr(j) = Convert.ToByte(str.Substring(i, 2), 16)
            i = i + 2
        Next

        'バイト配列に格納されているデータの送信
        Try
            ' Write throws when the port is closed. The Try catches this and shows the message.
            SerialPort1.Parity = Parity.None
            SerialPort1.Write(arr, 0, arr.Length)
        Catch err As Exception
            MessageBox.Show(err.Message, "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' Does the same conversion as 文字列の送信１ but reads Lb_Henkan2. Bt_COM_Click uses it for the frame
    ''' sent right after opening.
    ''' </summary>
    Private Sub 文字列の送信２()
        Dim str As String = Lb_Henkan2.Text     '文字列
        Dim strLength As Integer = str.Length  '文字列の長さ
        '/*文字列にある16進数の｛文字列の長さ/2｝個のデータを
        'バイト配列に格納*/

        Dim byteLength As Integer = CInt(strLength / 2)
        Dim arr(byteLength - 1) As Byte
        Dim i As Integer = 0

        For j As Integer = 0 To byteLength - 1
            arr(j) = Convert.ToByte(str.Substring(i, 2), 16)
            i = i + 2
        Next

        'バイト配列に格納されているデータの送信
        Try
            SerialPort1.Parity = Parity.None
            SerialPort1.Write(arr, 0, arr.Length)
        Catch err As Exception
            MessageBox.Show(err.Message, "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' This runs on a serial worker thread, so each byte goes to Rx_Main through Me.BeginInvoke on
    ''' the UI thread. There is one call per byte, in arrival order. BeginInvoke does not wait for
    ''' Rx_Main, so a Close on the UI thread, which waits for this handler, cannot wait forever.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' Each BeginInvoke queues Rx_Main with one Byte wrapped in a one-element Object array,
        ' which is the argument list the delegate receives.
        Dim rxDelegate As MyDelegate = New MyDelegate(AddressOf Rx_Main)
        ' BytesToRead can be 0 when the event fires. The array is then empty and the loop runs no
        ' times.
        Dim len As Integer = SerialPort1.BytesToRead  '受信したデータ長
        Dim tmpVal As Byte() = New Byte(len - 1) {}
        ' A failing Read is swallowed, so those bytes are neither queued nor reported.
        Try
            SerialPort1.Read(tmpVal, 0, len)            '読み込み

            Dim i As Integer
            For i = 0 To tmpVal.Length - 1                                      '受け取ったデータの数だけループ
                Me.BeginInvoke(rxDelegate, New Object() {tmpVal(i)})
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds the frequency text in End2 from the first ten characters of Data2. Data2 must hold at
    ''' least ten characters, or Substring throws before End2 changes.
    ''' </summary>
    Private Sub 周波数表示()

        ' Digit(k) is character 9-k, so the text is read from the end. Each printed pair swaps its
        ' two characters: Digit(3)&Digit(2) prints character 6, then character 7.
        Dim Digit(9) As String
        Digit(0) = Data2.Text.Substring(9, 1)
        Digit(1) = Data2.Text.Substring(8, 1)
        Digit(2) = Data2.Text.Substring(7, 1)
        Digit(3) = Data2.Text.Substring(6, 1)
        Digit(4) = Data2.Text.Substring(5, 1)
        Digit(5) = Data2.Text.Substring(4, 1)
        Digit(6) = Data2.Text.Substring(3, 1)
        Digit(7) = Data2.Text.Substring(2, 1)
        Digit(8) = Data2.Text.Substring(1, 1)
        Digit(9) = Data2.Text.Substring(0, 1)

        ' Example: Data2.Text "0050234514" gives Digit(1) "1" and shows "1445.235 MHz". When
        ' Digit(1) is not "1", that digit is dropped and one more decimal digit, Digit(6), is shown
        ' instead.
        If Digit(1) = "1" Then
            End2.Text = Digit(1) & Digit(0) & Digit(3) & Digit(2) & "." & Digit(5) & Digit(4) & Digit(7) & " MHz"
        Else
            End2.Text = Digit(0) & Digit(3) & Digit(2) & "." & Digit(5) & Digit(4) & Digit(7) & Digit(6) & " MHz"
        End If
    End Sub
    ''' <summary>
    ''' Copies the three result labels into the display boxes. Tx_P03 is not touched here;
    ''' Form1_Load leaves it blank.
    ''' </summary>
    Private Sub テキスト表示()
        Tx_P01.Text = End1.Text
        Tx_P02.Text = End2.Text
        Tx_P04.Text = End3.Text
    End Sub

End Class
