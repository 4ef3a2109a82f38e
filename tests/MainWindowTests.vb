Imports System.IO
Imports System.Reflection
Imports _3107写频软件_XP_

Public Class MainWindowTests

    ''' <summary>Types the text into the cell and ends the edit, as a user does, so CellEndEdit runs.</summary>
    Friend Shared Sub Edit(ByVal f As Form1, ByVal column As String, ByVal row As Integer, ByVal text As String)
        Dim grid As DataGridView = f.信道表DataGridView
        ' BeginEdit acts on the current cell, and EditingControl exists only while an edit is
        ' open, so the cell must be made current first and the edit begun before the text is set.
        grid.CurrentCell = grid(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    Friend Shared Function Row(ByVal f As Form1, ByVal index As Integer) As String()
        ' Reads one row's cells as text in column order, so with the seven columns the result
        ' lines up with Empty and with seven-line blocks of the saved file.
        Return f.信道表DataGridView.Rows(index).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    Friend Shared Function Options(ByVal f As Form1) As String()
        ' The four option boxes, in the same order the saved file lists them from index 112.
        Return {f.发射限时ComboBox.Text, f.静噪级别ComboBox.Text, f.开机提示音ComboBox.Text, f.省电功能ComboBox.Text}
    End Function

    ''' <summary>
    ''' A cleared row, with one empty string for each of the seven columns.
    ''' </summary>
    Friend Shared ReadOnly Empty As String() = {"", "", "", "", "", "", ""}

    <Fact>
    Public Sub StartOpensTheLaidOutWindow()
        Dim f As Form1 = Ui.Open()
        Ui.Run(Sub()
                   ' The title shows the default model and its 320 to 390 MHz range, which the
                   ' frequency checks in the later tests rely on.
                   Assert.Equal("VELVALIA-44 Master    [ TK-3107   320 - 390 MHz  ]", f.Text)
                   Assert.Equal(16, f.信道表DataGridView.RowCount)
                   Assert.Equal(7, f.信道表DataGridView.ColumnCount)
                   Assert.Equal("CH", f.信道表DataGridView.TopLeftHeaderCell.Value)
                   Assert.Equal("接收频率", f.信道表DataGridView.Columns("Rx-Freq").HeaderText)
                   Assert.True(f.通信端口COM1ToolStripMenuItem1.Checked)
                   Assert.True(f.语言模式中文ToolStripMenuItem.Checked)
                   Assert.Equal("文件(&F)", f.文件FToolStripMenuItem1.Text)
                   ' The date label must parse as a date no more than a minute old.
                   Assert.True(Date.Now - CDate(f.显示日期ToolStripStatusLabel2.Text) < TimeSpan.FromMinutes(1))
                   ' Layout checks: the panel and both group boxes don't overlap, and the exit
                   ' button stays above the status strip.
                   Assert.False(f.Panel1.Bounds.IntersectsWith(f.GroupBox1.Bounds))
                   Assert.False(f.GroupBox1.Bounds.IntersectsWith(f.GroupBox2.Bounds))
                   Assert.True(f.退出Button.Bottom < f.StatusStrip1.Top)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAModelSetsTheRangeAndTitle()
        Dim f As Form1 = Ui.Open()
        Ui.Run(Sub()
                   ' Selecting TK-2102 by its item text replaces both range boxes with 136 and
                   ' 173, and the title follows.
                   f.机型选择ComboBox.SelectedItem = "TK-2102"
                   Assert.Equal({"136", "173"}, {f.最小频点TextBox.Text, f.最大频点TextBox.Text})
                   Assert.Equal("VELVALIA-44 Master    [ TK-2102   136 - 173 MHz  ]", f.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RxInRangeIsSnappedDownAndFillsTheRow()
        Dim f As Form1 = Ui.Open()
        Ui.Run(Sub()
                   ' The expected 330.00625 is the multiple of 0.00625 just below 330.0070, and Tx
                   ' and the default tone, busy, width and last-column values fill in with it.
                   Edit(f, "Rx-Freq", 0, "330.0070")
                   Assert.Equal({"330.00625", "330.00625", "OFF", "OFF", "No", "Wide", "No"}, Row(f, 0))
                   ' 350.0123 is expected as 350.01000, the multiple of 0.005 just below it,
                   ' rather than 350.00625, so the snapping does not use a single step.
                   Edit(f, "Rx-Freq", 1, "350.0123")
                   Assert.Equal("350.01000", Row(f, 1)(0))
                   ' The upper bound is inclusive: 390 is kept and copied to Tx.
                   Edit(f, "Rx-Freq", 2, "390")
                   Assert.Equal("390.00000", Row(f, 2)(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub BadRxGivesTheMessageAndClearsTheRow()
        Dim f As Form1 = Ui.Open()
        Ui.Answers.Enqueue(Ui.Press("OK"))
        Ui.Answers.Enqueue(Ui.Press("OK"))
        Ui.Answers.Enqueue(Ui.Press("OK"))
        Ui.Run(Sub()
                   ' Each input fails in a different way: just above the 390 bound, below 320, and
                   ' not a number. Each one clears its row.
                   Edit(f, "Rx-Freq", 0, "390.00001")
                   Edit(f, "Rx-Freq", 1, "33")
                   Edit(f, "Rx-Freq", 2, "1.2.3")
                   Assert.Equal(Empty, Row(f, 0))
                   Assert.Equal(Empty, Row(f, 1))
                   Assert.Equal(Empty, Row(f, 2))
               End Sub)
        ' Each of the three rejections is expected to produce its own message.
        Assert.Equal(3, Ui.Messages.Where(Function(m) m.StartsWith("In the receiving frequency")).Count())
    End Sub

    <Fact>
    Public Sub TxEditIsCheckedAndToneIsCopiedAndBadOrEmptyRxClearsTheRow()
        Dim f As Form1 = Ui.Open()
        Ui.Answers.Enqueue(Ui.Press("OK"))
        Ui.Answers.Enqueue(Ui.Press("OK"))
        Ui.Run(Sub()
                   Edit(f, "Rx-Freq", 0, "330")
                   ' Tx is snapped like Rx, so 335.0031 becomes 335.00000.
                   Edit(f, "Tx-Freq", 0, "335.0031")
                   Assert.Equal({"330.00000", "335.00000"}, Row(f, 0).Take(2))
                   ' An out-of-range Tx clears only the Tx cell and keeps Rx.
                   Edit(f, "Tx-Freq", 0, "319")
                   Assert.Equal({"330.00000", ""}, Row(f, 0).Take(2))
                   Edit(f, "Tx-Freq", 0, "335")
                   ' Editing the decode tone copies it into the encode column beside it.
                   Edit(f, "QTDQT解码", 0, "D023N")
                   Assert.Equal({"D023N", "D023N"}, Row(f, 0).Skip(2).Take(2))
                   ' An out-of-range Rx clears the whole row, tones included.
                   Edit(f, "Rx-Freq", 0, "400")
                   Assert.Equal(Empty, Row(f, 0))
                   Edit(f, "Rx-Freq", 0, "330")
                   ' An empty Rx also clears the row, but the expected count of two shows it gives
                   ' no message; only 319 and 400 do.
                   Edit(f, "Rx-Freq", 0, "")
                   Assert.Equal(Empty, Row(f, 0))
               End Sub)
        Assert.Equal(2, Ui.Messages.Count)
    End Sub

    <Fact>
    Public Sub FrequencyCellsTakeOnlyDigitsDotAndBackspace()
        Dim f As Form1 = Ui.Open()
        Dim kept As String = Ui.Run(Function()
                                        Dim grid As DataGridView = f.信道表DataGridView
                                        grid.CurrentCell = grid("Tx-Freq", 0)
                                        grid.BeginEdit(True)
                                        ' OnKeyPress is protected, so it is reached through
                                        ' reflection to feed keys to the editing control one at a
                                        ' time.
                                        Dim press As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        Dim result As String = ""
                                        For Each key As Char In "4a.-5" & Chr(8)
                                            Dim e As New KeyPressEventArgs(key)
                                            press.Invoke(grid.EditingControl, {e})
                                            ' A key the form refuses comes back with Handled set,
                                            ' and only the others are collected.
                                            If Not e.Handled Then result &= key
                                        Next
                                        ' CancelEdit closes the edit without committing it.
                                        grid.CancelEdit()
                                        Return result
                                    End Function)
        ' Of "4a.-5" and backspace, only the letter and the minus sign are refused.
        Assert.Equal("4.5" & Chr(8), kept)
    End Sub

    <Fact>
    Public Sub NewClearsTheTableAndResetsTheOptions()
        Dim f As Form1 = Ui.Open()
        Ui.Run(Sub()
                   ' The menu item and the toolbar button are checked the same way, with a row and
                   ' all four options changed before each one.
                   For Each command As ToolStripItem In {f.新建ToolStripMenuItem1, f.ToolStripButton4}
                       Edit(f, "Rx-Freq", 15, "330")
                       f.发射限时ComboBox.Text = "OFF"
                       f.静噪级别ComboBox.Text = "3"
                       f.开机提示音ComboBox.Text = "关闭"
                       f.省电功能ComboBox.Text = "关闭"
                       command.PerformClick()
                       Assert.All(Enumerable.Range(0, 16), Sub(i) Assert.Equal(Empty, Row(f, i)))
                       ' These defaults match what the saved file shows when only squelch was
                       ' changed.
                       Assert.Equal({"180s", "9", "开启", "开启"}, Options(f))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheMasterFileAndOpenReadsItBack()
        Dim f As Form1 = Ui.Open()
        ' Full paths built against the current directory, one for each of the three save commands
        ' run below.
        Dim files As String() = {"menu.master", "as.master", "toolbar.master"}.Select(AddressOf Path.GetFullPath).ToArray()
        For Each file As String In files
            Ui.Answers.Enqueue(Ui.Choose(file))
            Ui.Answers.Enqueue(Ui.Press("OK"))
        Next
        Ui.Run(Sub()
                   Edit(f, "Rx-Freq", 0, "330.0125")
                   Edit(f, "Rx-Freq", 15, "389")
                   f.静噪级别ComboBox.Text = "4"
                   f.保存SToolStripMenuItem.PerformClick()
                   f.另存为AToolStripMenuItem.PerformClick()
                   f.ToolStripButton8.PerformClick()
               End Sub)
        Dim lines As String() = IO.File.ReadAllLines(files(0))
        ' The file has 119 lines: 16 rows of 7 cells give 112, then the 4 options, the maximum,
        ' the minimum and the model.
        Assert.Equal(119, lines.Length)
        Assert.Equal({"330.01250", "330.01250", "OFF", "OFF", "No", "Wide", "No"}, lines.Take(7))
        ' Row 15 begins at index 7 * 15 = 105.
        Assert.Equal("389.00000", lines(7 * 15))
        ' The maximum is stored before the minimum.
        Assert.Equal({"180s", "4", "开启", "开启", "390", "320", "TK-3107"}, lines.Skip(112))
        ' All three save commands must write identical content.
        Assert.Equal(lines, IO.File.ReadAllLines(files(1)))
        Assert.Equal(lines, IO.File.ReadAllLines(files(2)))

        Ui.Answers.Enqueue(Ui.Choose(files(0)))
        Ui.Answers.Enqueue(Ui.Choose(files(2)))
        Ui.Run(Sub()
                   For Each command As ToolStripItem In {f.打开OToolStripMenuItem, f.ToolStripButton7}
                       ' New and a squelch of 1 reset the window first, so the rows and the
                       ' squelch of 4 can only come from the file.
                       f.新建ToolStripMenuItem1.PerformClick()
                       f.静噪级别ComboBox.Text = "1"
                       command.PerformClick()
                       Assert.Equal(lines.Take(7), Row(f, 0))
                       Assert.Equal(lines.Skip(7 * 15).Take(7), Row(f, 15))
                       Assert.Equal("4", f.静噪级别ComboBox.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub PortMenuSetsThePortAndItsLabels()
        Dim f As Form1 = Ui.Open()
        Ui.Run(Sub()
                   f.通信端口COM2ToolStripMenuItem1.PerformClick()
                   ' One menu pick sets the port name and both labels, and unchecks the other
                   ' port's item.
                   Assert.Equal({"COM2", "COM2", "COM2"}, {f.SerialPort1.PortName, f.端口显示ToolStripLabel3.Text, f.端口状态1ToolStripStatusLabel1.Text})
                   Assert.False(f.通信端口COM1ToolStripMenuItem1.Checked)
                   f.通信端口COM1ToolStripMenuItem1.PerformClick()
                   Assert.Equal({"COM1", "COM1", "COM1"}, {f.SerialPort1.PortName, f.端口显示ToolStripLabel3.Text, f.端口状态1ToolStripStatusLabel1.Text})
                   Assert.False(f.通信端口COM2ToolStripMenuItem1.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageSwitchKeepsEachRowsChoicesAndTheOptions()
        Dim f As Form1 = Ui.Open()
        Ui.Run(Sub()
                   Edit(f, "Rx-Freq", 3, "330")
                   ' Busy and W/N are set directly on the cells, which bypasses the edit check.
                   f.信道表DataGridView("Busy", 3).Value = "Is"
                   f.信道表DataGridView("W/N", 3).Value = "Narrow"
                   f.开机提示音ComboBox.Text = "关闭"
                   f.语言模式英语ToolStripMenuItem1.PerformClick()
                   ' In English the last three columns read YES, N and NO for Is, Narrow and No.
                   Assert.Equal({"YES", "N", "NO"}, Row(f, 3).Skip(4))
                   ' The power-on tone list is rebuilt in English, and its 关闭 choice carries over
                   ' as OFF.
                   Assert.Equal({"ON", "OFF"}, f.开机提示音ComboBox.Items.Cast(Of String))
                   Assert.Equal({"180s", "9", "OFF", "ON"}, Options(f))
                   Assert.Equal({"File(&F)", "Rx Freq", "Read", "Language: English"}, {f.文件FToolStripMenuItem1.Text, f.接收频率.HeaderText, f.读频Button.Text, f.语言模式.Text})
                   f.语言模式中文ToolStripMenuItem.PerformClick()
                   ' Switching back restores the Chinese words row by row, so the choices survive
                   ' a round trip.
                   Assert.Equal({"Is", "Narrow", "No"}, Row(f, 3).Skip(4))
                   Assert.Equal({"180s", "9", "关闭", "开启"}, Options(f))
                   Assert.Equal({"文件(&F)", "接收频率", "读频"}, {f.文件FToolStripMenuItem1.Text, f.接收频率.HeaderText, f.读频Button.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionalFeaturesShowsTheOptionsInTheLanguageAndOkCopiesThemBack()
        Dim f As Form1 = Ui.Open()
        Dim shown As New List(Of String)
        ' Two rounds: the first, in Chinese, sets squelch 4 and power save 关闭 and confirms with
        ' 确定; the second, after the switch to English, sets 2 and ON and confirms with OK.
        For Each pick As String() In {New String() {"4", "关闭", "确定"}, New String() {"2", "ON", "OK"}}
            Ui.Answers.Enqueue(Sub(d)
                                   Dim dialog As 可选功能 = CType(d, 可选功能)
                                   shown.AddRange(Options(dialog.发射限时ComboBox, dialog.静噪级别ComboBox, dialog.开机提示音ComboBox, dialog.省电功能ComboBox))
                                   shown.Add(dialog.Text)
                                   dialog.静噪级别ComboBox.Text = pick(0)
                                   dialog.省电功能ComboBox.Text = pick(1)
                                   Ui.Press(pick(2))(dialog)
                               End Sub)
        Next
        Dim after As String() = Ui.Run(Function()
                                           f.可选功能ToolStripMenuItem.PerformClick()
                                           f.语言模式英语ToolStripMenuItem1.PerformClick()
                                           f.可选功能ToolStripMenuItem.PerformClick()
                                           Return Options(f)
                                       End Function)
        ' The second dialog shows the first round's 4, and the 关闭 power save now shown as OFF, so
        ' the dialog reads the main window's current options; its title follows the language too.
        Assert.Equal({"180s", "9", "开启", "开启", "可选功能", "180s", "4", "ON", "OFF", "Optional Features"}, shown)
        ' Only the second round's choices remain in the main window.
        Assert.Equal({"180s", "2", "ON", "ON"}, after)
    End Sub

    Private Shared Function Options(ParamArray boxes As ComboBox()) As String()
        ' Reads each box's text in the order given.
        Return boxes.Select(Function(b) b.Text).ToArray()
    End Function

    <Fact>
    Public Sub KeySettingsAndAboutOpenAndCloseAndTheRangeDialogChangesTheCheckedRange()
        Dim f As Form1 = Ui.Open()
        Dim shown As String() = Nothing
        Ui.Answers.Enqueue(Ui.Press("&OK"))
        Ui.Answers.Enqueue(Sub(d)
                               Dim dialog As 更改频率范围 = CType(d, 更改频率范围)
                               shown = {dialog.最小频点TextBox.Text, dialog.最大频点TextBox.Text}
                               dialog.最小频点TextBox.Text = "300"
                               dialog.最大频点TextBox.Text = "400"
                               Ui.Press("&OK")(dialog)
                           End Sub)
        Ui.Answers.Enqueue(Ui.Press("&OK"))
        Ui.Run(Sub()
                   ' The key settings, range and about dialogs open in turn. The range dialog
                   ' starts at the 320 to 390 default and is widened to 300 to 400.
                   f.键设定KToolStripMenuItem1.PerformClick()
                   f.更改频率范围ToolStripMenuItem1.PerformClick()
                   ' 395 is above the model's 390 yet kept, so the check uses the range boxes, not
                   ' the model.
                   Edit(f, "Rx-Freq", 0, "395")
                   Assert.Equal("395.00000", Row(f, 0)(0))
                   f.关于KGP55DAToolStripMenuItem.PerformClick()
               End Sub)
        Assert.Equal({"320", "390"}, shown)
        Assert.True(Ui.Answers.IsEmpty)
    End Sub

    <Fact>
    Public Sub ExitAsksFirstAndClosesOnYes()
        Dim f As Form1 = Ui.Open()
        Ui.Answers.Enqueue(Ui.Press("No"))
        Ui.Answers.Enqueue(Ui.Press("Yes"))
        ' The exit button and the exit menu item ask the same question: after No the window stays,
        ' and after Yes it is disposed.
        Ui.Run(Sub() f.退出Button.PerformClick())
        Assert.False(f.IsDisposed)
        Ui.Run(Sub() f.退出XToolStripMenuItem.PerformClick())
        Assert.True(f.IsDisposed)
        Assert.Equal({"Do you want to exit the program?", "Do you want to exit the program?"}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub ToneTextIsDcsForHighNibble8OrCAndCtcssOtherwise()
        ' The form is only constructed, not shown, for this conversion.
        Dim f As New Form1()
        ' The expected outputs read the second argument as the high byte. 80 has high nibble 8,
        ' giving D and N, and its low nibble 0 followed by 23 gives 023.
        Assert.Equal("D023N", f.Qtdqt_show_cul("23", "80"))
        Assert.Equal("D754I", f.Qtdqt_show_cul("54", "C7"))
        ' Otherwise the digits form tenths: 8 followed by 85 is 885, shown as 88.5.
        Assert.Equal("88.5", f.Qtdqt_show_cul("85", "8"))
        ' 10 followed by the low byte 0 written as two digits, 00, gives 1000 tenths, shown as
        ' 100.0.
        Assert.Equal("100.0", f.Qtdqt_show_cul("0", "10"))
    End Sub

End Class
