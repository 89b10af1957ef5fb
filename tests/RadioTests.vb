''' <summary>
''' The radio jobs over a socat cable. The registration check stays in force, so each test opens
''' the program's port itself (the state that a passed check leaves) and plays the radio.
''' </summary>
Public Class RadioTests
    <Fact>
    Sub PortListShowsTheCableAndAClickChoosesIt()
        ' The program's end is linked under /dev with a ttyUSB name, and the process id keeps it
        ' apart from real devices, so the port list can find it.
        Using form As Form1 = Start(), cable As New Cable("/dev/ttyUSB" & Process.GetCurrentProcess().Id)
            ' Polled rather than checked once, since the link only exists after the form has
            ' started.
            Assert.True(WaitUntil(Function() form.ListBox1.Items.Contains(cable.ProgramEnd)))
            ClickItem(form.ListBox1, form.ListBox1.Items.IndexOf(cable.ProgramEnd))
            Assert.Equal(cable.ProgramEnd, form.Lb_com3.Text)
        End Using
    End Sub

    <Fact>
    Sub ConnectIsRefusedWithoutTheRegistrationPassword()
        Using form As Form1 = Start()
            ' The harness leaves password.txt and the password box empty, so the check fails, and
            ' a single caption means exactly one box opened.
            Assert.Equal("パスワード不一致", BoxesShownBy(Sub() form.Bt_COM.PerformClick()))
            Assert.False(form.SerialPort1.IsOpen)
        End Using
    End Sub

    <Fact>
    Sub NoReplyClosesThePortOnTheTenthTick()
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            ' Starting Timer2 by hand stands in for a passed check, and the radio end never
            ' answers.
            form.Timer2.Enabled = True
            Assert.Equal("接続エラー", BoxesShownBy(Sub() WaitUntil(Function() Not form.SerialPort1.IsOpen)))
            Assert.False(form.Timer2.Enabled)
        End Using
    End Sub

    <Fact>
    Sub ClosingThePortWhileBytesArriveDoesNotWaitForTheScreen()
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            cable.Reply("FEFEE07E0300")
            Threading.Thread.Sleep(300)          ' the bytes arrive while the screen is busy
            ' The screen waits for Close, as it does when Bt_COM or Timer2 closes the port.
            Dim closing As New Threading.Thread(Sub() form.SerialPort1.Close())
            closing.Start()
            ' The test thread blocks here without pumping, so closed is true only if Close
            ' finishes within two seconds on its own.
            Dim closed As Boolean = closing.Join(2000)
            ' Pumping afterwards lets any work queued for the screen run, and the unbounded Join
            ' makes sure the closing thread has ended before the form is disposed.
            Pump(100)
            closing.Join()
            Assert.True(closed)
        End Using
    End Sub

    <Fact>
    Sub RepliesShowFrequencyModeAndVolume()
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            cable.Reply("FEFEE07E0300")          ' a frequency reply split over two reads
            ' The pause makes the two halves arrive in separate reads, so the program must join
            ' them before it acts on the reply.
            Pump(100)
            cable.Reply("00504501FD")
            ' Each complete reply draws the next question, so the frequency answer leads to this
            ' one and the next reply leads on again.
            Assert.Equal("FEFE7EE004FD", cable.Heard())
            cable.Reply("FEFEE07E040501FD")
            Assert.Equal("FEFE7EE01401FD", cable.Heard())
            cable.Reply("FEFEE07E14010128FD")
            ' Polled because the last reply only shows once it is read, and by then the earlier
            ' replies have filled the frequency and mode boxes.
            Assert.True(WaitUntil(Function() form.Tx_P04.Text = "20/39"))
            Assert.Equal("145.5000 MHz", form.Tx_P02.Text)
            Assert.Equal("FM", form.Tx_P01.Text)
        End Using
    End Sub

    <Fact>
    Sub VolumeStepsSendTheLevelThenAskForIt()
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            form.End3_1.Text = "20"
            form.sw2.PerformClick()
            Assert.Equal("FEFE7EE014010134FD" & "FEFE7EE01401FD", cable.Heard())
            ' At 39 the click leaves the box at 39, yet the level and the question are still sent.
            form.End3_1.Text = "39"
            form.sw2.PerformClick()
            Assert.Equal("39", form.End3_1.Text)
            Assert.Equal("FEFE7EE014010250FD" & "FEFE7EE01401FD", cable.Heard())
            ' Likewise the step down from 0 keeps the box at 0.
            form.End3_1.Text = "0"
            form.sw1.PerformClick()
            Assert.Equal("0", form.End3_1.Text)
            Assert.Equal("FEFE7EE014010000FD" & "FEFE7EE01401FD", cable.Heard())
        End Using
    End Sub

    <Fact>
    Sub ModeButtonSendsTheNextMode()
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            ' Each pair is the mode shown before the click and the code that the click then sends.
            For Each pair As String() In {({"AM", "05"}), ({"FM", "06"}), ({"WFM", "02"})}
                form.End1.Text = pair(0)
                form.sw3.PerformClick()
                Assert.Equal("FEFE7EE006" & pair(1) & "FD", cable.Heard())
            Next
        End Using
    End Sub

    <Fact>
    Sub EverySquelchItemSendsItsFunction()
        Dim codes As String() = {"4300", "4301", "4302", "4B00", "4B01", "4B02", "4C00", "4C01", "5400", "5401", "5402", "5403"}
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            For i As Integer = 0 To codes.Length - 1
                ' Item i of the twelve-item list must send codes(i).
                form.ComboBox1.SelectedIndex = i
                form.sw4.PerformClick()
                Assert.Equal("FEFE7EE016" & codes(i) & "FD", cable.Heard())
            Next
        End Using
    End Sub

    <Fact>
    Sub OneTouchTunesAndAsksForTheFrequency()
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            form.op1f.Text = "145"
            form.op1r.Text = "5"
            form.op1.PerformClick()
            ' These are the same frequency bytes that a reply shows as 145.5000 MHz, followed by a
            ' question for the frequency.
            Assert.Equal("FEFE7EE0050000504501FD" & "FEFE7EE003FD", cable.Heard())
            Assert.Equal("一時登録 (1)", form.Tx_P03.Text)
        End Using
    End Sub

    <Fact>
    Sub ChannelRowTunesTheRadio()
        Using form As Form1 = Start(), cable As New Cable()
            cable.Connect(form)
            ' Item 0 of ListFile is the shipped sample.csv, so its first row is expected to tune
            ' to that same frequency.
            ClickItem(form.ListFile, 0)
            ClickItem(form.ListData, 0)
            Assert.Equal("FEFE7EE0050000504501FD" & "FEFE7EE003FD", cable.Heard())
        End Using
    End Sub
End Class
