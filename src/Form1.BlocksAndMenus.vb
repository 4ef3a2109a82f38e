' Moves data between the radio's 8-byte memory blocks and the form's controls, and runs the
' progress and timeout side of a serial read/write session. Option_show decodes a received option
' block into four setting combo boxes. Rsr232_Write builds a 12-byte frame from the channel grid
' or from those same combo boxes and sends it on SerialPort1. Both go through Delegete_Set_Option,
' which runs Set_Option on the UI thread and, for writes, passes the combo box text back through
' the shared field Return_set_option. Timer1_Tick drives the progress bar from shared counters and
' ends a session on timeout or when Rsr232_read_write_end_BJ is set. The menu handlers switch the
' serial port and the interface language.
Partial Public Class Form1
    ''' <summary>
    ''' Rsr232_read_buffe is untyped, so indexing it is late bound. Only bytes 4, 5 and 7 are read.
    ''' A byte value outside the listed cases matches nothing, so that combo box keeps its previous
    ''' text.
    ''' </summary>
    Public Sub Option_show(ByVal Rsr232_read_buffe)
        ' Bit 0 of byte 4 maps straight to the power tone item: clear gives Items(0) and set gives
        ' Items(1).
        Select Case Rsr232_read_buffe(4) And 1
            Case 0
                Delegete_Set_Option("Read", "Power Tone", 开机提示音ComboBox.Items(0))
            Case 1
                Delegete_Set_Option("Read", "Power Tone", 开机提示音ComboBox.Items(1))
        End Select

        ' Bit 1 is inverted relative to the item index: clear (0) shows Items(1) and set (2) shows
        ' Items(0). The set_option branch of Rsr232_Write applies the same inversion when writing
        ' back.
        Select Case Rsr232_read_buffe(4) And 2
            Case 0
                Delegete_Set_Option("Read", "Power saving function", 省电功能ComboBox.Items(1))
            Case 2
                Delegete_Set_Option("Read", "Power saving function", 省电功能ComboBox.Items(0))
        End Select

        ' Byte 5 is the squelch level, shown as its own decimal digit for 0 through 9.
        Select Case Rsr232_read_buffe(5)
            Case 0
                Delegete_Set_Option("Read", "Squelch level", "0")
            Case 1
                Delegete_Set_Option("Read", "Squelch level", "1")
            Case 2
                Delegete_Set_Option("Read", "Squelch level", "2")
            Case 3
                Delegete_Set_Option("Read", "Squelch level", "3")
            Case 4
                Delegete_Set_Option("Read", "Squelch level", "4")
            Case 5
                Delegete_Set_Option("Read", "Squelch level", "5")
            Case 6
                Delegete_Set_Option("Read", "Squelch level", "6")
            Case 7
                Delegete_Set_Option("Read", "Squelch level", "7")
            Case 8
                Delegete_Set_Option("Read", "Squelch level", "8")
            Case 9
                Delegete_Set_Option("Read", "Squelch level", "9")
        End Select

        ' Byte 7 counts emission limit steps of 30 seconds, with 0 meaning OFF; for example 4
        ' gives 120s and 10 gives 300s.
        Select Case Rsr232_read_buffe(7)
            Case 0
                Delegete_Set_Option("Read", "Emission limit", "OFF")
            Case 1
                Delegete_Set_Option("Read", "Emission limit", "30s")
            Case 2
                Delegete_Set_Option("Read", "Emission limit", "60s")
            Case 3
                Delegete_Set_Option("Read", "Emission limit", "90s")
            Case 4
                Delegete_Set_Option("Read", "Emission limit", "120s")
            Case 5
                Delegete_Set_Option("Read", "Emission limit", "150s")
            Case 6
                Delegete_Set_Option("Read", "Emission limit", "180s")
            Case 7
                Delegete_Set_Option("Read", "Emission limit", "210s")
            Case 8
                Delegete_Set_Option("Read", "Emission limit", "240s")
            Case 9
                Delegete_Set_Option("Read", "Emission limit", "270s")
            Case 10
                Delegete_Set_Option("Read", "Emission limit", "300s")
        End Select
    End Sub
    ''' <summary>
    ''' Every frame is 12 bytes: &amp;H57, the page, the in-page address, a data length of 8, then
    ''' eight data bytes. The data bytes start at zero and are filled by the case named in
    ''' Write_com. An unrecognised Write_com sends the header followed by eight zero bytes.
    ''' </summary>
    Public Sub Rsr232_Write(ByVal Write_com As String, ByVal RSR232_PAGE_ADD As Byte, ByVal RSR232_ADD As Byte)
        Dim Channel_row As Integer
        Dim write_Buffer(11) As Byte
        write_Buffer(0) = &H57
        write_Buffer(1) = RSR232_PAGE_ADD
        write_Buffer(2) = RSR232_ADD
        write_Buffer(3) = &H8
        Select Case Write_com
            Case "channel"
                ' Each channel owns a 16-byte slot, 16 slots per page, with address = (row + 1) *
                ' 16, so bytes 0 to 15 of page 0 map to no row. For example page 0, address &H10
                ' gives row 0, and page 1, address &H00 gives 16 + 0 - 1 = row 15.
                Channel_row = RSR232_PAGE_ADD * 16 + RSR232_ADD / 16 - 1
                ' A blank receive frequency is written as all &HFF. The transmit column is not
                ' read in that case.
                If "" = 信道表DataGridView.Item("Rx-Freq", Channel_row).Value Then
                    write_Buffer(4) = &HFF
                    write_Buffer(5) = &HFF
                    write_Buffer(6) = &HFF
                    write_Buffer(7) = &HFF
                    write_Buffer(8) = &HFF
                    write_Buffer(9) = &HFF
                    write_Buffer(10) = &HFF
                    write_Buffer(11) = &HFF
                Else
                    ' Frequencies are text such as "145.12500". Decimal digit pairs are parsed as
                    ' hex, so each byte holds two BCD digits, least significant pair first, and
                    ' the dot at position 3 is skipped. "145.12500" gives byte 7 = &H14, byte 6 =
                    ' &H51, byte 5 = &H25 and byte 4 = &H00.
                    write_Buffer(7) = ("&H" & Me.信道表DataGridView.Item("Rx-Freq", Channel_row).Value.ToString.Substring(0, 2))
                    write_Buffer(6) = ("&H" & Me.信道表DataGridView.Item("Rx-Freq", Channel_row).Value.ToString.Substring(2, 1) & Me.信道表DataGridView.Item("Rx-Freq", Channel_row).Value.ToString.Substring(4, 1))
                    write_Buffer(5) = ("&H" & Me.信道表DataGridView.Item("Rx-Freq", Channel_row).Value.ToString.Substring(5, 2))
                    write_Buffer(4) = ("&H" & Me.信道表DataGridView.Item("Rx-Freq", Channel_row).Value.ToString.Substring(7, 2))
                    ' The transmit frequency uses the same packing in bytes 8 to 11, so it needs
                    ' the same nine-character layout as the receive value.
                    write_Buffer(11) = ("&H" & Me.信道表DataGridView.Item("Tx-Freq", Channel_row).Value.ToString.Substring(0, 2))
                    write_Buffer(10) = ("&H" & Me.信道表DataGridView.Item("Tx-Freq", Channel_row).Value.ToString.Substring(2, 1) & Me.信道表DataGridView.Item("Tx-Freq", Channel_row).Value.ToString.Substring(4, 1))
                    write_Buffer(9) = ("&H" & Me.信道表DataGridView.Item("Tx-Freq", Channel_row).Value.ToString.Substring(5, 2))
                    write_Buffer(8) = ("&H" & Me.信道表DataGridView.Item("Tx-Freq", Channel_row).Value.ToString.Substring(7, 2))
                End If
            ' A channel's option data sits in the second half of its 16-byte slot, at offset 8.
            Case "channle_option"
                ' Bytes 9 to 11 get fixed values for a used channel. The blank-channel branch
                ' below overwrites them with &HFF.
                write_Buffer(9) = &H1
                write_Buffer(10) = &H1
                write_Buffer(11) = &HFF
                ' Removing the offset 8 before dividing maps address (row + 1) * 16 + 8 back to
                ' the row; for example page 0, address &H18 gives row 0.
                Channel_row = RSR232_PAGE_ADD * 16 + (RSR232_ADD - 8) / 16 - 1
                If "" = 信道表DataGridView.Item("Rx-Freq", Channel_row).Value Then
                    write_Buffer(4) = &HFF
                    write_Buffer(5) = &HFF
                    write_Buffer(6) = &HFF
                    write_Buffer(7) = &HFF
                    write_Buffer(8) = &HFF
                    write_Buffer(9) = &HFF
                    write_Buffer(10) = &HFF
                    write_Buffer(11) = &HFF
                Else
                    ' Bytes 4 and 5 take the tone from QTDQT解码, and bytes 6 and 7 take the tone
                    ' from QTDQT解码1, using identical rules. "OFF" becomes &HFF &HFF.
                    Select Case 信道表DataGridView.Item("QTDQT解码", Channel_row).Value
                        Case "OFF"
                            write_Buffer(4) = &HFF
                            write_Buffer(5) = &HFF
                        Case Else
                            Select Case 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Length
                                Case 5
                                    Select Case 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(4, 1)
                                        Case "N"
                                            write_Buffer(4) = "&H" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(2, 2)
                                            write_Buffer(5) = "&H8" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(1, 1)
                                        Case "I"
                                            write_Buffer(4) = "&H" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(2, 2)
                                            write_Buffer(5) = "&HC" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(1, 1)
                                        ' Any other five-character value is packed as BCD without
                                        ' the dot: "123.5" gives low byte &H35 and high byte &H12.
                                        Case Else
                                            write_Buffer(4) = "&H" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(2, 1) & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(4, 1)
                                            write_Buffer(5) = "&H" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(0, 2)
                                    End Select
                                ' A four-character value such as "67.0" gives low byte &H70 and
                                ' high byte &H06. Lengths other than 4 or 5 leave both bytes at
                                ' zero.
                                Case 4
                                    write_Buffer(4) = "&H" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(1, 1) & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(3, 1)
                                    write_Buffer(5) = "&H0" & 信道表DataGridView.Item("QTDQT解码", Channel_row).Value.ToString.Substring(0, 1)
                            End Select
                    End Select
                    Select Case 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value
                        Case "OFF"
                            write_Buffer(6) = &HFF
                            write_Buffer(7) = &HFF
                        Case Else
                            Select Case 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Length
                                Case 5
                                    Select Case 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(4, 1)
                                        Case "N"
                                            write_Buffer(6) = "&H" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(2, 2)
                                            write_Buffer(7) = "&H8" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(1, 1)
                                        Case "I"
                                            write_Buffer(6) = "&H" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(2, 2)
                                            write_Buffer(7) = "&HC" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(1, 1)
                                        Case Else
                                            write_Buffer(6) = "&H" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(2, 1) & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(4, 1)
                                            write_Buffer(7) = "&H" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(0, 2)
                                    End Select
                                Case 4
                                    write_Buffer(6) = "&H" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(1, 1) & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(3, 1)
                                    write_Buffer(7) = "&H0" & 信道表DataGridView.Item("QTDQT解码1", Channel_row).Value.ToString.Substring(0, 1)
                            End Select
                    End Select
                    ' Byte 8 is a flag byte that starts with every bit set. Each Select below
                    ' clears or sets one bit, and a cell matching neither item leaves its bit at
                    ' 1. Matching is by position in the column's item list, so the bit meaning
                    ' stays the same when the language handlers swap the item texts.
                    write_Buffer(8) = &HFF
                    ' Bit 0: Items(0) of the busy column clears it and Items(1) sets it.
                    Select Case 信道表DataGridView.Item("Busy", Channel_row).Value
                        Case Me.繁忙禁发.Items(0)
                            write_Buffer(8) = (write_Buffer(8) And &HFE) Or &H0
                        Case Me.繁忙禁发.Items(1)
                            write_Buffer(8) = (write_Buffer(8) And &HFE) Or &H1
                    End Select
                    ' Offset and bandwidth come from the same row, Channel_row, as the busy bit.
                    Select Case 信道表DataGridView.Item("Freq Offset", Channel_row).Value
                        Case Me.频率偏移.Items(0)
                            write_Buffer(8) = (write_Buffer(8) And &HFD) Or &H0
                        Case Me.频率偏移.Items(1)
                            write_Buffer(8) = (write_Buffer(8) And &HFD) Or &H2
                    End Select
                    ' Bit 2: Items(0) leaves it clear and Items(1) sets &H4. With all three cells
                    ' at Items(1), byte 8 stays &HFF; with all three at Items(0), it becomes &HF8.
                    Select Case 信道表DataGridView.Item("W/N", Channel_row).Value
                        Case Me.宽窄.Items(0)
                            write_Buffer(8) = (write_Buffer(8) And &HFB) Or &H0
                        Case Me.宽窄.Items(1)
                            write_Buffer(8) = (write_Buffer(8) And &HFB) Or &H4
                    End Select
                End If
            ' Bytes 4 and 8 to 11 start at &HFF and byte 6 at &H3. Bytes 5 and 7 stay zero unless
            ' the squelch or emission text matches one of the cases below.
            Case "set_option"
                write_Buffer(4) = &HFF
                write_Buffer(6) = &H3
                write_Buffer(8) = &HFF
                write_Buffer(9) = &HFF
                write_Buffer(10) = &HFF
                write_Buffer(11) = &HFF

                ' Each Write call blocks until Set_Option has copied that combo box's text into
                ' Return_set_option. It must therefore run immediately before the Select that
                ' reads the field, or the Select would see the previous setting's text.
                Delegete_Set_Option("Write", "Power Tone", "")
                Select Case Me.Return_set_option
                    Case Me.开机提示音ComboBox.Items(1)
                        write_Buffer(4) = (write_Buffer(4) And &HFE) Or &H1
                    Case Me.开机提示音ComboBox.Items(0)
                        write_Buffer(4) = (write_Buffer(4) And &HFE) Or &H0
                End Select

                ' Power saving is written inverted to match Option_show: Items(0) sets bit 1 and
                ' Items(1) clears it.
                Delegete_Set_Option("Write", "Power saving function", "")
                Select Case Me.Return_set_option
                    Case Me.省电功能ComboBox.Items(1)
                        write_Buffer(4) = (write_Buffer(4) And &HFD) Or &H0
                    Case Me.省电功能ComboBox.Items(0)
                        write_Buffer(4) = (write_Buffer(4) And &HFD) Or &H2
                End Select

                Delegete_Set_Option("Write", "Squelch level", "")
                Select Case Me.Return_set_option
                    Case "0"
                        write_Buffer(5) = 0
                    Case "1"
                        write_Buffer(5) = 1
                    Case "2"
                        write_Buffer(5) = 2
                    Case "3"
                        write_Buffer(5) = 3
                    Case "4"
                        write_Buffer(5) = 4
                    Case "5"
                        write_Buffer(5) = 5
                    Case "6"
                        write_Buffer(5) = 6
                    Case "7"
                        write_Buffer(5) = 7
                    Case "8"
                        write_Buffer(5) = 8
                    Case "9"
                        write_Buffer(5) = 9
                End Select

                ' The emission text maps back to the step count that Option_show decodes; for
                ' example "120s" becomes 4.
                Delegete_Set_Option("Write", "Emission limit", "")
                Select Case Me.Return_set_option
                    Case "OFF"
                        write_Buffer(7) = 0
                    Case "30s"
                        write_Buffer(7) = 1
                    Case "60s"
                        write_Buffer(7) = 2
                    Case "90s"
                        write_Buffer(7) = 3
                    Case "120s"
                        write_Buffer(7) = 4
                    Case "150s"
                        write_Buffer(7) = 5
                    Case "180s"
                        write_Buffer(7) = 6
                    Case "210s"
                        write_Buffer(7) = 7
                    Case "240s"
                        write_Buffer(7) = 8
                    Case "270s"
                        write_Buffer(7) = 9
                    Case "300s"
                        write_Buffer(7) = 10
                End Select
            ' Fills the whole data block with &HFF, the same pattern used for a blank channel.
            Case "write_0xff"
                write_Buffer(4) = &HFF
                write_Buffer(5) = &HFF
                write_Buffer(6) = &HFF
                write_Buffer(7) = &HFF
                write_Buffer(8) = &HFF
                write_Buffer(9) = &HFF
                write_Buffer(10) = &HFF
                write_Buffer(11) = &HFF
            Case "write_end"
                write_Buffer(4) = &H0
                write_Buffer(5) = &H0
                write_Buffer(6) = &HF4
                write_Buffer(7) = &H37
                write_Buffer(8) = &H30
                write_Buffer(9) = &H31
                write_Buffer(10) = &H33
                write_Buffer(11) = &H50
        End Select
        ' The 12-byte frame is written in one call. SerialPort.Write throws if the port is not
        ' open.
        Me.SerialPort1.Write(write_Buffer, 0, 12)
    End Sub
    ''' <summary>
    ''' Control.Invoke runs Set_Option on the form's thread and waits for it to finish. This lets
    ''' callers on another thread update the combo boxes and read Return_set_option as soon as this
    ''' call returns.
    ''' </summary>
    Public Sub Delegete_Set_Option(ByVal Com_set_option As String, ByVal name As String, ByVal text As String)
        Me.Invoke(New Set_combobox_delegete(AddressOf Set_Option), New Object() {Com_set_option, name, text})
    End Sub
    ''' <summary>
    ''' Read copies the text into the named combo box, and Write copies the combo box text out to
    ''' Return_set_option. An unknown mode or name changes nothing, so Return_set_option keeps
    ''' whatever an earlier call left there.
    ''' </summary>
    Public Sub Set_Option(ByVal Com_set_option As String, ByVal name As String, ByVal text As String)
        Select Case Com_set_option
            Case "Read"
                Select Case name
                    Case "Emission limit"
                        Me.发射限时ComboBox.Text = text
                    Case "Squelch level"
                        Me.静噪级别ComboBox.Text = text
                    Case "Power Tone"
                        Me.开机提示音ComboBox.Text = text
                    Case "Power saving function"
                        Me.省电功能ComboBox.Text = text
                End Select
            Case "Write"
                Select Case name
                    Case "Emission limit"
                        Return_set_option = Me.发射限时ComboBox.Text
                    Case "Squelch level"
                        Return_set_option = Me.静噪级别ComboBox.Text
                    Case "Power Tone"
                        Return_set_option = Me.开机提示音ComboBox.Text
                    Case "Power saving function"
                        Return_set_option = Me.省电功能ComboBox.Text
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Sends only a 4-byte header, with no data bytes. The command byte comes from Rsr232_com, the
    ''' address from the shared page and address fields, and the length is 8.
    ''' </summary>
    Public Sub Rsr232_write_add()
        Dim write_Buffer(3) As Byte
        write_Buffer(0) = Rsr232_com
        write_Buffer(1) = Rsr232_page_add
        write_Buffer(2) = Rsr232_add
        write_Buffer(3) = &H8
        Me.SerialPort1.Write(write_Buffer, 0, 4)
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. When the end flag is set, either by the timeout below or elsewhere,
    ''' the tick resets the counters and progress bar, clears the session kind and re-enables the
    ''' read and write buttons.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        显示日期ToolStripStatusLabel2.Text = Date.Now
        If Rsr232_read_write_end_BJ = True Then
            Time_js = 0
            Rsr232_read_write_end_BJ = False
            Jian_duo_show_value = 0
            Me.ProgressBar1.Value = 0
            Rsr232_com_jian_duo_value = ""
            读频Button.Enabled = True
            写频Button.Enabled = True
            取消Button.Enabled = False
        Else
            ' Rsr232_com_jian_duo_value holds the session kind. It is empty after a reset, so only
            ' the clock updates.
            Select Case Rsr232_com_jian_duo_value
                Case "read_com"
                    ' Progress is 0.4 percent per counted unit, capped at 100; for example 125
                    ' units show 50, and 250 or more show 100.
                    Jian_duo_value = 0.4 * Jian_duo_show_value
                    If Jian_duo_value > 100 Then
                        Jian_duo_value = 100
                    End If
                    Me.ProgressBar1.Value = Jian_duo_value
                    ' Time_js counts ticks, and on the tick after it passes 5 the check runs and
                    ' the count restarts. If fewer than 5 units have arrived by then, the session
                    ' ends as failed. The check uses the running total, so once 5 units have
                    ' arrived it never fails again.
                    If Time_js > 5 Then
                        Time_js = 0
                        If Jian_duo_show_value < 5 Then
                            Rsr232_read_write_end_BJ = True
                            If Me.语言模式中文ToolStripMenuItem.Checked = True Then
                                Msg_text = "Check all connections and port settings!!!"
                                Msg_title = "Error"
                            Else
                                Msg_text = "Check all connections and port settings!!!"
                                Msg_title = "Error"
                            End If
                            ' The end flag is set before this modal box appears, so a later tick
                            ' performs the reset.
                            MsgBox(Msg_text, , Msg_title)
                        End If
                    Else
                        Time_js += 1
                    End If
                Case "write_com"
                    ' Writing advances 0.8 percent per unit, so 125 units reach 100.
                    Jian_duo_value = 0.8 * Jian_duo_show_value
                    If Jian_duo_value > 100 Then
                        Jian_duo_value = 100
                    End If
                    Me.ProgressBar1.Value = Jian_duo_value
                    ' Writes time out sooner: the check runs after Time_js passes 2 and fails when
                    ' fewer than 4 units have been counted.
                    If Time_js > 2 Then
                        Time_js = 0
                        If Jian_duo_show_value < 4 Then
                            Rsr232_read_write_end_BJ = True
                            If Me.语言模式中文ToolStripMenuItem.Checked = True Then
                                Msg_text = "Check all connections and port settings!!!"
                                Msg_title = "Error"
                            Else
                                Msg_text = "Check all connections and port settings!!!"
                                Msg_title = "Error"
                            End If
                            MsgBox(Msg_text, , Msg_title)
                        End If
                    Else
                        Time_js += 1
                    End If
                Case Else
                    显示日期ToolStripStatusLabel2.Text = Date.Now
            End Select
        End If
    End Sub
    ''' <summary>
    ''' SerialPort throws if PortName changes while the port is open, so the port is closed first.
    ''' It is not reopened here.
    ''' </summary>
    Private Sub 通信端口COM1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 通信端口COM1ToolStripMenuItem1.Click
        If Me.SerialPort1.IsOpen = True Then
            Me.SerialPort1.Close()
        End If
        通信端口COM1ToolStripMenuItem1.Checked = True
        通信端口COM2ToolStripMenuItem1.Checked = False
        Me.SerialPort1.PortName = "COM1"
        端口显示ToolStripLabel3.Text = "COM1"
        端口状态1ToolStripStatusLabel1.Text = "COM1"
    End Sub
    Private Sub 通信端口COM2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 通信端口COM2ToolStripMenuItem1.Click
        If Me.SerialPort1.IsOpen = True Then
            Me.SerialPort1.Close()
        End If
        通信端口COM1ToolStripMenuItem1.Checked = False
        通信端口COM2ToolStripMenuItem1.Checked = True
        Me.SerialPort1.PortName = "COM2"
        端口显示ToolStripLabel3.Text = "COM2"
        端口状态1ToolStripStatusLabel1.Text = "COM2"
    End Sub
    ''' <summary>
    ''' 界面切换前的数据保存 runs before the culture and item lists change. The three column item lists are
    ''' replaced in the same order, because Rsr232_Write encodes cells by item position and Items(0)
    ''' gives the cleared bit.
    ''' </summary>
    Private Sub 语言模式中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 语言模式中文ToolStripMenuItem.Click
        Me.语言模式中文ToolStripMenuItem.Checked = True
        Me.语言模式英语ToolStripMenuItem1.Checked = False
        界面切换前的数据保存()
        Me.语言模式.Text = "Adaptive mode (default setting)"
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("zh-CHS")
        Me.繁忙禁发.Items.Clear()
        Me.繁忙禁发.Items.AddRange(New Object() {"Is", "No"})
        Me.宽窄.Items.Clear()
        Me.宽窄.Items.AddRange(New Object() {"Wide", "Narrow"})
        Me.频率偏移.Items.Clear()
        Me.频率偏移.Items.AddRange(New Object() {"Is", "No"})
        改变语言()
        Me.信道表DataGridView.TopLeftHeaderCell.Value = "CH"
        界面切换一些值的保存()
    End Sub
    ''' <summary>
    ''' Unlike the Chinese handler, this one runs 改变语言 before refilling the item lists. The lists
    ''' keep the same order, so channel encoding in Rsr232_Write is unchanged.
    ''' </summary>
    Private Sub 语言模式英语ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 语言模式英语ToolStripMenuItem1.Click
        Me.语言模式中文ToolStripMenuItem.Checked = False
        Me.语言模式英语ToolStripMenuItem1.Checked = True
        界面切换前的数据保存()
        Me.语言模式.Text = "Adaptive mode (automatic setting)"
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en")
        改变语言()
        Me.繁忙禁发.Items.Clear()
        Me.繁忙禁发.Items.AddRange(New Object() {"YES", "NO"})
        Me.宽窄.Items.Clear()
        Me.宽窄.Items.AddRange(New Object() {"Wide", "N"})
        Me.频率偏移.Items.Clear()
        Me.频率偏移.Items.AddRange(New Object() {"YES", "NO"})
        Me.信道表DataGridView.TopLeftHeaderCell.Value = "CH"
        界面切换一些值的保存()
    End Sub
End Class
