' Dialog that edits four settings mirrored from Form1's combo boxes. On load it picks the UI
' culture from Form1's language menu item, reapplies localized resources, rebuilds two item lists,
' then copies Form1's current values in. Button1 writes the four values back to Form1 and closes
' the dialog.
Imports System.Threading

Public Class 可选功能

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Values reach Form1 only through this handler, so closing the dialog any other way leaves
        ' Form1 unchanged.
        Form1.发射限时ComboBox.Text = Me.发射限时ComboBox.Text
        Form1.静噪级别ComboBox.Text = Me.静噪级别ComboBox.Text
        Form1.开机提示音ComboBox.Text = Me.开机提示音ComboBox.Text
        Form1.省电功能ComboBox.Text = Me.省电功能ComboBox.Text

        Me.Close()


    End Sub

    Private Sub 可选功能_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Form1.语言模式中文ToolStripMenuItem.Checked Then

            ' The culture is set on the current thread before the resource lookups so
            ' ApplyResources and GetString resolve in the chosen language.
            Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("zh-CHS")
        Else
            Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en")
        End If
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(可选功能))

        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        resources.ApplyResources(Me.Label7, "Label7")
    
        resources.ApplyResources(Me.Label6, "Label6")

        resources.ApplyResources(Me.Label4, "Label4")

        resources.ApplyResources(Me.Label5, "Label5")

        resources.ApplyResources(Me.Button1, "Button1")
     
        resources.ApplyResources(Me, "$this")

        resources.ApplyResources(Me.开机提示音ComboBox, "开机提示音ComboBox")

        resources.ApplyResources(Me.省电功能ComboBox, "省电功能ComboBox")

        ' Clearing before AddRange keeps a repeated load from duplicating entries; each list is
        ' rebuilt with two localized strings.
        Me.省电功能ComboBox.Items.Clear()
        Me.省电功能ComboBox.Items.AddRange(New Object() {resources.GetString("省电功能ComboBox.Items"), resources.GetString("省电功能ComboBox.Items1")})
        Me.开机提示音ComboBox.Items.Clear()
        Me.开机提示音ComboBox.Items.AddRange(New Object() {resources.GetString("开机提示音ComboBox.Items"), resources.GetString("开机提示音ComboBox.Items1")})
          

        ' This copying runs after the item lists are rebuilt, so Form1's text is set against the
        ' localized entries.
        Me.发射限时ComboBox.Text = Form1.发射限时ComboBox.Text
        Me.静噪级别ComboBox.Text = Form1.静噪级别ComboBox.Text
        Me.开机提示音ComboBox.Text = Form1.开机提示音ComboBox.Text
        Me.省电功能ComboBox.Text = Form1.省电功能ComboBox.Text


    End Sub
End Class
