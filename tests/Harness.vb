Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports System.Text
Imports System.Threading

<Assembly: Xunit.v3.Parallelization(Mode:=Xunit.Sdk.ParallelMode.None)>

''' <summary>
''' Drives Form1 in-process as the program joins it. Each test runs in a folder of its own, made
''' the current directory, holding the shipped data/sample.csv and an empty password/password.txt,
''' whatever src/data and src/password hold after the program has been used from src/.
''' </summary>
Module Harness
    Public ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private ReadOnly Captions As New List(Of String)

    ''' <summary>Shows Form1 in a new folder; rows, if given, go into data/test.csv first.</summary>
    Function Start(ParamArray rows As String()) As Form1
        Dim folder As String = Path.Combine(Path.GetTempPath(), "form1-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "data"))
        File.Copy(Path.Combine(Application.StartupPath, "data", "sample.csv"), Path.Combine(folder, "data", "sample.csv"))
        Directory.CreateDirectory(Path.Combine(folder, "password"))
        File.WriteAllText(Path.Combine(folder, "password", "password.txt"), "")
        If rows.Length > 0 Then File.WriteAllLines(Path.Combine(folder, "data", "test.csv"), rows, ShiftJis)
        Directory.SetCurrentDirectory(folder)
        Dim form As New Form1
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
        AddHandler closer.Tick, AddressOf CloseMessageBoxes
        AddHandler form.Disposed, Sub() closer.Dispose()
        form.Show()
        Pump(50)
        Return form
    End Function

    Sub Pump(ByVal milliseconds As Integer)
        WaitUntil(Function() False, milliseconds)
    End Sub

    Function WaitUntil(ByVal done As Func(Of Boolean), Optional ByVal milliseconds As Integer = 3000) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until done()
            If clock.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>A mouse click on a list item: ListBox raises MouseClick from no public call.</summary>
    Sub ClickItem(ByVal list As ListBox, ByVal index As Integer)
        list.SelectedIndex = index
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(list, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    ''' <summary>Runs action and returns the captions of the message boxes that it opened.</summary>
    Function BoxesShownBy(ByVal action As Action) As String
        Captions.Clear()
        action()
        Return String.Join("|", Captions)
    End Function

    ''' <summary>Closes each modal message box once it opens, as a user would, and keeps its caption.</summary>
    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms
            If box.Modal Then
                Captions.Add(box.Text)
                box.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' A socat pseudo-terminal pair: the program's end is linked at ProgramEnd, and the test plays
    ''' the radio on the other end through Radio.
    ''' </summary>
    Class Cable
        Implements IDisposable
        Public ReadOnly ProgramEnd As String
        Public ReadOnly Radio As New SerialPort(New Container)
        Private ReadOnly socat As Process

        Sub New(Optional ByVal programEnd As String = "program")
            Me.ProgramEnd = Path.GetFullPath(programEnd)
            Radio.PortName = Path.GetFullPath("radio")
            socat = Process.Start("socat", "pty,raw,echo=0,link=" & Me.ProgramEnd & " pty,raw,echo=0,link=" & Radio.PortName)
            WaitUntil(Function() File.Exists(Me.ProgramEnd) AndAlso File.Exists(Radio.PortName))
            Radio.Open()
        End Sub

        ''' <summary>Opens the program's port on this cable, as a passed registration check does.</summary>
        Sub Connect(ByVal form As Form1)
            form.SerialPort1.PortName = ProgramEnd
            form.SerialPort1.Open()
        End Sub

        ''' <summary>The bytes that the program sent, as hex, once the line has been quiet a while.</summary>
        Function Heard() As String
            Dim text As New StringBuilder
            Do
                Pump(200)
                Dim count As Integer = Radio.BytesToRead
                If count = 0 Then Return text.ToString()
                Dim bytes(count - 1) As Byte
                Radio.Read(bytes, 0, count)
                text.Append(BitConverter.ToString(bytes).Replace("-", ""))
            Loop
        End Function

        Sub Reply(ByVal hex As String)
            Dim bytes(hex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To bytes.Length - 1
                bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            Radio.Write(bytes, 0, bytes.Length)
        End Sub

        Sub Dispose() Implements IDisposable.Dispose
            Radio.Close()
            socat.Kill()
            socat.WaitForExit()
            File.Delete(ProgramEnd)            ' a killed socat leaves its links behind
        End Sub
    End Class
End Module
