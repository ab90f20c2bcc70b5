' Drives the program's own forms as My.Forms hands them out, with the settings of each test apart.
Public MustInherit Class WedgeTest
    Implements IDisposable

    Protected Const AppName As String = "AvidReaderWedge"
    Private ReadOnly readers As New Collections.Generic.List(Of Reader)

    Protected Sub New()
        Try
            DeleteSetting(AppName)
        Catch ex As ArgumentException
            ' nothing saved yet
        End Try
    End Sub

    ''' <summary>The main window, My.Forms' default instance, shown so that its Load runs.</summary>
    Friend Function OpenWedge() As CALRALIX.ArwApp
        Dim form = CALRALIX.My.MyProject.Forms.ArwApp
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>A mouse click: focus moves to the button, which validates the control left, and only then the click.</summary>
    Protected Shared Sub Click(button As Button)
        button.Focus()
        If button.Focused Then button.PerformClick()
    End Sub

    ''' <summary>Lets the forms handle their messages until the condition holds or five seconds pass.</summary>
    Friend Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim giveUp = DateTime.Now.AddSeconds(5)
        While Not condition() AndAlso DateTime.Now < giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Runs each step in turn from the form's message loop, so a step may open a modal window. A window
    ''' the steps leave open is closed then, so that the test goes on to its checks.
    ''' </summary>
    Protected Shared Sub RunSteps(form As Form, ParamArray steps As Action())
        Dim queue As New Collections.Generic.Queue(Of Action)(steps)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   If queue.Count > 0 Then
                                       form.BeginInvoke(queue.Dequeue())
                                   ElseIf Application.OpenForms.Count > 1 AndAlso Not form.IsDisposed Then
                                       form.BeginInvoke(Sub() Application.OpenForms(Application.OpenForms.Count - 1).Close())
                                   Else
                                       timer.Stop()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Protected Function ReaderOn(port As String) As Reader
        Dim device As New Reader(port)
        readers.Add(device)
        Return device
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In New Collections.ArrayList(Application.OpenForms)
            form.Close()
        Next
        For Each device In readers
            device.Dispose()
        Next
        ' The hidden dialog and the closed message boxes are disposed now, while Windows Forms still runs,
        ' not by the finalizer when the test domain unloads.
        CALRALIX.My.MyProject.Forms.CounterDlg = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class

''' <summary>The reader: socat joins the link /dev/COMn to a second pseudo-terminal that the test writes lines to.</summary>
Public Class Reader
    Implements IDisposable

    Private ReadOnly socat As Integer
    Private ReadOnly link As String
    Private ReadOnly lines As IO.FileStream

    Public Sub New(port As String)
        link = "/dev/" & port
        Dim other = IO.Path.Combine(IO.Path.GetTempPath(), port & ".reader")
        socat = Shell("socat pty,raw,echo=0,link=" & link & " pty,raw,echo=0,link=" & other)
        WedgeTest.WaitFor(Function() IO.File.Exists(link) And IO.File.Exists(other))
        lines = New IO.FileStream(other, IO.FileMode.Open, IO.FileAccess.Write)
    End Sub

    Public Sub Send(text As String)
        Dim bytes = System.Text.Encoding.ASCII.GetBytes(text)
        lines.Write(bytes, 0, bytes.Length)
        lines.Flush()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not IO.File.Exists(link) Then Return
        lines.Dispose()
        Shell("kill " & socat, AppWinStyle.Hide, True)
        While IO.File.Exists(link)
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Class
