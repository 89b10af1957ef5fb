' Turns bytes arriving one at a time from the radio link into hex text, matches a reply header,
' and decodes the payload when an FD byte ends the frame, then queues fixed follow-up strings for
' 文字列の送信２. It also loads CSV channel files from the data folder into two parallel sets of lists,
' stored in the arrays DSP1 and DSP2. Clicking a channel row builds a frequency command from that
' row. Parser state lives entirely in label texts (Flag1, Flag2, Data1, Data2), so Rx_Main must be
' called once per byte, in arrival order, on the UI thread that owns those labels.
Option Strict On
Imports System.IO.Ports

Imports System.IO

Imports System.Text


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flag1 "1" means the previous byte was FD, so this byte starts a new frame and all frame
    ''' state is reset before it is appended.
    ''' </summary>
    Private Sub Rx_Main(ByVal SP1Data As Integer)

        Dim B1 As Byte
        Dim M1 As String

        If Flag1.Text = "1" Then
            Data1.Text = ""
            Flag1.Text = "0"
            Flag2.Text = "0"
            Data2.Text = ""
        End If

        ' CType to Byte throws OverflowException for values outside 0 to 255.
        B1 = CType(SP1Data, Byte)
        M1 = Hex(B1)
        ' Hex gives "A" for 10, so padding keeps every byte at exactly two characters and the
        ' header comparisons stay aligned.
        M1 = M1.PadLeft(2, "0"c)
        ' Data1 accumulates the whole frame, header included, as hex text.
        Data1.Text = Data1.Text & M1

        ' While Flag2 is "0", Data1 is compared after every byte with each known header; a match
        ' picks payload mode 1 to 4. For example, bytes FE FE 00 7E 00 give "FEFE007E00" and
        ' select mode 1. An unmatched frame just grows until FD resets it.
        If Flag2.Text = "0" Then
            If Data1.Text = "FEFE007E00" Then
                Flag2.Text = "1"
            ElseIf Data1.Text = "FEFEE07E03" Then
                Flag2.Text = "1"


            ElseIf Data1.Text = "FEFE007E01" Then
                Flag2.Text = "2"
            ElseIf Data1.Text = "FEFEE07E04" Then
                Flag2.Text = "2"

            ElseIf Data1.Text = "FEFEE07E1401" Then
                ' This header is six bytes long, so it can only match on the sixth byte of the
                ' frame.
                Flag2.Text = "3"
            ElseIf Data1.Text = "FEFEE07EFB" Then
                'ACKコード = FB os BサとDの場合
                Flag2.Text = "4"
            End If
        ElseIf Flag2.Text = "1" Then
            ' In mode 1 each payload byte collects in Data2 without the final FD, and at FD the
            ' follow-up query is queued.
            T2C2.Text = "1"
            If M1 = "FD" Then
                周波数表示()
                Lb_Henkan2.Text = "FEFE7EE004FD"
                文字列の送信２()
            Else
                Data2.Text = Data2.Text & M1
            End If
        ElseIf Flag2.Text = "2" Then
            ' Data2 is tested before the current byte is appended. Once it equals a known mode
            ' pair, further bytes are not added. For example, 02 01 FD leaves Data2 at "0201" and
            ' End1 at "AM".
            If Data2.Text = "0201" Then
                End1.Text = "AM"
            ElseIf Data2.Text = "0501" Then
                End1.Text = "FM"
            ElseIf Data2.Text = "0601" Then
                End1.Text = "WFM"
            Else
                ' On an unmatched pair the FD byte itself is also appended here, because the FD
                ' test below runs afterwards.
                Data2.Text = Data2.Text & M1
            End If
            If M1 = "FD" Then
                テキスト表示()
                Lb_Henkan2.Text = "FEFE7EE01401FD"
                文字列の送信２()
            End If
        ElseIf Flag2.Text = "3" Then
            ' In mode 3, FD is not appended, so 音量表示 sees only the payload digits, for example
            ' "0128".
            If M1 = "FD" Then
                音量表示()
                テキスト表示()
            Else
                Data2.Text = Data2.Text & M1
            End If
        ElseIf Flag2.Text = "4" Then
            ' In mode 4 the payload bytes are ignored; only the terminating FD triggers the
            ' follow-up query.
            If M1 = "FD" Then
                'ACK FBのとき送信周波数を求める
                Lb_Henkan2.Text = "FEFE7EE004FD"
                文字列の送信２()
            Else
                '継続
            End If
        End If

        ' Any FD ends the frame, whether or not a header matched, and the next call clears the
        ' state.
        If M1 = "FD" Then Flag1.Text = "1"

    End Sub


    ''' <summary>
    ''' Both lists receive the same files from the same folder; GetFiles throws if data does not
    ''' exist under the current directory.
    ''' </summary>
    Private Sub ファイル名表示()
        ListFile.Items.Clear()
        ListFile2.Items.Clear()
        ' The loaders open "data/" plus the list text, so the items display the bare file name
        ' (DisplayMember), on Mono too. data is relative to the current directory.
        Dim di As New System.IO.DirectoryInfo("data")
        Dim files As System.IO.FileInfo() = di.GetFiles()
        Me.ListFile.DisplayMember = "Name"
        Me.ListFile.Items.AddRange(files)
        Dim di2 As New System.IO.DirectoryInfo("data")
        Dim files2 As System.IO.FileInfo() = di2.GetFiles()
        Me.ListFile2.DisplayMember = "Name"
        Me.ListFile2.Items.AddRange(files2)
    End Sub

    ''' <summary>
    ''' Reads the CSV selected in FileName in two passes. The first pass sizes DSP1 and the second
    ''' fills it and ListData, so ListData item n is DSP1 row n.
    ''' </summary>
    Private Sub ファイル内データ表示()
        Dim filePath As String

        ' FileName.Text must already hold the bare file name, as set by ListFile_MouseClick.
        filePath = "data/" & FileName.Text

        Dim parser As New FileIO.TextFieldParser(filePath, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Try
            parser.SetDelimiters(",")
            Dim fields As String()
            Dim GyouS As Integer = 0
            Dim GyouN As Integer = 0

            While Not parser.EndOfData
                fields = parser.ReadFields

                ' Only the last row's field count survives, so every row needs at least that many
                ' fields or fields(i) fails in the second pass.
                GyouN = fields.Length
                GyouS = GyouS + 1
            End While
            parser.Close()
            ' GyouS becomes the last row index. For 3 rows of 3 fields, ReDim DSP1(2, 2) gives
            ' exactly 3 by 3, and Lb_DataCount shows 2.
            GyouS = GyouS - 1
            Lb_DataCount.Text = CStr(GyouS)
            GyouN = GyouN - 1

            '配列　DSP(0～,0～)として定義。
            ReDim DSP1(GyouS, GyouN)

            GyouS = 0

            ' The first parser was closed after counting, so a fresh one restarts from the top;
            ' the Finally closes this second one.
            parser = New FileIO.TextFieldParser(filePath, System.Text.Encoding.GetEncoding("Shift_JIS"))
            parser.SetDelimiters(",")
            Dim Tdata As String

            While Not parser.EndOfData
                fields = parser.ReadFields
                Dim i As Integer

                ' Only columns 0 to 2 are stored; any further columns stay Nothing.
                For i = 0 To GyouN
                    If i = 0 Then
                        fields(i) = fields(i).PadLeft(4, "0"c)
                        DSP1(GyouS, i) = fields(i)

                    ElseIf i = 1 Then

                        fields(i) = fields(i).PadRight(4, "0"c)
                        DSP1(GyouS, i) = fields(i)

                    ElseIf i = 2 Then

                        DSP1(GyouS, i) = fields(i)
                    End If

                Next

                Tdata = "[" & DSP1(GyouS, 0) & "." & DSP1(GyouS, 1) & "MHz]　" & DSP1(GyouS, 2)

                ListData.Items.Add(Tdata)

                GyouS = GyouS + 1
            End While
        Finally
            parser.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same two-pass load as ファイル内データ表示, but into DSP2, ListData2 and Lb_DataCount2.
    ''' </summary>
    Private Sub ファイル内データ表示２()
        Dim filePath As String

        filePath = "data/" & FileName.Text

        Dim parser As New FileIO.TextFieldParser(filePath, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Try
            parser.SetDelimiters(",")
            Dim fields As String()
            Dim GyouS As Integer = 0
            Dim GyouN As Integer = 0

            While Not parser.EndOfData
                fields = parser.ReadFields

                GyouN = fields.Length
                GyouS = GyouS + 1
            End While
            parser.Close()
            GyouS = GyouS - 1
            Lb_DataCount2.Text = CStr(GyouS)
            GyouN = GyouN - 1

            '配列　DSP(0～,0～)として定義。
            ReDim DSP2(GyouS, GyouN)

            GyouS = 0

            parser = New FileIO.TextFieldParser(filePath, System.Text.Encoding.GetEncoding("Shift_JIS"))
            parser.SetDelimiters(",")
            Dim Tdata As String

            While Not parser.EndOfData
                fields = parser.ReadFields
                Dim i As Integer

                For i = 0 To GyouN
                    If i = 0 Then
                        fields(i) = fields(i).PadLeft(4, "0"c)
                        DSP2(GyouS, i) = fields(i)

                    ElseIf i = 1 Then

                        fields(i) = fields(i).PadRight(4, "0"c)
                        DSP2(GyouS, i) = fields(i)

                    ElseIf i = 2 Then

                        DSP2(GyouS, i) = fields(i)
                    End If

                Next

                Tdata = "[" & DSP2(GyouS, 0) & "." & DSP2(GyouS, 1) & "MHz]　" & DSP2(GyouS, 2)
                ListData2.Items.Add(Tdata)

                GyouS = GyouS + 1
            End While
        Finally
            parser.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clicking empty space leaves SelectedIndex at -1 and does nothing.
    ''' </summary>
    Private Sub ListFile_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListFile.MouseClick

        Dim index As Integer = Me.ListFile.SelectedIndex

        If index = -1 Then Exit Sub

        FileName.Text = ListFile.Text
        ' The loader only appends, so the old rows must be cleared first to keep list indices
        ' equal to DSP1 rows.
        ListData.Items.Clear()
        ファイル内データ表示()

        Tx_P03.Text = ""
    End Sub

    ''' <summary>
    ''' Relies on ListData index n matching DSP1 row n, which holds because both are filled in the
    ''' same loop.
    ''' </summary>
    Private Sub ListData_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListData.MouseClick
        Dim index As Integer = Me.ListData.SelectedIndex
        Dim TS2 As String

        If index = -1 Then Exit Sub

        ' Hz_F and Hz_R are the inputs that 周波数を文字列化 reads to build Lb_Henkan before 文字列の送信１ is
        ' called.
        Hz_F.Text = DSP1(index, 0)
        Hz_R.Text = DSP1(index, 1)
        周波数を文字列化()
        文字列の送信１()

        ' A fixed string is then queued through Lb_Henkan2 for 文字列の送信２.
        Lb_Henkan2.Text = "FEFE7EE003FD"
        文字列の送信２()

        ' Only the ".csv" text is stripped for the name label; other extensions stay visible.
        TS2 = ListFile.Text.Replace(".csv", "")
        Lb_N1.Text = TS2
        Lb_N2.Text = DSP1(index, 2)

        Tx_P03.Text = TS2 & "　" & DSP1(index, 2)
    End Sub

    Private Sub ListFile2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListFile2.MouseClick
        Dim index As Integer = Me.ListFile2.SelectedIndex

        If index = -1 Then Exit Sub

        FileName.Text = ListFile2.Text
        ListData2.Items.Clear()
        ファイル内データ表示２()

        Tx_P03.Text = ""
    End Sub

    ''' <summary>
    ''' Mirror of ListData_MouseClick for the second list, reading DSP2 and ListFile2.
    ''' </summary>
    Private Sub ListData2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListData2.MouseClick
        Dim index As Integer = Me.ListData2.SelectedIndex
        Dim TS2 As String

        If index = -1 Then Exit Sub

        Hz_F.Text = DSP2(index, 0)
        Hz_R.Text = DSP2(index, 1)
        周波数を文字列化()
        文字列の送信１()

        Lb_Henkan2.Text = "FEFE7EE003FD"
        文字列の送信２()

        TS2 = ListFile2.Text.Replace(".csv", "")
        Lb_N1.Text = TS2
        Lb_N2.Text = DSP2(index, 2)

        Tx_P03.Text = TS2 & "　" & DSP2(index, 2)
    End Sub
    ''' <summary>
    ''' Pads both parts to 4 digits and emits the 8 digits as two-digit pairs in reverse pair order.
    ''' Tracing "145" and "5": "0145" and "5000" give the pairs 00 50 45 01, so the result is
    ''' "FEFE7EE0050000504501FD". Characters past the fourth are ignored.
    ''' </summary>
    Private Sub 周波数を文字列化()
        Dim H3 As String
        Dim H4 As String
        Dim CH(8) As String

        H3 = Hz_F.Text
        H3 = H3.PadLeft(4, "0"c)

        H4 = Hz_R.Text
        ' Right padding keeps the fraction's value. For example, ".5" becomes "5000", not "0005".
        H4 = H4.PadRight(4, "0"c)

        CH(0) = H3.Substring(3, 1)
        CH(1) = H3.Substring(2, 1)
        CH(2) = H3.Substring(1, 1)
        CH(3) = H3.Substring(0, 1)
        CH(4) = H4.Substring(2, 1)
        CH(5) = H4.Substring(1, 1)
        CH(6) = H4.Substring(0, 1)
        CH(7) = H4.Substring(3, 1)

        Lb_Henkan.Text = "FEFE7EE00500" & CH(4) & CH(7) & CH(6) & CH(5) & CH(1) & CH(0) & CH(3) & CH(2) & "FD"

    End Sub

    ''' <summary>
    ''' Has no Handles clause here. It queues the same fixed string that Rx_Main sends after a
    ''' mode-2 frame.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Lb_Henkan2.Text = "FEFE7EE01401FD"
        文字列の送信２()
    End Sub


    ''' <summary>
    ''' Maps the mode-3 payload text to a step from 0 to 39. The table values climb by 6 or 7 per
    ''' step, and any other text leaves both labels unchanged.
    ''' </summary>
    Private Sub 音量表示()
        If Data2.Text = "0000" Then
            End3.Text = "00/39"
            End3_1.Text = "0"
        ElseIf Data2.Text = "0006" Then
            End3.Text = "01/39"
            End3_1.Text = "1"
        ElseIf Data2.Text = "0013" Then
            End3.Text = "02/39"
            End3_1.Text = "2"
        ElseIf Data2.Text = "0019" Then
            End3.Text = "03/39"
            End3_1.Text = "3"
        ElseIf Data2.Text = "0026" Then
            End3.Text = "04/39"
            End3_1.Text = "4"
        ElseIf Data2.Text = "0032" Then
            End3.Text = "05/39"
            End3_1.Text = "5"
        ElseIf Data2.Text = "0038" Then
            End3.Text = "06/39"
            End3_1.Text = "6"
        ElseIf Data2.Text = "0045" Then
            End3.Text = "07/39"
            End3_1.Text = "7"
        ElseIf Data2.Text = "0051" Then
            End3.Text = "08/39"
            End3_1.Text = "8"
        ElseIf Data2.Text = "0058" Then
            End3.Text = "09/39"
            End3_1.Text = "9"
        ElseIf Data2.Text = "0064" Then
            End3.Text = "10/39"
            End3_1.Text = "10"
        ElseIf Data2.Text = "0070" Then
            End3.Text = "11/39"
            End3_1.Text = "11"
        ElseIf Data2.Text = "0077" Then
            End3.Text = "12/39"
            End3_1.Text = "12"
        ElseIf Data2.Text = "0083" Then
            End3.Text = "13/39"
            End3_1.Text = "13"
        ElseIf Data2.Text = "0090" Then
            End3.Text = "14/39"
            End3_1.Text = "14"
        ElseIf Data2.Text = "0096" Then
            End3.Text = "15/39"
            End3_1.Text = "15"
        ElseIf Data2.Text = "0102" Then
            End3.Text = "16/39"
            End3_1.Text = "16"
        ElseIf Data2.Text = "0109" Then
            End3.Text = "17/39"
            End3_1.Text = "17"
        ElseIf Data2.Text = "0115" Then
            End3.Text = "18/39"
            End3_1.Text = "18"
        ElseIf Data2.Text = "0122" Then
            End3.Text = "19/39"
            End3_1.Text = "19"
        ElseIf Data2.Text = "0128" Then
            End3.Text = "20/39"
            End3_1.Text = "20"
        ElseIf Data2.Text = "0134" Then
            End3.Text = "21/39"
            End3_1.Text = "21"
        ElseIf Data2.Text = "0141" Then
            End3.Text = "22/39"
            End3_1.Text = "22"
        ElseIf Data2.Text = "0147" Then
            End3.Text = "23/39"
            End3_1.Text = "23"
        ElseIf Data2.Text = "0154" Then
            End3.Text = "24/39"
            End3_1.Text = "24"
        ElseIf Data2.Text = "0160" Then
            End3.Text = "25/39"
            End3_1.Text = "25"
        ElseIf Data2.Text = "0166" Then
            End3.Text = "26/39"
            End3_1.Text = "26"
        ElseIf Data2.Text = "0173" Then
            End3.Text = "27/39"
            End3_1.Text = "27"
        ElseIf Data2.Text = "0179" Then
            End3.Text = "28/39"
            End3_1.Text = "28"
        ElseIf Data2.Text = "0186" Then
            End3.Text = "29/39"
            End3_1.Text = "29"
        ElseIf Data2.Text = "0192" Then
            End3.Text = "30/39"
            End3_1.Text = "30"
        ElseIf Data2.Text = "0198" Then
            End3.Text = "31/39"
            End3_1.Text = "31"
        ElseIf Data2.Text = "0205" Then
            End3.Text = "32/39"
            End3_1.Text = "32"
        ElseIf Data2.Text = "0211" Then
            End3.Text = "33/39"
            End3_1.Text = "33"
        ElseIf Data2.Text = "0218" Then
            End3.Text = "34/39"
            End3_1.Text = "34"
        ElseIf Data2.Text = "0224" Then
            End3.Text = "35/39"
            End3_1.Text = "35"
        ElseIf Data2.Text = "0230" Then
            End3.Text = "36/39"
            End3_1.Text = "36"
        ElseIf Data2.Text = "0237" Then
            End3.Text = "37/39"
            End3_1.Text = "37"
        ElseIf Data2.Text = "0243" Then
            End3.Text = "38/39"
            End3_1.Text = "38"
        ElseIf Data2.Text = "0250" Then
            End3.Text = "39/39"
            End3_1.Text = "39"
        End If
    End Sub

End Class
