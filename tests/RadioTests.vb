Imports System.IO
Imports System.Threading
Imports _3107写频软件_XP_

''' <summary>
''' Each test opens a fresh main window and drives the port through a file or folder named COM1 or
''' COM2 in the current folder.
''' </summary>
Public Class RadioTests

    ''' <summary>A blank radio's memory, with the end block that a write stores at page 3, 0xD0.</summary>
    Private Shared Function Blank() As Byte()
        ' Untouched channel blocks stay 0xFF, and the read test expects every row outside
        ' RowIndexes to equal MainWindowTests.Empty.
        Dim memory As Byte() = Enumerable.Repeat(CByte(&HFF), 1024).ToArray()
        Put(memory, &H3D0, {&H0, &H0, &HF4, &H37, &H30, &H31, &H33, &H50})
        Return memory
    End Function

    ''' <summary>
    ''' Overwrites in place; Array.CopyTo throws if the bytes run past the 1024-byte end.
    ''' </summary>
    Private Shared Sub Put(ByVal memory As Byte(), ByVal at As Integer, ByVal bytes As Byte())
        bytes.CopyTo(memory, at)
    End Sub

    ''' <summary>Channels 1, 2 and 16 (frequencies, then tones and busy / offset / bandwidth bits) and the options.</summary>
    Private Shared Function Radio() As Byte()
        Dim memory As Byte() = Blank()
        ' Channel blocks are 16 bytes at channel × 16: channel 1 at 0x10, channel 2 at 0x20, and
        ' channel 16 at 0x100, which are grid rows 0, 1 and 15.
        Put(memory, &H10, {&H0, &H25, &H1, &H33, &H0, &H0, &H50, &H33, &H85, &H8, &H23, &H80, &HFD, &H1, &H1, &HFF})
        Put(memory, &H20, {&H50, &H62, &H1, &H35, &H50, &H62, &H1, &H35, &H54, &HC7, &HFF, &HFF, &HFA, &H1, &H1, &HFF})
        Put(memory, &H100, {&H75, &H93, &H99, &H38, &H75, &H93, &H99, &H38, &H0, &H10, &H41, &H25, &HFB, &H1, &H1, &HFF})
        Put(memory, &H3C0, {&HFC, &H2, &H3, &H2, &HFF, &HFF, &HFF, &HFF})
        Return memory
    End Function

    ''' <summary>
    ''' Rows(r) gives the seven grid columns, in order, for grid row RowIndexes(r); the write test
    ''' enters column 0 through MainWindowTests.Edit and sets columns 1 to 6 directly.
    ''' </summary>
    Private Shared ReadOnly Rows As String()() = {
        New String() {"330.12500", "335.00000", "88.5", "D023N", "No", "Narrow", "Is"},
        New String() {"350.16250", "350.16250", "D754I", "OFF", "Is", "Wide", "No"},
        New String() {"389.99375", "389.99375", "100.0", "254.1", "No", "Wide", "No"}}
    Private Shared ReadOnly RowIndexes As Integer() = {0, 1, 15}
    ''' <summary>
    ''' The write test sets only elements 0, 1 and 3 through their combo boxes, yet expects all four
    ''' back after reading.
    ''' </summary>
    Private Shared ReadOnly RadioOptions As String() = {"60s", "2", "开启", "关闭"}

    ''' <summary>Answers Yes to the question and OK to the closing message, and waits for the buttons.</summary>
    Private Shared Function Transfer(ByVal f As Form1, ByVal command As ToolStripItem) As Integer
        Dim progress As Integer = 0
        Ui.Answers.Enqueue(Ui.Press("Yes"))
        Ui.Answers.Enqueue(Ui.Press("OK"))
        Ui.Run(Sub() command.PerformClick())
        Ui.WaitFor(Function()
                       progress = Math.Max(progress, f.ProgressBar1.Value)
                       ' The transfer counts as finished only once both queued answers are used
                       ' and the buttons are back to their idle state.
                       Return Ui.Answers.IsEmpty AndAlso f.读频Button.Enabled AndAlso f.写频Button.Enabled AndAlso Not f.取消Button.Enabled
                   End Function)
        Return progress
    End Function

    <Fact>
    Public Sub ReadShowsTheRadiosChannelsAndOptions()
        Dim f As Form1 = Ui.Open()
        Dim offThread As Boolean = False
        ' InvokeRequired is true only for a change raised off the UI thread, so one such change is
        ' enough to fail the later check.
        AddHandler f.信道表DataGridView.CellValueChanged, Sub() offThread = offThread OrElse f.信道表DataGridView.InvokeRequired
        File.WriteAllBytes("COM1", Radio())
        Assert.True(Transfer(f, f.从对讲机读取数据RToolStripMenuItem) > 0)
        Assert.False(offThread)
        ' Message texts are recorded in the order the dialogs were answered: the question first,
        ' then the closing message.
        Assert.Equal({"Read operation to determine the frequency", "Read frequency data transfer over."}, Ui.Messages)
        ShowsTheRadio(f)
    End Sub

    ''' <summary>The table holds the radio's channels 1, 2 and 16 and no others, and the options are the radio's.</summary>
    Private Shared Sub ShowsTheRadio(ByVal f As Form1)
        Ui.Run(Sub()
                   For i As Integer = 0 To 15
                       Dim index As Integer = Array.IndexOf(RowIndexes, i)
                       ' For example, i = 15 gives index 2, so grid row 15 must equal Rows(2).
                       Assert.Equal(If(index < 0, MainWindowTests.Empty, Rows(index)), MainWindowTests.Row(f, i))
                   Next
                   Assert.Equal(RadioOptions, MainWindowTests.Options(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteStoresTheTableAndOptionsAtTheirAddressesAndReadsBack()
        Dim f As Form1 = Ui.Open()
        ' With no COM1 file at the start, the later comparison sees only the bytes this write
        ' produced.
        File.Delete("COM1")
        Ui.Run(Sub()
                   For r As Integer = 0 To 2
                       MainWindowTests.Edit(f, "Rx-Freq", RowIndexes(r), Rows(r)(0))
                       For c As Integer = 1 To 6
                           f.信道表DataGridView(c, RowIndexes(r)).Value = Rows(r)(c)
                       Next
                   Next
                   f.发射限时ComboBox.Text = RadioOptions(0)
                   f.静噪级别ComboBox.Text = RadioOptions(1)
                   f.省电功能ComboBox.Text = RadioOptions(3)
               End Sub)
        Transfer(f, f.ToolStripButton11)
        Assert.Equal("Write-frequency data transmission over.", Ui.Messages.Last())
        ' The whole 1024-byte file must equal Radio(), so bytes outside the edited fields must
        ' match Blank's 0xFF fill and end block.
        Assert.Equal(Radio(), File.ReadAllBytes("COM1"))

        ' After 新建ToolStripMenuItem1, the read must rebuild the table and options from the written
        ' file alone.
        Ui.Run(Sub() f.新建ToolStripMenuItem1.PerformClick())
        Transfer(f, f.ToolStripButton10)
        ShowsTheRadio(f)
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenGivesTheMessageAndSendsNothing()
        Dim f As Form1 = Ui.Open()
        ' A folder named COM2 cannot be opened as the port; it must still be empty afterwards.
        Directory.CreateDirectory("COM2")
        Ui.Answers.Enqueue(Ui.Press("Yes"))
        Ui.Answers.Enqueue(Ui.Press("OK"))
        Ui.Run(Sub()
                   f.通信端口COM2ToolStripMenuItem1.PerformClick()
                   f.向对讲机写入数据WToolStripMenuItem.PerformClick()
                   ' The click returns only after the failure message is answered, so the idle
                   ' button state can be checked in the same UI call.
                   Assert.True(f.读频Button.Enabled AndAlso f.写频Button.Enabled AndAlso Not f.取消Button.Enabled)
                   Assert.False(f.SerialPort1.IsOpen)
               End Sub)
        Assert.Equal("Can not open serial port, check whether the port is occupied by other programs!", Ui.Messages.Last())
        Assert.Empty(Directory.GetFileSystemEntries("COM2"))
    End Sub

    <Fact>
    Public Sub CancelDuringATransferStopsItAndEnablesTheButtonsAndTheNextTransferRuns()
        Dim f As Form1 = Ui.Open()
        File.Delete("COM1")
        Ui.Answers.Enqueue(Ui.Press("Yes"))
        Ui.Run(Sub() f.写频Button.PerformClick())
        ' Cancelling after the bar passes 10 interrupts a transfer that is already under way.
        Ui.WaitFor(Function() f.ProgressBar1.Value > 10)
        Ui.Answers.Enqueue(Ui.Press("Yes"))
        Ui.Run(Sub()
                   f.取消Button.PerformClick()
                   Assert.True(f.读频Button.Enabled AndAlso f.写频Button.Enabled AndAlso Not f.取消Button.Enabled)
               End Sub)
        ' After a 500 ms settle, the write time of COM1 must stay the same for another 1.5 s,
        ' showing nothing more is sent after the cancel.
        Thread.Sleep(500)
        Dim stopped As Date = File.GetLastWriteTimeUtc("COM1")
        Thread.Sleep(1500)
        Assert.Equal(stopped, File.GetLastWriteTimeUtc("COM1"))
        Assert.Equal("Do you want to cancel the read and write Frequency?", Ui.Messages.Last())

        Ui.Answers.Enqueue(Ui.Press("Yes"))
        Ui.Run(Sub() f.读频Button.PerformClick())
        Ui.WaitFor(Function() f.ProgressBar1.Value > 10)
        Ui.Answers.Enqueue(Ui.Press("Yes"))
        Ui.Run(Sub() f.取消Button.PerformClick())
        ' The answer to a request sent just before the cancel arrives after it.
        Ui.Run(Sub() f.SerialPort1.Write(New Byte() {&H52, 0, &H10, 8}, 0, 4))
        Thread.Sleep(500)
        ' A fresh read must still finish normally despite the stray answer left in the port.
        Transfer(f, f.从对讲机读取数据RToolStripMenuItem)
        Assert.Equal("Read frequency data transfer over.", Ui.Messages.Last())
    End Sub

End Class
