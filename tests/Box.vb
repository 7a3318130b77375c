<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs Form1 against the box stand-in that stubs/with-box wires to /dev/ttyUSB0.</summary>
Public Module Box
    ''' <summary>Shows a new Form1 as the program does; its Load connects to the box.</summary>
    Public Function Start() As Form1
        Dim started As New Form1()
        started.Show()
        started.Activate()
        WaitFor(Function() Form.ActiveForm Is started)
        Return started
    End Function

    ''' <summary>Runs a test on a started Form1, then closes its port and window.</summary>
    Public Sub WithForm(test As Action(Of Form1))
        Dim form = Start()
        Try
            test(form)
        Finally
            Finish(form)
        End Try
    End Sub

    ''' <summary>Closes the port and the window that a test left open.</summary>
    Public Sub Finish(form As Form1)
        If form.SerialPort1.IsOpen Then form.SerialPort1.Close()
        form.Dispose()
    End Sub

    ''' <summary>Clicks a button on the tab that holds it, as a user would.</summary>
    Public Sub Click(form As Form1, tab As TabPage, button As Button)
        form.TabControl1.SelectedTab = tab
        button.PerformClick()
    End Sub

    ''' <summary>Feeds lines to Form1 as if the box had sent them.</summary>
    Public Sub Parse(form As Form1, ParamArray lines As String())
        GetType(Form1).GetMethod("ParseSerialData", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {lines.ToList()})
    End Sub

    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(10)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    ''' <summary>Pauses the box's line (STOP): nothing reaches the box or comes back. CONT resumes it.</summary>
    Public Sub Signal(name As String)
        Process.Start("kill", "-" & name & " " & Environment.GetEnvironmentVariable("BOX_LINE_PID")).WaitForExit()
    End Sub

    ''' <summary>The lines that the box received since the run began.</summary>
    Public Function Received() As String()
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("BOX_LOG"))
    End Function

    ''' <summary>The box's stored settings, KEY to value.</summary>
    Public Function Stored() As Dictionary(Of String, String)
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("BOX_SETTINGS")).ToDictionary(
            Function(l) l.Substring(0, l.IndexOf(":"c)), Function(l) l.Substring(l.IndexOf(":"c) + 1))
    End Function
End Module

''' <summary>Answers the next modal dialog by clicking the button named answer, keeping its message.</summary>
Public Class DialogAnswer
    Public Message As String
    Private WithEvents Ticker As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New(answer As String, Optional fill As Action = Nothing)
        AddHandler Ticker.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not TypeOf f Is Form1)
                If dialog Is Nothing Then Return
                Ticker.Stop()
                Message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(dialog)
                fill?.Invoke()
                FindButton(dialog, answer).PerformClick()
            End Sub
    End Sub

    Private Shared Function FindButton(parent As Control, text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = text Then Return child
            Dim found = FindButton(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function
End Class
