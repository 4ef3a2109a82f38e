Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports _3107写频软件_XP_

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, with a Chinese UI culture, in a folder of its own,
''' and answers the dialogs that the handlers open, each from the thread that shows it.
''' </summary>
Public Class Ui
    Private Shared anchor As Control
    Private Shared answered As Form
    Private Shared failure As Exception
    ''' <summary>The answers for the next dialogs, in order; each is given the dialog it answers.</summary>
    Public Shared ReadOnly Answers As New ConcurrentQueue(Of Action(Of Form))
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public Shared ReadOnly Messages As New ConcurrentQueue(Of String)

    Private Shared Sub Start()
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "3107XP-" & Guid.NewGuid().ToString("N"))).FullName
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(
            Sub()
                Try
                    anchor = New Control()
                    Dim handle As IntPtr = anchor.Handle
                Catch ex As TypeInitializationException ' now and then Mono's first XOpenDisplay fails
                    anchor = Nothing
                    failure = ex
                    ready.Set()
                    Return
                End Try
                Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf Answer
                timer.Start()
                ready.Set()
                Application.Run()
            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        If anchor Is Nothing Then Throw New Exception("The UI thread could not open the display", failure)
    End Sub

    ''' <summary>Runs the work on the UI thread; it fails when a dialog it opens stays unanswered.</summary>
    Public Shared Function Run(Of T)(ByVal work As Func(Of T)) As T
        Dim result As IAsyncResult = anchor.BeginInvoke(work)
        Dim limit As Date = Date.Now.AddSeconds(60)
        Do Until result.AsyncWaitHandle.WaitOne(50)
            If failure IsNot Nothing Then Throw New Exception("A dialog's answer failed", failure)
            If Date.Now > limit Then Throw New TimeoutException()
        Loop
        Return CType(anchor.EndInvoke(result), T)
    End Function

    Public Shared Sub Run(ByVal work As Action)
        Run(Function()
                work()
                Return True
            End Function)
    End Sub

    ''' <summary>A new main window, the default instance the program shows, in Chinese.</summary>
    Public Shared Function Open() As Form1
        If anchor Is Nothing Then Start()
        failure = Nothing
        Dim reply As Action(Of Form) = Nothing, text As String = Nothing
        Do While Answers.TryDequeue(reply) OrElse Messages.TryDequeue(text)
        Loop
        Return Run(Function()
                       Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("zh-CN")
                       _3107写频软件_XP_.My.MyProject.Forms.Form1 = Nothing
                       Dim f As Form1 = _3107写频软件_XP_.My.MyProject.Forms.Form1
                       f.Show()
                       Return f
                   End Function)
    End Function

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 60)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until Run(condition)
            If Date.Now > limit Then Throw New TimeoutException()
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Presses the dialog's button that shows the text, noting a message box's text.</summary>
    Public Shared Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(d)
                   Dim message As FieldInfo = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                   If message IsNot Nothing Then Messages.Enqueue(CStr(message.GetValue(d)))
                   Find(Of Button)(d, Function(b) b.Text = text).PerformClick()
               End Sub
    End Function

    ''' <summary>Types the path into a file dialog and presses its Open or Save button.</summary>
    Public Shared Function Choose(ByVal path As String) As Action(Of Form)
        Return Sub(d)
                   Find(Of ComboBox)(d, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Find(Of Button)(d, Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    Public Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal match As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso match(CType(c, T)) Then Return CType(c, T)
            Dim inner As T = Find(c, match)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Dim reply As Action(Of Form) = Nothing
        If Not Answers.TryPeek(reply) Then Return
        Dim forms As Form()
        Try
            forms = Application.OpenForms.Cast(Of Form)().ToArray()
        Catch ex As InvalidOperationException
            Return ' a dialog opened on another thread meanwhile: the next tick looks again
        End Try
        For Each d As Form In forms
            If d Is answered OrElse Not d.Visible OrElse TypeOf d Is Form1 Then Continue For
            Answers.TryDequeue(reply)
            answered = d
            AddHandler d.VisibleChanged, Sub() If answered Is d AndAlso Not d.Visible Then answered = Nothing
            d.BeginInvoke(Sub()
                              Try
                                  reply(d)
                              Catch ex As Exception
                                  failure = ex
                                  d.Close()
                              End Try
                          End Sub)
            Return
        Next
    End Sub
End Class
