''' <summary>
''' Dialog for editing the frequency range. On load it copies the main window's minimum and maximum
''' into its own boxes, and its button copies them back and closes it.
''' </summary>
Public Class 更改频率范围

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Values pass by text, as 可选功能 passes its options.
        Form1.最小频点TextBox.Text = Me.最小频点TextBox.Text
        Form1.最大频点TextBox.Text = Me.最大频点TextBox.Text
        Me.Close()
    End Sub

    Private Sub 更改频率范围_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.最小频点TextBox.Text = Form1.最小频点TextBox.Text
        Me.最大频点TextBox.Text = Form1.最大频点TextBox.Text
    End Sub

End Class
