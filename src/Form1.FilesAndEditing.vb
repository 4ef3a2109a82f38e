' Keeps Form1's 16-row channel grid and its option controls editable, storable and consistent.
' Menu and toolbar clicks lead to a few handlers. New resets through Sub_Channel_reset. Open and
' the two save handlers move the grid and options to and from a 119-line text file by line
' position. Read and write forward to the button handlers. Editing a channel passes through
' CellClick, a key filter and CellEndEdit, which calls Input_Freq_culi and reads the
' Channel_freq_true field it sets before filling or clearing the row. Two helpers keep list
' selections as positions in power_tone, power_save and a file named "MM", so they can be put back
' after 改变语言 rebuilds the lists.
Imports System.IO
Partial Public Class Form1

#Region "界面切换操作"

    ''' <summary>
    ''' Records selections as list positions rather than text, for 界面切换一些值的保存 to read back. EndEdit
    ''' first commits the cell still being edited so its value is counted. IndexOf gives -1 for text
    ''' that is not in the list.
    ''' </summary>
    Private Sub 界面切换前的数据保存() '界面切换时，暂停写，保存，需要调用的值
        信道表DataGridView.EndEdit()
        '最后选中一个项目的未提交的项目值会丢失
        power_tone = 开机提示音ComboBox.Items.IndexOf(开机提示音ComboBox.Text)
        '将用户选择的开机提示音的当前索引值复制到变量power_tone中

        power_save = 省电功能ComboBox.Items.IndexOf(省电功能ComboBox.Text)
        '将用户选择的省电功能选项的当前索引值复制到变量power_save中,为保存做好准备
        Dim i As Integer = 0

        ' The file "MM" is opened in the current directory. Only rows whose Rx-Freq is not empty
        ' get lines, three each, with no row number, so 5 filled rows give 15 lines. The reader
        ' finds its rows by the same test, so the set of filled rows must not change between
        ' writing and reading, or values land on the wrong rows.
        Dim sw As New StreamWriter("MM")
        For i = 0 To 15
            If 信道表DataGridView.Item("Rx-Freq", i).Value <> "" Then
                sw.WriteLine(繁忙禁发.Items.IndexOf(信道表DataGridView.Item("Busy", i).Value))
                sw.WriteLine(宽窄.Items.IndexOf(信道表DataGridView.Item("W/N", i).Value))
                sw.WriteLine(频率偏移.Items.IndexOf(信道表DataGridView.Item("Freq Offset", i).Value))
            End If

        Next i
        sw.Close()
    End Sub
    ''' <summary>
    ''' Turns each stored position back into the item now at that position, so a selection follows
    ''' the item's place in the list rather than its old text.
    ''' </summary>
    Private Sub 界面切换一些值的保存()
        '将开机提示音所存储的数据设置到开机提示音的控件中
        开机提示音ComboBox.Text = 开机提示音ComboBox.Items(power_tone)

        '将省电功能所存储的数据设置到省电功能的控件中
        省电功能ComboBox.Text = 省电功能ComboBox.Items(power_save)

        Dim i As Integer
        ' Each line read is a position string, converted to the list index. Rows are matched to
        ' lines by walking rows 0 to 15 and skipping those with an empty Rx-Freq, the same walk
        ' the writer used.
        Using sR As New StreamReader("MM")
            For i = 0 To 15
                If 信道表DataGridView.Item("Rx-Freq", i).Value <> "" Then
                    信道表DataGridView.Item("Busy", i).Value = 繁忙禁发.Items(sR.ReadLine)
                    信道表DataGridView.Item("W/N", i).Value = 宽窄.Items(sR.ReadLine)
                    信道表DataGridView.Item("Freq Offset", i).Value = 频率偏移.Items(sR.ReadLine)
                End If

            Next

        End Using
        信道表DataGridView.EndEdit()

    End Sub


    ''' <summary>
    ''' Reapplies localized resources to each menu item, grid column, label, group box and button by
    ''' resource key. The grid columns use the same keys as the column names used elsewhere in this
    ''' file, such as "Rx-Freq" and "Busy".
    ''' </summary>
    Private Sub 改变语言()
        '切换语言显示

        Language.ApplyResources(Me.文件FToolStripMenuItem1, "文件FToolStripMenuItem1")
        Language.ApplyResources(Me.新建ToolStripMenuItem1, "新建ToolStripMenuItem1")
        Language.ApplyResources(Me.打开OToolStripMenuItem, "打开OToolStripMenuItem")
        Language.ApplyResources(Me.保存SToolStripMenuItem, "保存SToolStripMenuItem")
        Language.ApplyResources(Me.另存为AToolStripMenuItem, "另存为AToolStripMenuItem")
        Language.ApplyResources(Me.退出XToolStripMenuItem, "退出XToolStripMenuItem")
        Language.ApplyResources(Me.编辑EToolStripMenuItem, "编辑EToolStripMenuItem")
        Language.ApplyResources(Me.键设定KToolStripMenuItem1, "键设定KToolStripMenuItem1")
        Language.ApplyResources(Me.可选功能ToolStripMenuItem, "可选功能ToolStripMenuItem")
        Language.ApplyResources(Me.测试模式TToolStripMenuItem2, "测试模式TToolStripMenuItem2")
        Language.ApplyResources(Me.编程PToolStripMenuItem, "编程PToolStripMenuItem")
        Language.ApplyResources(Me.向对讲机写入数据WToolStripMenuItem, "向对讲机写入数据WToolStripMenuItem")
        Language.ApplyResources(Me.从对讲机读取数据RToolStripMenuItem, "从对讲机读取数据RToolStripMenuItem")
        Language.ApplyResources(Me.测试模式TToolStripMenuItem1, "测试模式TToolStripMenuItem1")
        Language.ApplyResources(Me.设置SToolStripMenuItem, "设置SToolStripMenuItem")
        Language.ApplyResources(Me.通信端口COM1ToolStripMenuItem1, "通信端口COM1ToolStripMenuItem1")
        Language.ApplyResources(Me.通信端口COM2ToolStripMenuItem1, "通信端口COM2ToolStripMenuItem1")
        Language.ApplyResources(Me.语言模式中文ToolStripMenuItem, "语言模式中文ToolStripMenuItem")
        Language.ApplyResources(Me.语言模式英语ToolStripMenuItem1, "语言模式英语ToolStripMenuItem1")
        Language.ApplyResources(Me.帮助HToolStripMenuItem1, "帮助HToolStripMenuItem1")
        Language.ApplyResources(Me.更改频率范围ToolStripMenuItem1, "更改频率范围ToolStripMenuItem1")
        Language.ApplyResources(Me.关于KGP55DAToolStripMenuItem, "关于KGP55DAToolStripMenuItem")
        Language.ApplyResources(Me.ToolStripLabel2, "ToolStripLabel2")

        Language.ApplyResources(Me.接收频率, "Rx-Freq")
        Language.ApplyResources(Me.发射频率, "Tx-Freq")
        Language.ApplyResources(Me.QTDQT解码1, "QTDQT解码1")
        Language.ApplyResources(Me.QTDQT解码, "QTDQT解码")
        Language.ApplyResources(Me.繁忙禁发, "Busy")
        Language.ApplyResources(Me.宽窄, "W/N")
        Language.ApplyResources(Me.频率偏移, "Freq Offset")

        Language.ApplyResources(Me.GroupBox1, "GroupBox1")
        Language.ApplyResources(Me.Label1, "Label1")
        Language.ApplyResources(Me.Label2, "Label2")
        Language.ApplyResources(Me.Label3, "Label3")
        Language.ApplyResources(Me.GroupBox2, "GroupBox2")
        Language.ApplyResources(Me.Label4, "Label4")
        Language.ApplyResources(Me.Label5, "Label5")
        Language.ApplyResources(Me.Label6, "Label6")
        Language.ApplyResources(Me.Label7, "Label7")
        Language.ApplyResources(Me.开机提示音ComboBox, "开机提示音ComboBox")
        ' The power-on tone list is emptied and refilled with exactly two localized entries in a
        ' fixed order, so positions 0 and 1 stay valid for power_tone and for the Items(0) default
        ' in option_reset.
        Me.开机提示音ComboBox.Items.Clear()
        Me.开机提示音ComboBox.Items.AddRange(New Object() {Language.GetString("开机提示音ComboBox.Items"), Language.GetString("开机提示音ComboBox.Items1")})

        Language.ApplyResources(Me.Label9, "Label9")
        Language.ApplyResources(Me.省电功能ComboBox, "省电功能ComboBox")
        ' The power-save list gets the same two-entry refill; power_save depends on this order.
        Me.省电功能ComboBox.Items.Clear()
        Me.省电功能ComboBox.Items.AddRange(New Object() {Language.GetString("省电功能ComboBox.Items"), Language.GetString("省电功能ComboBox.Items1")})

        Language.ApplyResources(Me.读频Button, "读频Button")
        Language.ApplyResources(Me.写频Button, "写频Button")
        Language.ApplyResources(Me.取消Button, "取消Button")
        Language.ApplyResources(Me.退出Button, "退出Button")


        '英语和中文
        Language.ApplyResources(Me.语言模式, "Language patterns")
    End Sub

    ''' <summary>
    ''' Applies one of four named resets to the grid or the option controls; any other string
    ''' changes nothing. "channel_clr" blanks all seven cells in rows 0 to 15. "channel_reset" and
    ''' "Clear Channel first" act only on the row of the current cell, so a cell must be current.
    ''' </summary>
    Public Sub Sub_Channel_reset(ByVal reset_com As String)
        Dim kj_add As Integer = 0
        Select Case reset_com
            Case "channel_clr"
                For kj_add = 0 To 15

                    信道表DataGridView.Item("Rx-Freq", kj_add).Value = ""
                    信道表DataGridView.Item("Tx-Freq", kj_add).Value = ""
                    信道表DataGridView.Item("QTDQT解码", kj_add).Value = ""
                    信道表DataGridView.Item("QTDQT解码1", kj_add).Value = ""
                    信道表DataGridView.Item("Busy", kj_add).Value = ""
                    信道表DataGridView.Item("W/N", kj_add).Value = ""
                    信道表DataGridView.Item("Freq Offset", kj_add).Value = ""
                Next
            ' Turns a row that has a receive frequency into a full channel. Tx-Freq copies
            ' Rx-Freq, both tone columns become "OFF", and the three list columns take fixed
            ' positions: Busy 1, W/N 0, Freq Offset 1.
            Case "channel_reset"
                kj_add = 信道表DataGridView.CurrentCell.RowIndex
                信道表DataGridView.Item("Tx-Freq", kj_add).Value = 信道表DataGridView.Item("Rx-Freq", kj_add).Value
                信道表DataGridView.Item("QTDQT解码", kj_add).Value = "OFF"
                信道表DataGridView.Item("QTDQT解码1", kj_add).Value = "OFF"
                信道表DataGridView.Item("Busy", kj_add).Value = 繁忙禁发.Items(1)
                信道表DataGridView.Item("W/N", kj_add).Value = 宽窄.Items(0)
                信道表DataGridView.Item("Freq Offset", kj_add).Value = 频率偏移.Items(1)
            ' The two text options are set directly; the two localized lists take their first
            ' entry.
            Case "option_reset"
                发射限时ComboBox.Text = "180s"
                静噪级别ComboBox.Text = "9"
                开机提示音ComboBox.Text = 开机提示音ComboBox.Items(0)
                省电功能ComboBox.Text = 省电功能ComboBox.Items(0)
            ' Blanks every cell of the current row, leaving it an empty channel.
            Case "Clear Channel first"
                kj_add = 信道表DataGridView.CurrentCell.RowIndex
                信道表DataGridView.Item("Rx-Freq", kj_add).Value = ""
                信道表DataGridView.Item("Tx-Freq", kj_add).Value = ""
                信道表DataGridView.Item("QTDQT解码", kj_add).Value = ""
                信道表DataGridView.Item("QTDQT解码1", kj_add).Value = ""
                信道表DataGridView.Item("Busy", kj_add).Value = ""
                信道表DataGridView.Item("W/N", kj_add).Value = ""
                信道表DataGridView.Item("Freq Offset", kj_add).Value = ""
        End Select
    End Sub

#End Region


#Region "Tool strip "


    ''' <summary>
    ''' Each toolbar button here forwards sender and e to the menu or button handler with the same
    ''' job, so the behaviour lives in one place.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        新建ToolStripMenuItem1_Click(sender, e)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        打开OToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        SaveFileDialog1.Title = "Save"
        保存SToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

        读频Button_Click(sender, e)
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        写频Button_Click(sender, e)
    End Sub

#End Region
    ''' <summary>
    ''' Empties all 16 channels first, then returns the options to defaults. The frequency range
    ''' boxes and the model choice are left as they are.
    ''' </summary>
    Private Sub 新建ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新建ToolStripMenuItem1.Click
        Sub_Channel_reset("channel_clr")
        Sub_Channel_reset("option_reset")
    End Sub




    ''' <summary>
    ''' Loads a .master file written by the save handlers. The layout is fixed with no header: 7
    ''' lines for each of rows 0 to 15 (112 lines), then 7 option lines, 119 in all, read strictly
    ''' by position.
    ''' </summary>
    Private Sub 打开OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripMenuItem.Click
        OpenFileDialog1.FileName = "vt_44_master_save"
        OpenFileDialog1.Filter = "Save frequence (*.master)|*.master"
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.RestoreDirectory = True
        SaveFileDialog1.CreatePrompt = True
        SaveFileDialog1.OverwritePrompt = True
        Dim I As Integer = 0
        Dim myStr As String



        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            myStr = OpenFileDialog1.FileName() '读取选中文件的全路径

            Dim sR As New StreamReader(myStr)
            Do Until I > 15
                信道表DataGridView.Item("Rx-Freq", I).Value = sR.ReadLine
                信道表DataGridView.Item("Tx-Freq", I).Value = sR.ReadLine
                信道表DataGridView.Item("QTDQT解码", I).Value = sR.ReadLine
                信道表DataGridView.Item("QTDQT解码1", I).Value = sR.ReadLine
                信道表DataGridView.Item("Busy", I).Value = sR.ReadLine
                信道表DataGridView.Item("W/N", I).Value = sR.ReadLine
                信道表DataGridView.Item("Freq Offset", I).Value = sR.ReadLine
                I = I + 1
            Loop

            发射限时ComboBox.Text = sR.ReadLine   ' 发射限时
            静噪级别ComboBox.Text = sR.ReadLine        '静噪
            开机提示音ComboBox.Text = sR.ReadLine        '特殊功能
            省电功能ComboBox.Text = sR.ReadLine          '省电
            最大频点TextBox.Text = sR.ReadLine
            最小频点TextBox.Text = sR.ReadLine
            机型选择ComboBox.Text = sR.ReadLine
            sR.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the 119-line layout that 打开OToolStripMenuItem_Click reads. The default file name is
    ''' set on every call, unlike 另存为AToolStripMenuItem_Click, which keeps the last name chosen.
    ''' </summary>
    Private Sub 保存SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripMenuItem.Click
        SaveFileDialog1.FileName = "vt_44_master_save"
        SaveFileDialog1.Title = "Save"
        SaveFileDialog1.Filter = "Save frequence (*.master)|*.master"
        SaveFileDialog1.InitialDirectory = "C:\"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.CreatePrompt = True
        SaveFileDialog1.OverwritePrompt = True
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim I As Integer
            Dim myStr As String
            myStr = SaveFileDialog1.FileName()

            Dim sW As New StreamWriter(myStr)


            For I = 0 To 15

                ' Cell values are written as they are; an empty cell gives an empty line. This
                ' keeps every row at exactly 7 lines, so positions stay aligned on load.
                sW.WriteLine(信道表DataGridView.Item("Rx-Freq", I).Value)
                sW.WriteLine(信道表DataGridView.Item("Tx-Freq", I).Value)
                sW.WriteLine(信道表DataGridView.Item("QTDQT解码", I).Value)
                sW.WriteLine(信道表DataGridView.Item("QTDQT解码1", I).Value)
                sW.WriteLine(信道表DataGridView.Item("Busy", I).Value)
                sW.WriteLine(信道表DataGridView.Item("W/N", I).Value)
                sW.WriteLine(信道表DataGridView.Item("Freq Offset", I).Value)
            Next
            ' The seven option lines follow the 112 channel lines in the order the loader expects:
            ' transmit timeout, squelch, power-on tone, power save, maximum frequency, minimum
            ' frequency, model.
            sW.WriteLine(发射限时ComboBox.Text)   '发射限时
            sW.WriteLine(静噪级别ComboBox.Text)   '静噪
            sW.WriteLine(开机提示音ComboBox.Text)   '特殊功能
            sW.WriteLine(省电功能ComboBox.Text)  '省电
            sW.WriteLine(最大频点TextBox.Text)
            sW.WriteLine(最小频点TextBox.Text)
            sW.WriteLine(机型选择ComboBox.Text)
            sW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same file layout as 保存SToolStripMenuItem_Click. A change to the format has to be
    ''' made in both writers and in the loader.
    ''' </summary>
    Private Sub 另存为AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为AToolStripMenuItem.Click
        SaveFileDialog1.Title = "Save As"
        SaveFileDialog1.Filter = "Save frequence (*.master)|*.master"
        SaveFileDialog1.InitialDirectory = "C:\"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.CreatePrompt = True
        SaveFileDialog1.OverwritePrompt = True
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim I As Integer
            Dim myStr As String
            myStr = SaveFileDialog1.FileName()

            Dim sW As New StreamWriter(myStr)


            For I = 0 To 15

                sW.WriteLine(信道表DataGridView.Item("Rx-Freq", I).Value)
                sW.WriteLine(信道表DataGridView.Item("Tx-Freq", I).Value)
                sW.WriteLine(信道表DataGridView.Item("QTDQT解码", I).Value)
                sW.WriteLine(信道表DataGridView.Item("QTDQT解码1", I).Value)
                sW.WriteLine(信道表DataGridView.Item("Busy", I).Value)
                sW.WriteLine(信道表DataGridView.Item("W/N", I).Value)
                sW.WriteLine(信道表DataGridView.Item("Freq Offset", I).Value)
            Next
            sW.WriteLine(发射限时ComboBox.Text)   '发射限时
            sW.WriteLine(静噪级别ComboBox.Text)   '静噪
            sW.WriteLine(开机提示音ComboBox.Text)   '特殊功能
            sW.WriteLine(省电功能ComboBox.Text)  '省电
            sW.WriteLine(最大频点TextBox.Text)
            sW.WriteLine(最小频点TextBox.Text)
            sW.WriteLine(机型选择ComboBox.Text)
            sW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the option dialog modally, so this handler returns only after it closes.
    ''' </summary>
    Private Sub 可选功能ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 可选功能ToolStripMenuItem.Click
        可选功能.ShowDialog()
    End Sub

    Private Sub 键设定KToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 键设定KToolStripMenuItem1.Click
        键功能.ShowDialog()
    End Sub

    Private Sub 从对讲机读取数据RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 从对讲机读取数据RToolStripMenuItem.Click
        读频Button_Click(sender, e)
    End Sub

    Private Sub 向对讲机写入数据WToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 向对讲机写入数据WToolStripMenuItem.Click
        写频Button_Click(sender, e)
    End Sub

    Private Sub 退出XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出XToolStripMenuItem.Click
        退出Button_Click(sender, e)
    End Sub

    Private Sub 更改频率范围ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 更改频率范围ToolStripMenuItem1.Click
        更改频率范围.ShowDialog()
    End Sub

    Private Sub 关于KGP55DAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 关于KGP55DAToolStripMenuItem.Click
        关于KGP55D.ShowDialog()
    End Sub


    '对话这个控件后就返回到提交时所在的单元格，要取消要作的工作，所以会执行数值提交事件
    Private Sub 信道表DataGridView_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 信道表DataGridView.CellEndEdit
        ' The row comes from the current cell rather than from e, so the checks apply to whichever
        ' row is current when editing ends.
        Dim kj_add_Rx As Integer
        kj_add_Rx = 信道表DataGridView.CurrentCell.RowIndex '选中所在的行的数值
        ' An empty Rx-Freq empties the whole row, so a channel cannot keep a transmit frequency or
        ' settings without a receive frequency.
        If "" = 信道表DataGridView.Item("Rx-Freq", kj_add_Rx).Value Then
            Sub_Channel_reset("Clear Channel first")
        Else
            If "" = 信道表DataGridView.Item("Tx-Freq", kj_add_Rx).Value Then  '判读发射频率是否为空，为空则对接收频率先处理，不为空，则保存原来存在的值
                ' With no transmit frequency yet, the receive frequency is checked and snapped. If
                ' it is valid, channel_reset fills Tx-Freq from it and sets the defaults. For
                ' example, entering 438.512 leaves both Rx and Tx at 438.51000.
                Input_Freq_culi("Rx-Freq") '处理表格中的值
                If (True = Channel_freq_true) Then
                    Sub_Channel_reset("channel_reset")
                Else '收发频率不对时的警报
                    MsgBox("In the receiving frequency and transmitting frequency enter multiple 5K and 6.25K, and between the maximum and minimum")
                    Sub_Channel_reset("Clear Channel first")
                End If
            Else '如果发射频率是存在的
                ' When a transmit frequency is present, it is checked here. An invalid one is
                ' blanked; the receive frequency is checked below.
                Input_Freq_culi("Tx-Freq")
                If (True = Channel_freq_true) Then
                Else
                    MsgBox("In the receiving frequency and transmitting frequency enter multiple 5K and 6.25K, and between the maximum and minimum")
                    信道表DataGridView.Item("Tx-Freq", kj_add_Rx).Value = ""
                End If
            End If

            ' Rx-Freq may have just been blanked above, hence the empty test. Running
            ' Input_Freq_culi again on a value it already snapped leaves it unchanged, because a
            ' multiple of 500 or 625 rounds to itself.
            If "" <> 信道表DataGridView.Item("Rx-Freq", kj_add_Rx).Value Then
                '把表格里面单元格里的频率值，再处理一次，中间，为空时，表格会出现一次界面切换，相当于2次数值处理，所以频率为空时不处理
                Input_Freq_culi("Rx-Freq")
                ' A failed check alerts and clears the row only when the edit was in the Rx-Freq
                ' column; after a Tx-Freq edit a bad Rx-Freq stays in place.
                If False = Channel_freq_true And 接收频率.Index = 信道表DataGridView.CurrentCell.ColumnIndex Then
                    MsgBox("In the receiving frequency and transmitting frequency enter multiple 5K and 6.25K, and between the maximum and minimum")
                    Sub_Channel_reset("Clear Channel first")
                End If
            End If

            ' A value edited in the decode column is mirrored into QTDQT解码1 so both tone
            ' columns hold the same code.
            If QTDQT解码.Index = 信道表DataGridView.CurrentCell.ColumnIndex Then '表示当前所在的列是QTDQT直流码的那一列,控制一个列都相同的值
                信道表DataGridView.Item("QTDQT解码1", kj_add_Rx).Value = 信道表DataGridView.Item("QTDQT解码", kj_add_Rx).Value
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checks and normalizes the frequency in the given column of the current row, reporting the
    ''' result in Channel_freq_true. Frequencies are compared as whole numbers of the fifth decimal
    ''' place, so 438.51200 becomes 43851200. The value must have three integer digits and lie in
    ''' the range boxes. It is then rounded down onto a 5K (500) or 6.25K (625) step and written
    ''' back; an invalid value is not rewritten.
    ''' </summary>
    Public Sub Input_Freq_culi(ByVal Rx_or_Tx_freq As String)
        '*对输入的频率进行处理
        '输入的频率必须是整数部分为三位、带五位小数的格式
        '限制频率不能超过可改频率范围，同时实现5K和6.25K，的调频要求,还有少于五位小数的问题，
        Dim Kj_add_Rx As Integer
        Kj_add_Rx = 信道表DataGridView.CurrentCell.RowIndex '选中所在的行的数值

        Dim Max_Freq_Text_size As Integer
        ' Appending five zeros scales a whole-number range entry to the same units: "470" becomes
        ' 47000000.
        Max_Freq_Text_size = CInt(最大频点TextBox.Text + "00000")
        Dim Min_Freq_Text_size As Integer
        Min_Freq_Text_size = CInt(最小频点TextBox.Text + "00000")
        Dim Freq_text As String ' 声明一个变量Freq_text
        Dim Freq_number As Double
        ' Text that is no number, such as "1.2.3", reads as 0 and is marked invalid below.
        Double.TryParse(CStr(信道表DataGridView.Item(Rx_or_Tx_freq, Kj_add_Rx).Value), Freq_number)


        ' Format always gives five decimals, so a three-digit integer part yields nine characters.
        ' An unparsed 0 gives "0.00000" and 1000 gives "1000.00000", and both fail the length
        ' test.
        Freq_text = Format(Freq_number, "0.00000") ' 格式化变量Freq_number的值，保留五位小数
        ' Channel_freq_true is a field of the form, so callers must read it straight after this call.
        Channel_freq_true = True
        Dim Freq_original As Integer
        If 9 <> Freq_text.Length Then
            Channel_freq_true = False
        Else

            ' Dropping the point joins the digits, and implicit conversion makes them an integer:
            ' "438.51200" gives 43851200. When the length test fails, this stays 0.
            Freq_original = Freq_text.Substring(0, 3) + Freq_text.Substring(4, 5)
        End If

        Dim Freq5K As Integer = 0
        Dim Freq6_25K As Integer = 0
        ' Both steps round down. For 43851200, Mod 500 is 200, giving 43851000, and Mod 625 is
        ' 575, giving 43850625. Neither result is above the entry.
        Freq5K = Freq_original - (Freq_original Mod 500)
        Freq6_25K = Freq_original - (Freq_original Mod 625)
        ' The range is checked on the unrounded value against the scaled bounds, with both ends
        ' inclusive.
        If Max_Freq_Text_size >= Freq_original And Freq_original >= Min_Freq_Text_size Then

            ' The larger of the two rounded values is the closer one below the entry. It is
            ' written back as three digits, a point and five digits, so 43851000 gives
            ' "438.51000".
            If Freq6_25K > Freq5K Then
                Freq_original = Freq6_25K
            Else
                Freq_original = Freq5K

            End If
            信道表DataGridView.Item(Rx_or_Tx_freq, Kj_add_Rx).Value = Freq_original.ToString.Substring(0, 3) + "." + Freq_original.ToString.Substring(3, 5)
        Else

            Channel_freq_true = False

        End If

    End Sub


    ''' <summary>
    ''' Attaches the digit filter only while editing a column at or left of the Tx-Freq column. The
    ''' grid reuses its editing control, so RemoveHandler first keeps the filter from being attached
    ''' more than once.
    ''' </summary>
    Private Sub 信道表DataGridView_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles 信道表DataGridView.EditingControlShowing
        If 信道表DataGridView.CurrentCell.ColumnIndex <= 发射频率.Index Then
            Dim tbBox As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            RemoveHandler tbBox.KeyPress, AddressOf Cells_KeyPress
            AddHandler tbBox.KeyPress, AddressOf Cells_KeyPress
        End If
    End Sub
    '-------------------------------------------------------------
    Private Sub Cells_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        '##代码使得只允许于小数点和数字键的输入
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(8) Or CStr(e.KeyChar) = "." Then
            ' Digits, backspace (Chr(8)) and the point pass through. Setting Handled to True drops
            ' every other key, so letters and signs typed into the cell never reach it.
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Clicking any cell of an empty channel moves the current cell to that row's Rx-Freq column
    ''' and opens it for editing with its text selected, so a new channel starts from the receive
    ''' frequency.
    ''' </summary>
    Private Sub 信道表DataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 信道表DataGridView.CellClick
        '判读是不是处在第一行的单元格上面，是，则开始编辑第一行的第一个单元格，第一行要从新建单元格开始编辑，否则，只能修改，不能新建
        Dim kj_add_Rx As Integer
        kj_add_Rx = 信道表DataGridView.CurrentCell.RowIndex '选中所在的行的数值
        If "" = 信道表DataGridView.Item("Rx-Freq", kj_add_Rx).Value Then '选中要编辑的对象 只能编辑第一个单元格
            信道表DataGridView.CurrentCell = 信道表DataGridView.Rows(kj_add_Rx).Cells(接收频率.Index)
            信道表DataGridView.BeginEdit(True) '开始编辑
        End If
    End Sub

    Private Sub 取消Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消Button.Click
        ' After a Yes, stops Timer1 and returns the shared transfer counters and state to their
        ' starting values, with Rsr232_read_js set to 1 rather than 0. It also sets
        ' Rsr232_read_write_end_BJ, enables the read and write buttons again and disables cancel.
        If MsgBox("Do you want to cancel the read and write Frequency?", MsgBoxStyle.YesNo, "VT-44 Master") = MsgBoxResult.Yes Then
            Timer1.Enabled = False
            Rsr232_page_add = 0
            Rsr232_add = 0
            Rsr232_status = 0
            Rsr232_read_js = 1
            Time_js = 0
            SerialPort1.DiscardNull = True
            Rsr232_read_write_end_BJ = True
            读频Button.Enabled = True
            写频Button.Enabled = True
            取消Button.Enabled = False
        End If
    End Sub

    Public Delegate Sub Set_combobox_delegete(ByVal Com_Set_option As String, ByVal name As String, ByVal text As String)

End Class
