' Runs the serial read and write exchange with a radio from this form and shows what is read in
' the channel grid. The read and write buttons confirm with the user, open SerialPort1, reset the
' shared fields (page and address counters, command byte, expected reply length, state) and call
' Rsr232_Write to send the opening bytes. From then on SerialPort1_DataReceived steps a state
' machine kept in Rsr232_status: 0 waits for 0x06, 1 checks an 8-byte reply against a fixed table,
' 2 picks reading or writing from Rsr232_com, 3 reads blocks page by page, and 4 writes blocks
' until page 3 address 0xD0. Data blocks are decoded on the UI thread by Channel_f_show and
' Channle_f_option_show through Me.Invoke, and Qtdqt_show_cul formats tone bytes into the shared
' Qtdqt_show field.
Partial Public Class Form1

    ''' <summary>
    ''' Both language branches close SerialPort1 before closing the form, so the port is released
    ''' whichever branch runs.
    ''' </summary>
    Private Sub 退出Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出Button.Click
        If 语言模式中文ToolStripMenuItem.Checked = True Then
            If MsgBox("Do you want to exit the program?", MsgBoxStyle.YesNo, "VELVALIA-44 Master") = MsgBoxResult.Yes Then
                SerialPort1.Close() '关口
                Me.Close() '关闭窗体  
            End If
        Else
            If MsgBox("whether to exit the VELVALIA-44 Master program?", MsgBoxStyle.YesNo, "Write frequency software") = MsgBoxResult.Yes Then
                SerialPort1.Close()
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints a 1-based row number into each row header after the row is drawn, so row index 0
    ''' shows "1". The brush is created per row and disposed at once.
    ''' </summary>
    Private Sub 信道表DataGridView_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 信道表DataGridView.RowPostPaint
        Dim dr As System.Drawing.Brush = New System.Drawing.SolidBrush(Me.信道表DataGridView.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(), Me.信道表DataGridView.DefaultCellStyle.Font, dr, e.RowBounds.Location.X + 12, e.RowBounds.Location.Y + 5)
        dr.Dispose()
    End Sub

    ''' <summary>
    ''' Starts a read: existing grid data is cleared first, Rsr232_com is set to 0x52 so that state
    ''' 2 of SerialPort1_DataReceived branches into reading, and the state and counters are reset
    ''' before the opening bytes go out.
    ''' </summary>
    Private Sub 读频Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读频Button.Click
        Dim msgText, msgTitle As String
        If 语言模式中文ToolStripMenuItem.Checked = True Then
            msgText = "Read operation to determine the frequency"
            msgTitle = "Reading frequency operation prompts box"
        Else
            msgText = "OK to read frequency operation"
            msgTitle = "read frequency operation prompts box"
        End If

        ' Answering No closes the port instead, so no exchange is left half-started.
        If MsgBox(msgText, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            Try '捕获串口异常
                If SerialPort1.IsOpen() = False Then
                    SerialPort1.Open()
                End If
            Catch ex As Exception
                If 语言模式中文ToolStripMenuItem.Checked = True Then
                    msgText = "Can not open serial port, check whether the port is occupied by other programs!"
                    msgTitle = "VELVALIA-44 Master"
                Else
                    msgText = "Can not open serial port, check whether the port is occupied by another program!"
                    msgTitle = "VELVALIA-44 Master"
                End If
                MsgBox(msgText, MsgBoxStyle.OkOnly, msgTitle)
                Exit Sub
            End Try

            写频Button.Enabled = False
            读频Button.Enabled = False
            取消Button.Enabled = True
            新建ToolStripMenuItem1_Click(sender, e) '新增的文件清除动作
            ' These fields are shared with SerialPort1_DataReceived and must be set before
            ' Rsr232_Write, because the radio's reply can arrive as soon as the opening bytes are
            ' sent.
            Rsr232_page_add = 0 '首地址清零
            Rsr232_add = 0
            Rsr232_com = &H52 '0X52==R 0X53=S  0X57=W
            ' DataReceived reads Rsr232_read_js + 1 bytes, so 0 here means the first reply is read
            ' as a single byte, the 0x06 that state 0 waits for.
            Rsr232_read_js = 0

            Rsr232_status = &H0
            ' DiscardNull stays True while only a one-byte acknowledgement is expected. It is
            ' turned off whenever the next reply can hold zero bytes.
            SerialPort1.DiscardNull = True
            Rsr232_read_write_end_BJ = False
            Jian_duo_show_value = 0
            Rsr232_com_jian_duo_value = "read_com"
            Timer1.Enabled = True
            Rsr232_Write()

        Else

            SerialPort1.Close()

        End If

    End Sub

    ''' <summary>
    ''' Starts a write. Unlike reading, the grid is not cleared, and Rsr232_com is 0x57, so state 2
    ''' of SerialPort1_DataReceived moves to state 4 and starts sending blocks. The prompt text goes
    ''' into the shared Msg_text and Msg_title fields.
    ''' </summary>
    Private Sub 写频Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写频Button.Click
        If 语言模式中文ToolStripMenuItem.Checked = True Then
            Msg_text = "Write operation to determine the frequency"
            Msg_title = "Write frequency operation prompts box"
        Else
            Msg_text = "OK to write frequency operation,"
            Msg_title = "Write-frequency operation prompts box"
        End If

        If MsgBox(Msg_text, MsgBoxStyle.YesNo, Msg_title) = MsgBoxResult.Yes Then
            Try '捕获串口异常
                If SerialPort1.IsOpen() = False Then
                    SerialPort1.Open()
                End If
            Catch ex As Exception
                If 语言模式中文ToolStripMenuItem.Checked = True Then
                    Msg_text = "Can not open serial port, check whether the port is occupied by other programs!"
                    Msg_title = "VELVALIA-44 Master"
                Else
                    Msg_text = "Can not open serial port, check whether the port is occupied by another program!"
                    Msg_title = "VELVALIA-44 Master"
                End If
                MsgBox(Msg_text, MsgBoxStyle.OkOnly, Msg_title)
                ' Exits with the buttons unchanged when the port cannot be opened.
                Exit Sub
            End Try
            读频Button.Enabled = False
            写频Button.Enabled = False
            取消Button.Enabled = True
            Timer1.Enabled = True
            Rsr232_page_add = 0 '首地址清零
            Rsr232_add = 0
            ' This command byte is what state 2 checks to choose the write branch.
            Rsr232_com = &H57 '0X52==R 0X53=S  0X57=W
            Rsr232_read_js = 0

            Rsr232_status = &H0
            SerialPort1.DiscardNull = True
            Rsr232_read_write_end_BJ = False
            Jian_duo_show_value = 0
            Rsr232_com_jian_duo_value = "write_com"
            Rsr232_Write()

        Else
            SerialPort1.Close()

        End If
    End Sub

    ''' <summary>
    ''' The parameterless overload only sends the fixed opening sequence. The block-sending
    ''' overloads with a kind string, page and address are the ones the state machine calls.
    ''' </summary>
    Public Sub Rsr232_Write()
        Dim txData As [Byte]()
        ' These 8 bytes open the exchange, after any bytes a cancelled one left are dropped. The
        ' radio's 0x06 answer is handled in state 0 of SerialPort1_DataReceived.
        txData = New [Byte](7) {&H2, &H50, &H52, &H4F, &H47, &H52, &H41, &H4D}  '发送下载软件,以确定是否需要下载
        SerialPort1.DiscardInBuffer()
        SerialPort1.Write(txData, 0, 8)

    End Sub


    ''' <summary>
    ''' Fills the minimum and maximum frequency boxes in MHz for four known model strings. Any other
    ''' text leaves the previous values in place. The title is then rebuilt from them, for example
    ''' "...    [ model   400 - 470 MHz  ]".
    ''' </summary>
    Private Sub 机型选择ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 机型选择ComboBox.SelectedIndexChanged
        Select Case 机型选择ComboBox.Text
            Case "TK-3107"
                最小频点TextBox.Text = "320"
                最大频点TextBox.Text = "390"
            Case "TK-3102"
                最小频点TextBox.Text = "400"
                最大频点TextBox.Text = "470"
            Case "TK-2107"
                最小频点TextBox.Text = "150"
                最大频点TextBox.Text = "173"
            Case "TK-2102"
                最小频点TextBox.Text = "136"
                最大频点TextBox.Text = "173"
        End Select

        ' Text is reset to the base title first, so repeated selections replace the bracketed
        ' suffix instead of appending another one.
        Text = "VELVALIA-44 Master"
        Text = Text & "    [ " & 机型选择ComboBox.Text & "   " & 最小频点TextBox.Text & " - " & 最大频点TextBox.Text & " MHz  ]" '能显示出来的修改 机制选择;
    End Sub


    ''' <summary>
    ''' Rebuilds the title the same way as the model handler but leaves the frequency boxes
    ''' unchanged.
    ''' </summary>
    Private Sub 宽窄带ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Text = "VELVALIA-44 Master"
        Text = Text & "    [ " & 机型选择ComboBox.Text & "   " & 最小频点TextBox.Text & " - " & 最大频点TextBox.Text & " MHz  ]" '能显示出来的修改 机制选择;
    End Sub


    ''' <summary>
    ''' Runs on the serial port's worker thread each time bytes arrive. Every state sets
    ''' Rsr232_read_js to the expected reply length minus one before sending its next request,
    ''' because the receive buffer for the next call is sized from it.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived


        Dim i As Integer
        ' Sized Rsr232_read_js + 1: for example, 8 gives 9 bytes for the table reply, 12 gives 13
        ' bytes for a data block, and 1 gives 2 bytes for an acknowledgement.
        Dim Rsr232_buffe(Rsr232_read_js) As [Byte] '定义接收缓冲大小  也没有多大用处
        Dim Rsr232_check_license_ok As Integer  '加密校验标志  
        Dim tx_0x02() As [Byte] = New [Byte](0) {2}  '发送0X02 字节
        Dim tx_0x06() As [Byte] = New [Byte](0) {6}  '发送06
        ' Fixed 8-byte table that bytes 0 to 7 of the state 1 reply must match exactly.
        Dim Tx_Product_ID() As [Byte] = New [Byte](7) {&H50, &H33, &H31, &H30, &H37, &HF4, &H0, &H0} '加密8位
        ' Only bytes 4 to 11 of this table are compared in state 3. A data block matching all
        ' eight ends the read.
        Dim Tx_Add() As [Byte] = New [Byte](11) {&H57, &H3, &HD0, &H8, &H0, &H0, &HF4, &H37, &H30, &H31, &H33, &H50}
        ' Waits 25 ms so more of the reply has arrived before Read is called.
        Threading.Thread.Sleep(25)
        Jian_duo_show_value += 1
        SerialPort1.Read(Rsr232_buffe, 0, Rsr232_read_js + 1) '读取数据

        Select Case Rsr232_status ''检验状态

            ' After the 0x06 answer to the opening bytes, sends 0x02 and expects 9 bytes. Any
            ' other first byte leaves the state unchanged, and the handler waits for the next
            ' data.
            Case &H0  '0状态
                If &H6 = Rsr232_buffe(0) Then
                    Rsr232_status = &H1
                    Rsr232_read_js = 8
                    ' DiscardNull is turned off because the expected table contains 0x00 bytes,
                    ' which would otherwise be dropped and break the comparison.
                    SerialPort1.DiscardNull = False
                    SerialPort1.Write(tx_0x02, 0, 1)
                End If

            ' All eight bytes must match. Then 0x06 is sent and a 2-byte reply is expected. On any
            ' mismatch nothing is sent and the state stays at 1.
            Case &H1 ''1状态 判断加密的8个字符是否正确
                Rsr232_check_license_ok = 0

                For i = 0 To 7
                    If Rsr232_buffe(i) = Tx_Product_ID(i) Then Rsr232_check_license_ok += 1
                Next

                If 8 = Rsr232_check_license_ok Then
                    SerialPort1.DiscardNull = True
                    Rsr232_status = &H2
                    Rsr232_read_js = 1
                    SerialPort1.Write(tx_0x06, 0, 1)
                End If

            ' On the radio's 0x06, resets the page and address to 0. For a read it requests the
            ' first block (13-byte reply). For a write it sends the first block for page 0 address
            ' 0 as "write_0xff".
            Case &H2
                If Rsr232_buffe(0) = 6 Then
                    Select Case Rsr232_com
                        Case &H52
                            Rsr232_page_add = 0
                            Rsr232_add = 0
                            Rsr232_status = &H3
                            Rsr232_read_js = 12
                            SerialPort1.DiscardNull = False
                            Rsr232_write_add()
                        Case &H57
                            Rsr232_page_add = 0
                            Rsr232_add = 0
                            Rsr232_status = &H4
                            Rsr232_read_js = 1
                            SerialPort1.DiscardNull = False
                            Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                    End Select
                End If


            ' Each read reply is one of three kinds: a data block starting with 0x57, a 0x06
            ' acknowledgement that moves to the next address, or anything else, which requests the
            ' same address again.
            Case &H3
                Select Case Rsr232_buffe(0)
                    Case &H57

                        Rsr232_check_license_ok = 0
                        For i = 4 To 11
                            If Rsr232_buffe(i) = Tx_Add(i) Then Rsr232_check_license_ok += 1
                        Next

                        ' The end-of-read block resets the state machine, closes the port and sets
                        ' Rsr232_read_write_end_BJ. Exit Sub skips the acknowledgement, so nothing
                        ' more is requested.
                        If 8 = Rsr232_check_license_ok Then
                            Rsr232_page_add = 0
                            Rsr232_add = 0
                            Rsr232_status = &H0
                            Rsr232_read_js = 1
                            SerialPort1.DiscardNull = True
                            SerialPort1.Close()
                            If 语言模式中文ToolStripMenuItem.Checked = True Then
                                Msg_text = "Read frequency data transfer over."
                                Msg_title = "VELVALIA-44 Master"
                            Else
                                Msg_text = "Reading-frequency data transmission over."
                                Msg_title = "VELVALIA-44 Master"
                            End If

                            MsgBox(Msg_text, MsgBoxStyle.OkOnly, Msg_title)
                            Rsr232_read_write_end_BJ = True
                            Exit Sub
                        End If


                        ' Only page 0, and page 1 below address 16, hold channel blocks. Page 3
                        ' address 192 (0xC0) is passed whole to Option_show, and nothing else is
                        ' shown.
                        If Rsr232_page_add < 1 Then
                            Channel_show_true = True
                        Else
                            Select Case Rsr232_page_add
                                Case 1
                                    If Rsr232_add < 16 Then
                                        Channel_show_true = True
                                    Else
                                        Channel_show_true = False
                                    End If
                                Case 3
                                    Channel_show_true = False
                                    If Rsr232_add = 192 Then
                                        Option_show(Rsr232_buffe)
                                    End If
                                Case Else
                                    Channel_show_true = False
                            End Select
                        End If

                        If Channel_show_true = True Then
                            ' Byte 2 is the block's low address byte. A multiple of 16 is a
                            ' frequency block, and 8 above one is that channel's option block. For
                            ' example, byte 1 = 0 and byte 2 = 0x20 give channel 2, and byte 2 =
                            ' 0x28 gives (0x28 - 8) / 16 = 2, the options of the same channel.
                            If Rsr232_buffe(2) Mod 16 = 0 Then
                                Channel_count = Rsr232_buffe(1) * 16 + Rsr232_buffe(2) / 16
                                ' 0xFF in byte 4 marks an empty channel. The flag is kept so the
                                ' option block that follows 8 addresses later is skipped at the
                                ' check below.
                                If &HFF = Rsr232_buffe(4) Then
                                    Channel_Fkong_bj = True
                                Else
                                    Channel_Fkong_bj = False
                                    ' Me.Invoke runs the grid update on the UI thread and waits
                                    ' for it, since this handler is on the port's thread.
                                    Me.Invoke(New Action(Of Object, Object)(AddressOf Channel_f_show), Rsr232_buffe, Channel_count)
                                End If
                            Else
                                Channel_count = Rsr232_buffe(1) * 16 + (Rsr232_buffe(2) - 8) / 16

                                If Channel_Fkong_bj = False Then
                                    Me.Invoke(New Action(Of Object, Object)(AddressOf Channle_f_option_show), Rsr232_buffe, Channel_count)
                                End If
                            End If
                        End If

                        ' Acknowledges the block and expects a 2-byte reply. The radio's 0x06 then
                        ' arrives in the Case &H6 branch, which advances the address.
                        Rsr232_read_js = 1
                        SerialPort1.DiscardNull = True
                        SerialPort1.Write(tx_0x06, 0, 1)
                    Case &H6

                        ' Addresses step by 8 from 0x00 to 0xF8, which is 32 blocks per page, and
                        ' then wrap to 0 on the next page. For example, page 0 address 0xF8
                        ' becomes page 1 address 0.
                        If &HF8 = Rsr232_add Then
                            Rsr232_add = 0
                            Rsr232_page_add += 1
                        Else
                            Rsr232_add += 8
                        End If
                        Rsr232_read_js = 12
                        SerialPort1.DiscardNull = False
                        Rsr232_write_add()
                    ' Any other first byte requests the same address again with a 13-byte buffer.
                    Case Else
                        SerialPort1.DiscardNull = False
                        Rsr232_read_js = 12
                        Rsr232_write_add()
                End Select
            ' Each 0x06 acknowledgement advances the address the same way as reading, and the next
            ' block's kind is chosen from the new page and address.
            Case &H4
                If Rsr232_buffe(0) = 6 Then
                    If &HF8 = Rsr232_add Then
                        Rsr232_add = 0
                        Rsr232_page_add += 1
                    Else
                        Rsr232_add += 8
                    End If
                    Rsr232_read_js = 1
                    SerialPort1.DiscardNull = False

                    Select Case Rsr232_page_add
                        ' Page 0 address 8 is written as 0xFF. Other multiples of 16 get "channel"
                        ' and the addresses 8 above them get "channle_option". For example, 0x10
                        ' gives channel and 0x18 gives its options.
                        Case 0
                            Select Case Rsr232_add
                                Case &H8 'freq
                                    Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                                Case Else
                                    If Rsr232_add Mod 16 = 0 Then
                                        Rsr232_Write("channel", Rsr232_page_add, Rsr232_add)
                                    Else
                                        Rsr232_Write("channle_option", Rsr232_page_add, Rsr232_add)
                                    End If
                            End Select
                        ' On page 1 only address 0 (channel) and 8 (options) carry channel data.
                        ' The rest of the page is written as 0xFF.
                        Case &H1
                            Select Case Rsr232_add
                                Case &H0
                                    Rsr232_Write("channel", Rsr232_page_add, Rsr232_add)
                                Case &H8
                                    Rsr232_Write("channle_option", Rsr232_page_add, Rsr232_add)
                                Case Else
                                    Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                            End Select
                        Case &H3
                            Select Case Rsr232_add
                                Case &HC0 'TYPE
                                    Rsr232_Write("set_option", Rsr232_page_add, Rsr232_add)
                                ' Reaching page 3 address 0xD0 sends "write_end" and finishes at
                                ' once: the state resets, the port closes and the end flag is set
                                ' without waiting for another acknowledgement.
                                Case &HD0
                                    Rsr232_Write("write_end", Rsr232_page_add, Rsr232_add)
                                    Rsr232_page_add = 0
                                    Rsr232_add = 0
                                    Rsr232_status = &H0
                                    Rsr232_read_js = 1
                                    SerialPort1.DiscardNull = True
                                    SerialPort1.Close()
                                    If 语言模式中文ToolStripMenuItem.Checked = True Then
                                        Msg_text = "Write-frequency data transmission over."
                                        Msg_title = "VELVALIA-44 Master"

                                    Else
                                        Msg_text = "Write-frequency data transmission over."
                                        Msg_title = "VELVALIA-44 Master"
                                    End If

                                    MsgBox(Msg_text, MsgBoxStyle.OkOnly, Msg_title)
                                    Rsr232_read_write_end_BJ = True
                                    Exit Sub

                                Case Else
                                    Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                            End Select
                        Case Else
                            Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                    End Select
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Converts a frequency block into Rx and Tx strings. Bytes 4 onward are turned into two hex
    ''' digits each, and the 4-byte groups are read in reverse pair order as BCD. For example, bytes
    ''' 4 to 7 = 00 50 12 44 build "00501244", reversed to "44125000", and shown as "441.25000". Tx
    ''' uses bytes 8 to 11 the same way.
    ''' </summary>
    Public Sub Channel_f_show(ByVal Rsr232_read_buffe_show, ByVal Channel_count_show)
        Dim i As Integer
        Dim Bcd_buffe As String
        Dim Channel_rx_show, Channel_tx_show As String

        ' Channel 0 is ignored. Other channels are made 0-based for the grid row, which must
        ' already exist.
        If Channel_count_show = 0 Then Exit Sub
        Channel_count_show -= 1

        For i = 4 To 12
            If Rsr232_read_buffe_show(i) = 0 Then
                Channel_rx_show = "00"
                Bcd_buffe += Channel_rx_show
            Else
                If Rsr232_read_buffe_show(i) > 9 Then
                    Channel_rx_show = Hex(Rsr232_read_buffe_show(i))
                    Bcd_buffe += Channel_rx_show
                Else
                    Channel_rx_show = Hex(Rsr232_read_buffe_show(i))
                    Bcd_buffe += "0" & Channel_rx_show
                End If

            End If

        Next

        '以下处理Rx Freq

        Channel_rx_show = Bcd_buffe.Substring(6, 2) & Bcd_buffe.Substring(4, 2) & Bcd_buffe.Substring(2, 2) & Bcd_buffe.Substring(0, 2)

        ' Puts the decimal point after three digits, giving MHz with five decimals.
        Channel_rx_show = Channel_rx_show.Substring(0, 3) & "." & Channel_rx_show.Substring(3, 5)

        '以下处理Tx Freq

        Channel_tx_show = Bcd_buffe.Substring(14, 2) & Bcd_buffe.Substring(12, 2) & Bcd_buffe.Substring(10, 2) & Bcd_buffe.Substring(8, 2)

        Channel_tx_show = Channel_tx_show.Substring(0, 3) & "." & Channel_tx_show.Substring(3, 5)


        信道表DataGridView.Item("Rx-Freq", Channel_count_show).Value = Channel_rx_show

        信道表DataGridView.Item("Tx-Freq", Channel_count_show).Value = Channel_tx_show
    End Sub
    ''' <summary>
    ''' Fills a channel's option columns. Bytes 4-5 and 6-7 are two tone pairs, each shown as "OFF"
    ''' when its first byte is 0xFF. Bits 0, 1 and 2 of byte 8 choose item 0 or 1 of the Busy, Freq
    ''' Offset and W/N column lists.
    ''' </summary>
    Public Sub Channle_f_option_show(ByVal Rsr232_read_buffe_show, ByVal Channel_count_show)
        Dim Qtdq_byte1, Qtdq_byte2 As String

        If Channel_count_show = 0 Then Exit Sub
        Channel_count_show -= 1

        If &HFF = Rsr232_read_buffe_show(4) Then
            信道表DataGridView.Item("QTDQT解码", Channel_count_show).Value = "OFF"
        Else
            Qtdq_byte1 = Hex(Rsr232_read_buffe_show(4))
            Qtdq_byte2 = Hex(Rsr232_read_buffe_show(5))
            ' The formatted text is read from the shared Qtdqt_show field, which Qtdqt_show_cul
            ' sets, not from its return value.
            Qtdqt_show_cul(Qtdq_byte1, Qtdq_byte2)
            信道表DataGridView.Item("QTDQT解码", Channel_count_show).Value = Qtdqt_show
        End If

        If &HFF = Rsr232_read_buffe_show(6) Then
            信道表DataGridView.Item("QTDQT解码1", Channel_count_show).Value = "OFF"
        Else
            Qtdq_byte1 = Hex(Rsr232_read_buffe_show(6))
            Qtdq_byte2 = Hex(Rsr232_read_buffe_show(7))
            Qtdqt_show_cul(Qtdq_byte1, Qtdq_byte2)
            信道表DataGridView.Item("QTDQT解码1", Channel_count_show).Value = Qtdqt_show
        End If

        ' Each bit is tested on its own. For example, byte 8 = 0x05 selects Busy item 1, Freq
        ' Offset item 0 and W/N item 1.
        Select Case Rsr232_read_buffe_show(8) And &H1
            Case &H0
                信道表DataGridView.Item("Busy", Channel_count_show).Value = 繁忙禁发.Items(0)
            Case &H1
                信道表DataGridView.Item("Busy", Channel_count_show).Value = 繁忙禁发.Items(1)

        End Select

        Select Case Rsr232_read_buffe_show(8) And &H2
            Case &H0
                信道表DataGridView.Item("Freq Offset", Channel_count_show).Value = 频率偏移.Items(0)
            Case &H2
                信道表DataGridView.Item("Freq Offset", Channel_count_show).Value = 频率偏移.Items(1)
        End Select

        Select Case Rsr232_read_buffe_show(8) And &H4
            Case &H0
                信道表DataGridView.Item("W/N", Channel_count_show).Value = 宽窄.Items(0)
            Case &H4
                信道表DataGridView.Item("W/N", Channel_count_show).Value = 宽窄.Items(1)
        End Select

    End Sub

    ''' <summary>
    ''' Formats a tone from two hex strings, padded to two digits. A high byte starting with "8"
    ''' gives "D" + its second digit + the low byte + "N", for example 0x80, 0x23 give "D023N". "C"
    ''' gives the same with "I", for example 0xC1, 0x25 give "D125I". Otherwise the value is shown
    ''' as a decimal tone.
    ''' </summary>
    Public Function Qtdqt_show_cul(ByVal Low_hex, ByVal High_hex)
        Dim High_nibble As String

        If High_hex.ToString.Length = 1 Then
            High_hex = "0" & High_hex
        End If
        If Low_hex.ToString.Length = 1 Then
            Low_hex = "0" & Low_hex
        End If

        High_nibble = High_hex.ToString.Substring(0, 1)

        Select Case High_nibble
            Case "8"
                Qtdqt_show = "D" & High_hex.ToString.Substring(1, 1) & Low_hex & "N"

            Case "C"
                Qtdqt_show = "D" & High_hex.ToString.Substring(1, 1) & Low_hex & "I"
            Case Else
                ' CInt drops the leading zero, so high "08" with low "85" gives "8" & "8" & "." &
                ' "5" = "88.5".
                High_hex = CInt(High_hex).ToString
                Qtdqt_show = High_hex & Low_hex.ToString.Substring(0, 1) & "." & Low_hex.ToString.Substring(1, 1)
        End Select
        Return Qtdqt_show

    End Function

End Class
