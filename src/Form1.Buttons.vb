' Button, timer and list handlers of the main form build hexadecimal command frames as text, keep
' CSV channel files under the data folder, and step through two file lists and their rows. Each
' frame is put into Lb_Henkan2 immediately before 文字列の送信２ is called, so that label carries the
' frame from these handlers to that routine. Rows are taken from DSP1 for the first lists and DSP2
' for the second, indexed like ListData and ListData2, with two frequency columns and a name
' column. A chosen row goes into Hz_F and Hz_R before 周波数を文字列化 and 文字列の送信１ run, in that order.
' FileName is written by both file lists, so the list moved last decides which file the write and
' delete buttons touch. Timer2 counts ticks in T2C1 and closes SerialPort1 on the tenth, unless
' T2C2 becomes 1 first.
Option Explicit On 
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Text.Encoding

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Delegate Sub MyDelegate(ByVal RxData As Integer)

#Region " シーケンス関連 "

    ''' <summary>
    ''' Turns the volume step in End3_1 (0 to 39) into a four-digit decimal field and sends it. Each
    ''' table entry is the step times 6.4, rounded: step 20 gives 128, written "0128", and step 39
    ''' gives 249.6, written "0250". Text outside "0" to "39" matches no branch, so hen keeps the
    ''' "0" from its first assignment and the frame carries a one-digit field.
    ''' </summary>
    Private Sub 音量変更()
        Dim hen As String
        hen = 0
        If End3_1.Text = "0" Then
            hen = "0000"
        ElseIf End3_1.Text = "1" Then
            hen = "0006"
        ElseIf End3_1.Text = "2" Then
            hen = "0013"
        ElseIf End3_1.Text = "3" Then
            hen = "0019"
        ElseIf End3_1.Text = "4" Then
            hen = "0026"
        ElseIf End3_1.Text = "5" Then
            hen = "0032"
        ElseIf End3_1.Text = "6" Then
            hen = "0038"
        ElseIf End3_1.Text = "7" Then
            hen = "0045"
        ElseIf End3_1.Text = "8" Then
            hen = "0051"
        ElseIf End3_1.Text = "9" Then
            hen = "0058"
        ElseIf End3_1.Text = "10" Then
            hen = "0064"
        ElseIf End3_1.Text = "11" Then
            hen = "0070"
        ElseIf End3_1.Text = "12" Then
            hen = "0077"
        ElseIf End3_1.Text = "13" Then
            hen = "0083"
        ElseIf End3_1.Text = "14" Then
            hen = "0090"
        ElseIf End3_1.Text = "15" Then
            hen = "0096"
        ElseIf End3_1.Text = "16" Then
            hen = "0102"
        ElseIf End3_1.Text = "17" Then
            hen = "0109"
        ElseIf End3_1.Text = "18" Then
            hen = "0115"
        ElseIf End3_1.Text = "19" Then
            hen = "0122"
        ElseIf End3_1.Text = "20" Then
            hen = "0128"
        ElseIf End3_1.Text = "21" Then
            hen = "0134"
        ElseIf End3_1.Text = "22" Then
            hen = "0141"
        ElseIf End3_1.Text = "23" Then
            hen = "0147"
        ElseIf End3_1.Text = "24" Then
            hen = "0154"
        ElseIf End3_1.Text = "25" Then
            hen = "0160"
        ElseIf End3_1.Text = "26" Then
            hen = "0166"
        ElseIf End3_1.Text = "27" Then
            hen = "0173"
        ElseIf End3_1.Text = "28" Then
            hen = "0179"
        ElseIf End3_1.Text = "29" Then
            hen = "0186"
        ElseIf End3_1.Text = "30" Then
            hen = "0192"
        ElseIf End3_1.Text = "31" Then
            hen = "0198"
        ElseIf End3_1.Text = "32" Then
            hen = "0205"
        ElseIf End3_1.Text = "33" Then
            hen = "0211"
        ElseIf End3_1.Text = "34" Then
            hen = "0218"
        ElseIf End3_1.Text = "35" Then
            hen = "0224"
        ElseIf End3_1.Text = "36" Then
            hen = "0230"
        ElseIf End3_1.Text = "37" Then
            hen = "0237"
        ElseIf End3_1.Text = "38" Then
            hen = "0243"
        ElseIf End3_1.Text = "39" Then
            hen = "0250"
        End If

        ' Step 20 builds FEFE7EE014010128FD. Right after it, the same prefix is sent again with no
        ' value field, so every volume change puts two frames out in this order.
        Lb_Henkan2.Text = "FEFE7EE01401" & hen & "FD"
        文字列の送信２()
        Lb_Henkan2.Text = "FEFE7EE01401" & "FD"
        文字列の送信２()
    End Sub

    ''' <summary>
    ''' Lowers the step by one and stops at 0; the frames are still resent when the step was already
    ''' 0. End3_1.Text is read through implicit Integer conversion, which throws on non-numeric
    ''' text.
    ''' </summary>
    Private Sub sw1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sw1.Click
        Dim num1 As Integer
        num1 = End3_1.Text
        If num1 = 0 Then
        Else
            num1 = num1 - 1
        End If
        End3_1.Text = num1
        音量変更()
    End Sub
    ''' <summary>
    ''' Raises the step by one up to 39, the last entry of the 音量変更 table, then sends as sw1 does.
    ''' </summary>
    Private Sub sw2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sw2.Click
        Dim num2 As Integer
        num2 = End3_1.Text
        If num2 = 39 Then
        Else
            num2 = num2 + 1
        End If
        End3_1.Text = num2
        音量変更()
    End Sub
    Private Sub sw3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sw3.Click
        ' Sends one of three fixed frames chosen by the mode text in End1; any other text, an
        ' empty one included, sends nothing.
        Select Case End1.Text
            Case "AM"
                Lb_Henkan2.Text = "FEFE7EE00605FD"
                文字列の送信２()
            Case "FM"
                Lb_Henkan2.Text = "FEFE7EE00606FD"
                文字列の送信２()
            Case "WFM"
                Lb_Henkan2.Text = "FEFE7EE00602FD"
                文字列の送信２()
        End Select
    End Sub
    ''' <summary>
    ''' Maps the exact ComboBox1 text to a six-character command body and sends it between FEFE7EE0
    ''' and FD. Matching is by exact string, so any text not listed leaves wf at 0 and nothing is
    ''' sent.
    ''' </summary>
    Private Sub sw4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sw4.Click
        Dim wb As String
        Dim wr As String
        Dim wf As Byte
        wb = ComboBox1.Text
        wr = ""
        wf = 0
        If wb = "ﾄｰﾝｽｹﾙﾁ OFF" Then
            wr = "164300"
            wf = 1
        ElseIf wb = "ﾄｰﾝスｽｹﾙﾁ ON" Then
            wr = "164301"
            wf = 1
        ElseIf wb = "逆ﾄｰﾝｽｹﾙﾁ ON" Then
            wr = "164302"
            wf = 1
        ElseIf wb = "DTCSｺｰﾄﾞｽｹﾙﾁ OFF" Then
            wr = "164B00"
            wf = 1
        ElseIf wb = "DTCSｺｰﾄﾞｽｹﾙﾁ ON" Then
            wr = "164B01"
            wf = 1
        ElseIf wb = "逆DTCSｺｰﾄﾞｽｹﾙﾁ ON" Then
            wr = "164B02"
            wf = 1
        ElseIf wb = "ﾎﾞｲｽｽｹﾙﾁC OFF" Then
            wr = "164C00"
            wf = 1
        ElseIf wb = "ﾎﾞｲｽｽｹﾙﾁC ON" Then
            wr = "164C01"
            wf = 1
        ElseIf wb = "空線ｷｬﾝｾﾗｰ OFF" Then
            wr = "165400"
            wf = 1
        ElseIf wb = "空線ｷｬﾝｾﾗｰ(T1) ON" Then
            wr = "165401"
            wf = 1
        ElseIf wb = "空線ｷｬﾝｾﾗｰ(T2) ON" Then
            wr = "165402"
            wf = 1
        ElseIf wb = "空線ｷｬﾝｾﾗｰ ON" Then
            wr = "165403"
            wf = 1
        End If
        If wf = 1 Then
            ' For example, the 空線ｷｬﾝｾﾗｰ ON entry gives wr "165403" and the frame FEFE7EE0165403FD.
            Lb_Henkan2.Text = "FEFE7EE0" & wr & "FD"
            文字列の送信２()
        End If
    End Sub

#End Region

#Region " 10秒間カウンタ "

    ''' <summary>
    ''' Runs on each Timer2 tick as a reply timeout. While T2C2 is 0, T2C1 counts one more tick;
    ''' when T2C2 is 1 the timer stops and both labels return to 0 with no error. Both labels are
    ''' read through implicit Integer conversion, so they must hold digits.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim n1 As Integer
        Dim n2 As Integer
        n1 = T2C1.Text
        n2 = T2C2.Text
        If n2 = 0 Then
            n1 = n1 + 1
            T2C1.Text = n1
        ElseIf n2 = 1 Then
            Timer2.Enabled = False
            T2C1.Text = "0"
            T2C2.Text = "0"
        End If
        ' The tenth counted tick is the timeout: the timer stops, the button shows the stopped
        ' image, the port is closed and a connection error is reported.
        If n1 = 10 Then
            Timer2.Enabled = False
            T2C1.Text = "0"
            ' Image.FromFile throws if images/off2.gif is missing under the startup folder. This
            ' runs before the Try, so the port would stay open.
            Bt_COM.Image = System.Drawing.Image.FromFile(System.Windows.Forms.Application.StartupPath & "/images/off2.gif")
            Tx_COM.Text = "停　止"
            Tx_COM.ForeColor = Color.Red
            Try
                SerialPort1.Close()
                Tx_COM.Text = ""
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
            End Try
            ' Shown in every timeout, also after the error box of a failed Close.
            MessageBox.Show("IC-R6 から応答がありません", "接続エラー")
        End If
    End Sub

#End Region

#Region " FILE 作成・削除 "

    ''' <summary>
    ''' Creates a CSV file named from CSV_FileName in the data folder, relative to the current
    ''' directory. File.AppendText creates the file if absent and keeps an existing file's content,
    ''' so reusing a name loses nothing; a missing data folder or invalid path characters throw, and
    ''' nothing here catches that.
    ''' </summary>
    Private Sub Bt_name1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_name1.Click
        '作成するファイル名
        Dim fname As String
        fname = CSV_FileName.Text
        If fname.Length = 0 Then
            MessageBox.Show("ファイル名を入力して下さい", "エラー")
            Exit Sub
        End If
        ' The extension is added here, so typing "ch1" gives data/ch1.csv.
        Dim w1 As StreamWriter = File.AppendText("data/" & fname & ".csv")
        'ファイルを閉じる
        w1.Close()
        'ファイル名表示
        ファイル名表示()
        '表示クリア
        CSV_FileName.Text = ""
    End Sub

    ''' <summary>
    ''' The path comes from FileName, which the second list's buttons also set, so the file deleted
    ''' is the one last chosen in either list, not always the ListFile item checked here.
    ''' </summary>
    Private Sub Bt_name1D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_name1D.Click
        If ListFile.SelectedIndex = -1 Then
            MessageBox.Show("削除するファイルを指定して下さい", "エラー")
            Exit Sub
        Else
            ' The name is used as is, with no .csv added, unlike Bt_name1. File.Delete raises
            ' nothing when the file is absent.
            'ファイル削除
            File.Delete("data/" & FileName.Text)
            '表示クリア
            ListData.Items.Clear()
            'ファイル名表示
            ファイル名表示()
        End If
    End Sub

#End Region

#Region " フォームを最前面に表示 "

    ''' <summary>
    ''' TopMost follows the check box in both directions.
    ''' </summary>
    Private Sub ChBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChBox1.CheckedChanged
        If ChBox1.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

#End Region

#Region " FILE データ書き込み・削除 "

    ''' <summary>
    ''' Appends one CSV row to the current file and redisplays both data lists. The first field is
    ''' left-padded with zeros to four characters and the second right-padded to three: "145" and
    ''' "8" give "0145,800,&lt;name&gt;". Longer input is kept whole, and a comma typed into
    ''' Tx_name2c becomes an extra field.
    ''' </summary>
    Private Sub Bt_name2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_name2.Click
        If ListFile.SelectedIndex = -1 Then
            MessageBox.Show("ファイルを指定して下さい", "エラー")
            Exit Sub
        End If

        Dim wd1 As String
        Dim path1 As String
        Dim enc1 As System.Text.Encoding
        '右詰にする
        Dim wf1 As String
        wf1 = Tx_name2a.Text
        wf1 = wf1.PadLeft(4, "0"c)
        Dim wf2 As String
        wf2 = Tx_name2b.Text
        wf2 = wf2.PadRight(3, "0"c)
        wd1 = wf1 & "," & wf2 & "," & Tx_name2c.Text
        ' FileName holds the list item text, which keeps its .csv extension (the display code
        ' strips it with Replace), so no extension is added here.
        path1 = "data/" & FileName.Text

        'エンコーディング（"Shift_JIS"でなくてもよい）
        enc1 = System.Text.Encoding.GetEncoding( _
            "Shift_JIS")
        '追記モードで開く
        Dim sw1 As New System.IO.StreamWriter( _
                    path1, True, enc1)
        ' Inside this method sw1 is the local writer, which hides the sw1 button.
        Try
            sw1.WriteLine(wd1)
        Finally
            '閉じる
            sw1.Close()
        End Try

        '表示クリア
        ListData.Items.Clear()
        ' Both lists are refreshed, so ListData2 is reread even when the row went to a file chosen
        ' in the first list.
        ListData2.Items.Clear()
        'ファイル内データ表示
        ファイル内データ表示()
        ファイル内データ表示２()
    End Sub

    ''' <summary>
    ''' Removes the selected row by rewriting the whole file. The file is deleted, opened again in
    ''' append mode, which creates it anew, and every DSP1 row except the selected one is written
    ''' back in Shift_JIS. With three rows and row 1 selected, rows 0 and 2 are written and the file
    ''' ends with two lines.
    ''' </summary>
    Private Sub Bt_name2D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_name2D.Click
        Dim dw2 As Integer
        dw2 = ListData.SelectedIndex
        Dim dpath1 As String
        Dim denc1 As System.Text.Encoding
        Dim swx1 As System.IO.StreamWriter
        Dim wdlis1 As String
        Dim wdx As Integer
        If dw2 = -1 Then
            MessageBox.Show("削除するデータがありません", "エラー")
            Exit Sub
        Else
            ' The file is rebuilt only from DSP1, so a line of the file that DSP1 does not hold is
            ' not written back.
            dpath1 = "data/" & FileName.Text
            'ファイル削除
            File.Delete(dpath1)

            denc1 = System.Text.Encoding.GetEncoding("Shift_JIS")
            swx1 = New System.IO.StreamWriter(dpath1, True, denc1)

            ' DSP1 must hold one row per ListData item, in the same order, because the row count
            ' comes from ListData and the text from DSP1. Row dw2 is skipped.
            Try
                For wdx = 0 To ListData.Items.Count - 1
                    If wdx = dw2 Then
                    Else
                        ' Fields go back as held in DSP1, joined by commas, with no padding added.
                        wdlis1 = DSP1(wdx, 0) & "," & DSP1(wdx, 1) & "," & DSP1(wdx, 2)
                        swx1.WriteLine(wdlis1)
                    End If
                Next
            Finally
                '閉じる
                swx1.Close()
            End Try

            '表示クリア
            ListData.Items.Clear()
            ListData2.Items.Clear()
            'ファイル内データ表示
            ファイル内データ表示()
            ファイル内データ表示２()

        End If
    End Sub

    ''' <summary>
    ''' Only clears the three entry boxes; nothing is written or sent.
    ''' </summary>
    Private Sub Bt_name2C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_name2C.Click
        Tx_name2a.Text = ""
        Tx_name2b.Text = ""
        Tx_name2c.Text = ""
    End Sub

#End Region

#Region " パス、表示 "

    ''' <summary>
    ''' Loads the password file's text into the password control. The control is emptied first, so a
    ''' failed read leaves it blank and no older value stays shown.
    ''' </summary>
    Private Sub パス()
        password.Text = ""
        Dim fpass9 As String
        fpass9 = "password/password.txt"
        ' Read relative to the current directory. ReadAllText throws if password/password.txt is
        ' missing, and the whole file, line breaks included, goes into password.Text.
        password.Text = System.IO.File.ReadAllText(fpass9, System.Text.Encoding.GetEncoding("Shift-JIS"))
    End Sub

#End Region

#Region " 表示ボタン1 "

    ''' <summary>
    ''' These four buttons only forward to the navigation routines below.
    ''' </summary>
    Private Sub B_D1UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_D1UP.Click
        DataUP1()
    End Sub
    Private Sub B_D1DN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_D1DN.Click
        DataDOWN1()
    End Sub
    Private Sub B_L1UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_L1UP.Click
        ListUP1()
    End Sub
    Private Sub B_L1DN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_L1DN.Click
        ListDOWN1()
    End Sub

    ''' <summary>
    ''' Moves the ListData selection up one row and tunes to that row. With no selection, or already
    ''' on row 0, nothing changes and nothing is sent. Columns 0 and 1 of the row go into Hz_F and
    ''' Hz_R before 周波数を文字列化 and 文字列の送信１ run, so both calls see the new values; FEFE7EE003FD follows
    ''' them.
    ''' </summary>
    Private Sub DataUP1()
        Dim w11 As Integer
        Dim n12 As String
        w11 = ListData.SelectedIndex
        If w11 = -1 Then
            Exit Sub
        Else
            w11 = w11 - 1
            If w11 = -1 Then
            Else
                ListData.SelectedIndex = w11
                Hz_F.Text = DSP1(w11, 0)
                Hz_R.Text = DSP1(w11, 1)
                '周波数を文字列
                周波数を文字列化()
                '文字列の送信
                文字列の送信１()
                Lb_Henkan2.Text = "FEFE7EE003FD"
                文字列の送信２()
                '名前表示
                ' Replace removes every ".csv" in the name, not only the suffix, so "a.csv.csv"
                ' shows as "a".
                n12 = ListFile.Text.Replace(".csv", "")
                ' The name labels and Tx_P03 show the file name without the extension and the
                ' row's third column, joined in Tx_P03 by a full-width space.
                Lb_N1.Text = n12
                Lb_N2.Text = DSP1(w11, 2)
                Tx_P03.Text = n12 & "　" & DSP1(w11, 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the ListData selection down one row and tunes to it as DataUP1 does. With no selection
    ''' it picks row 0, if the list has any items.
    ''' </summary>
    Private Sub DataDOWN1()
        Dim w11 As Integer
        Dim w12 As Integer
        Dim n12 As String
        Dim n14 As String
        w11 = ListData.SelectedIndex
        ' Lb_DataCount is converted implicitly to Integer, so it must hold digits.
        w12 = Lb_DataCount.Text
        If w11 = -1 Then
            If ListData.Items.Count > 0 Then
                w11 = 0
                ListData.SelectedIndex = w11
                Hz_F.Text = DSP1(w11, 0)
                Hz_R.Text = DSP1(w11, 1)
                '周波数を文字列
                周波数を文字列化()
                '文字列の送信
                文字列の送信１()
                Lb_Henkan2.Text = "FEFE7EE003FD"
                文字列の送信２()
                '名前表示
                n12 = ListFile.Text.Replace(".csv", "")
                Lb_N1.Text = n12
                Lb_N2.Text = DSP1(w11, 2)
                Tx_P03.Text = n12 & "　" & DSP1(w11, 2)
            End If
        Else
            w11 = w11 + 1
            ' The stop is reached when the new index equals Lb_DataCount plus one; the bound comes
            ' from the label, not from ListData.Items.Count. With the label at 5, a move from
            ' index 4 to 5 goes ahead and only a move to 6 is refused.
            If w11 = w12 + 1 Then
            Else
                ListData.SelectedIndex = w11
                Hz_F.Text = DSP1(w11, 0)
                Hz_R.Text = DSP1(w11, 1)
                '周波数を文字列
                周波数を文字列化()
                '文字列の送信
                文字列の送信１()
                Lb_Henkan2.Text = "FEFE7EE003FD"
                文字列の送信２()
                '名前表示
                n14 = ListFile.Text.Replace(".csv", "")
                Lb_N1.Text = n14
                Lb_N2.Text = DSP1(w11, 2)
                Tx_P03.Text = n14 & "　" & DSP1(w11, 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the ListFile selection down one file, or to the first file when none is selected, and
    ''' loads that file's rows into ListData. The bound is ListFile.Items.Count, so on the last file
    ''' nothing happens. Only ListData is refreshed, no frame is sent, and Tx_P03 is cleared because
    ''' no row is shown yet.
    ''' </summary>
    Private Sub ListDOWN1()
        Dim w11 As Integer
        Dim w12 As Integer
        w11 = ListFile.SelectedIndex
        w12 = ListFile.Items.Count
        If w11 = -1 Then
            If ListFile.Items.Count > 0 Then
                w11 = 0
                ListFile.SelectedIndex = w11
                ' FileName is set before the list is cleared and refilled, so the write and delete
                ' buttons then act on this file.
                FileName.Text = ListFile.Text
                'ファイル内データ表示クリア
                ListData.Items.Clear()
                'ファイル内データ表示
                ファイル内データ表示()
                Tx_P03.Text = ""
            End If
        Else
            w11 = w11 + 1
            If w11 = w12 Then
            Else
                ListFile.SelectedIndex = w11
                FileName.Text = ListFile.Text
                'ファイル内データ表示クリア
                ListData.Items.Clear()
                'ファイル内データ表示
                ファイル内データ表示()
                Tx_P03.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the ListFile selection up one file. With no selection, or on the first file, it does
    ''' nothing, while ListDOWN1 selects the first file in that case.
    ''' </summary>
    Private Sub ListUP1()
        Dim w11 As Integer
        w11 = ListFile.SelectedIndex
        If w11 = -1 Then
            Exit Sub
        Else
            w11 = w11 - 1
            If w11 = -1 Then
            Else
                ListFile.SelectedIndex = w11
                FileName.Text = ListFile.Text
                'ファイル内データ表示クリア
                ListData.Items.Clear()
                'ファイル内データ表示
                ファイル内データ表示()
                Tx_P03.Text = ""
            End If
        End If
    End Sub

#End Region

#Region " 表示ボタン2 "

    ''' <summary>
    ''' The second set of buttons forwards to the routines that work on ListFile2, ListData2 and
    ''' DSP2.
    ''' </summary>
    Private Sub B_D2UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_D2UP.Click
        DataUP2()
    End Sub
    Private Sub B_D2DN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_D2DN.Click
        DataDOWN2()
    End Sub
    Private Sub B_L2UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_L2UP.Click
        ListUP2()
    End Sub
    Private Sub B_L2DN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_L2DN.Click
        ListDOWN2()
    End Sub

    ''' <summary>
    ''' Works as DataUP1 for the second lists: the row comes from DSP2 at the ListData2 index and
    ''' the name from ListFile2.
    ''' </summary>
    Private Sub DataUP2()
        Dim w11 As Integer
        Dim n12 As String
        w11 = ListData2.SelectedIndex
        If w11 = -1 Then
            Exit Sub
        Else
            w11 = w11 - 1
            If w11 = -1 Then
            Else
                ListData2.SelectedIndex = w11
                Hz_F.Text = DSP2(w11, 0)
                Hz_R.Text = DSP2(w11, 1)
                '周波数を文字列
                周波数を文字列化()
                '文字列の送信
                文字列の送信１()
                Lb_Henkan2.Text = "FEFE7EE003FD"
                文字列の送信２()
                '名前表示
                n12 = ListFile2.Text.Replace(".csv", "")
                Lb_N1.Text = n12
                Lb_N2.Text = DSP2(w11, 2)
                Tx_P03.Text = n12 & "　" & DSP2(w11, 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors DataDOWN1 for ListData2, bounded in the same way by Lb_DataCount2 plus one.
    ''' </summary>
    Private Sub DataDOWN2()
        Dim w11 As Integer
        Dim w12 As Integer
        Dim n12 As String
        Dim n14 As String
        w11 = ListData2.SelectedIndex
        w12 = Lb_DataCount2.Text
        If w11 = -1 Then
            If ListData2.Items.Count > 0 Then
                w11 = 0
                ListData2.SelectedIndex = w11
                Hz_F.Text = DSP2(w11, 0)
                Hz_R.Text = DSP2(w11, 1)
                '周波数を文字列
                周波数を文字列化()
                '文字列の送信
                文字列の送信１()
                Lb_Henkan2.Text = "FEFE7EE003FD"
                文字列の送信２()
                '名前表示
                n12 = ListFile2.Text.Replace(".csv", "")
                Lb_N1.Text = n12
                Lb_N2.Text = DSP2(w11, 2)
                Tx_P03.Text = n12 & "　" & DSP2(w11, 2)
            End If
        Else
            w11 = w11 + 1
            If w11 = w12 + 1 Then
            Else
                ListData2.SelectedIndex = w11
                Hz_F.Text = DSP2(w11, 0)
                Hz_R.Text = DSP2(w11, 1)
                '周波数を文字列
                周波数を文字列化()
                '文字列の送信
                文字列の送信１()
                Lb_Henkan2.Text = "FEFE7EE003FD"
                文字列の送信２()
                '名前表示
                n14 = ListFile2.Text.Replace(".csv", "")
                Lb_N1.Text = n14
                Lb_N2.Text = DSP2(w11, 2)
                Tx_P03.Text = n14 & "　" & DSP2(w11, 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors ListDOWN1 for ListFile2. It writes the shared FileName too, so afterwards the write
    ''' and delete buttons act on the file chosen here, even though they check the first list's
    ''' selection.
    ''' </summary>
    Private Sub ListDOWN2()
        Dim w11 As Integer
        Dim w12 As Integer
        w11 = ListFile2.SelectedIndex
        w12 = ListFile2.Items.Count
        If w11 = -1 Then
            If ListFile2.Items.Count > 0 Then
                w11 = 0
                ListFile2.SelectedIndex = w11
                FileName.Text = ListFile2.Text
                'ファイル内データ表示クリア
                ListData2.Items.Clear()
                'ファイル内データ表示
                ファイル内データ表示２()
                Tx_P03.Text = ""
            End If
        Else
            w11 = w11 + 1
            If w11 = w12 Then
            Else
                ListFile2.SelectedIndex = w11
                FileName.Text = ListFile2.Text
                'ファイル内データ表示クリア
                ListData2.Items.Clear()
                'ファイル内データ表示
                ファイル内データ表示２()
                Tx_P03.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors ListUP1 for ListFile2 and also overwrites the shared FileName.
    ''' </summary>
    Private Sub ListUP2()
        Dim w11 As Integer
        w11 = ListFile2.SelectedIndex
        If w11 = -1 Then
            Exit Sub
        Else
            w11 = w11 - 1
            If w11 = -1 Then
            Else
                ListFile2.SelectedIndex = w11
                FileName.Text = ListFile2.Text
                'ファイル内データ表示クリア
                ListData2.Items.Clear()
                'ファイル内データ表示
                ファイル内データ表示２()
                Tx_P03.Text = ""
            End If
        End If
    End Sub

#End Region

#Region " ONEタッチ "

    ''' <summary>
    ''' Each one-touch button tunes to the frequency pair typed into its own op boxes.
    ''' </summary>
    Private Sub op1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op1.Click
        OneTime1()
    End Sub
    Private Sub op2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op2.Click
        OneTime2()
    End Sub
    Private Sub op3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op3.Click
        OneTime3()
    End Sub
    ''' <summary>
    ''' The Catch swallows every exception that reaches it. A failed write is shown by the send
    ''' itself and does not reach it, so Tx_P03 changes then too.
    ''' </summary>
    Private Sub OneTime1()
        ' Pads op1f on the left and op1r on the right with zeros to four characters: "145" and "8"
        ' give "0145" and "8000". Bt_name2 pads its second part to three characters, not four.
        ' Longer text is kept whole.
        Try
            Dim wf1 As String
            wf1 = op1f.Text
            wf1 = wf1.PadLeft(4, "0"c)
            Dim wr1 As String
            wr1 = op1r.Text
            wr1 = wr1.PadRight(4, "0"c)
            Hz_F.Text = wf1
            Hz_R.Text = wr1
            '周波数を文字列
            周波数を文字列化()
            '文字列の送信
            文字列の送信１()
            Lb_Henkan2.Text = "FEFE7EE003FD"
            文字列の送信２()
            Tx_P03.Text = ""
            ' Tx_P03 shows a fixed temporary-entry label in place of a file and row name.
            Tx_P03.Text = "一時登録 (1)"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as OneTime1 with op2f, op2r and the label (2).
    ''' </summary>
    Private Sub OneTime2()
        Try
            Dim wf1 As String
            wf1 = op2f.Text
            wf1 = wf1.PadLeft(4, "0"c)
            Dim wr1 As String
            wr1 = op2r.Text
            wr1 = wr1.PadRight(4, "0"c)
            Hz_F.Text = wf1
            Hz_R.Text = wr1
            '周波数を文字列
            周波数を文字列化()
            '文字列の送信
            文字列の送信１()
            Lb_Henkan2.Text = "FEFE7EE003FD"
            文字列の送信２()
            Tx_P03.Text = ""
            Tx_P03.Text = "一時登録 (2)"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as OneTime1 with op3f, op3r and the label (3).
    ''' </summary>
    Private Sub OneTime3()
        Try
            Dim wf1 As String
            wf1 = op3f.Text
            wf1 = wf1.PadLeft(4, "0"c)
            Dim wr1 As String
            wr1 = op3r.Text
            wr1 = wr1.PadRight(4, "0"c)
            Hz_F.Text = wf1
            Hz_R.Text = wr1
            '周波数を文字列
            周波数を文字列化()
            '文字列の送信
            文字列の送信１()
            Lb_Henkan2.Text = "FEFE7EE003FD"
            文字列の送信２()
            Tx_P03.Text = ""
            Tx_P03.Text = "一時登録 (3)"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub op4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op4.Click
        OneTime4()
    End Sub
    ''' <summary>
    ''' Same steps as OneTime1 with op4f, op4r and the label (4); its exceptions are swallowed the
    ''' same way.
    ''' </summary>
    Private Sub OneTime4()
        Try
            Dim wf1 As String
            wf1 = op4f.Text
            wf1 = wf1.PadLeft(4, "0"c)
            Dim wr1 As String
            wr1 = op4r.Text
            wr1 = wr1.PadRight(4, "0"c)
            Hz_F.Text = wf1
            Hz_R.Text = wr1
            '周波数を文字列
            周波数を文字列化()
            '文字列の送信
            文字列の送信１()
            Lb_Henkan2.Text = "FEFE7EE003FD"
            文字列の送信２()
            Tx_P03.Text = ""
            Tx_P03.Text = "一時登録 (4)"
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
