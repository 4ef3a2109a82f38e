' Windows Forms main window declared as a partial class. This part holds the menu, toolbar,
' status-bar and grid-column controls as WithEvents fields, together with the form-level state
' fields, and the constructor runs InitializeComponent. The state fields are ordinary instance
' variables, so every method of the form shares the same copies and they persist for the life of
' the form. A ComponentResourceManager bound to the Form1 type is created with the form and gives
' access to its embedded resources. Dispose releases the component container before handing off to
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls. Assigning a
    ''' different instance to one of these fields moves those handlers to the new object and
    ''' detaches them from the old one.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents 更改频率范围ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于KGP55DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 文件FToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新建ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编程PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 通信端口COM1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 通信端口COM2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 语言模式中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 语言模式英语ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助HToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 更改频率范围ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于KGP55DAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 退出XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 键设定KToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 可选功能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 测试模式TToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 从对讲机读取数据RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 向对讲机写入数据WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 测试模式TToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 端口显示ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 端口状态1ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 语言模式 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 显示日期ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Text-box columns accept any cell text. The combo-box columns that follow only display values
    ''' present in their Items lists, and a cell value outside that list makes the grid raise its
    ''' DataError event.
    ''' </summary>
    Friend WithEvents 接收频率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 发射频率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QTDQT解码 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents QTDQT解码1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 繁忙禁发 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 宽窄 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 频率偏移 As System.Windows.Forms.DataGridViewComboBoxColumn

    ''' <summary>
    ''' These counters and flags start at the values given here and keep whatever the form's methods
    ''' last stored, so steps that run in sequence see the values left by earlier steps.
    ''' </summary>
    Dim Rsr232_page_add As Byte = 0
    Dim Rsr232_add As Byte = 0
    ''' <summary>
    ''' With no initializer, this Byte starts at 0, the same value the two fields above are given
    ''' explicitly.
    ''' </summary>
    Dim Rsr232_com As Byte
    Dim Rsr232_status As Integer = 0
    ''' <summary>
    ''' The last index of the next expected reply, one less than its length in bytes.
    ''' </summary>
    Dim Rsr232_read_js As Integer = 1
    ''' <summary>
    ''' Stays Nothing until an array is assigned, so indexing it before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim Rsr232_read_buffe_show() As Byte
    Dim Channel_count_show As Integer
    Dim Channel_count As Integer
    Dim Channel_Fkong_bj As Boolean
    Dim Qtdqt_show As String
    ''' <summary>
    ''' Unlike the other Boolean fields here, which default to or are set to False, this one starts
    ''' True.
    ''' </summary>
    Dim Channel_show_true As Boolean = True
    Dim Return_set_option As String
    Dim Jian_duo_show_value As Integer = 0
    Dim Rsr232_read_write_end_BJ As Boolean = False
    Dim Rsr232_com_jian_duo_value As String
    Dim Channel_freq_true As Boolean
    Dim Time_js As Integer = 0
    Dim Jian_duo_value As Integer
    Dim Msg_text As String
    Dim Msg_title As String
    Dim power_tone As Integer
    Dim power_save As Integer
    Dim busy_save As Integer
    ''' <summary>
    ''' Created by a field initializer once per form instance. VB runs it after the base Form
    ''' constructor but before the body of New, so it already exists when InitializeComponent runs.
    ''' </summary>
    Dim Language As New System.ComponentModel.ComponentResourceManager(GetType(Form1))

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, where other managed objects
        ' must not be touched, so the container is disposed only on an explicit Dispose. The
        ' Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base Form still releases its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
