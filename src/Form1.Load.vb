Partial Public Class Form1
    ''' <summary>
    ''' Fixes the channel table at sixteen rows, disables the frequency range boxes and Cancel, and
    ''' sets the default port and language before the window is shown.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        '设置行标
        信道表DataGridView.RowCount = 16
        信道表DataGridView.TopLeftHeaderCell.Value = "CH"

        通信端口COM1ToolStripMenuItem1.Checked = True
        语言模式中文ToolStripMenuItem.Checked = True

        取消Button.Enabled = False
        最大频点TextBox.Enabled = False
        最小频点TextBox.Enabled = False
        ' This must match the COM1 menu item checked above, or the menu would show a port the
        ' serial link is not using.
        SerialPort1.PortName = "COM1"

        显示日期ToolStripStatusLabel2.Text = DateTime.Now '获取当前日期和时间

        Timer1.Enabled = True

        ' Me.Text is appended to rather than replaced, so running this again would add a second
        ' bracket. Choosing another model rebuilds it; a range changed alone does not show in it.
        ' Example: "Title    [ Model   400 - 470 MHz  ]".
        Me.Text = Me.Text + "    [ " + Me.机型选择ComboBox.Text + "   " + Me.最小频点TextBox.Text + " - " + Me.最大频点TextBox.Text + " MHz  ]"

    End Sub


End Class
