''' <summary>
''' Checks how Form1 starts and connects: what it shows, which port it opens, and that connecting
''' sends init:1 and fills the tabs from the box's reply. Changing Portlst1's selection connects
''' too, both to a missing port and, in the last test, on a form never shown whose Load did not run.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensForm1AndConnectsToTheLastPort()
        Dim app As New Global.OnAir.My.MyApplication()
        Dim hidden = BindingFlags.NonPublic Or BindingFlags.Instance
        ' The hidden OnCreateMainForm builds the main form as the program's own start-up does,
        ' instead of going through Start.
        app.GetType().GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
        Dim form As Form1 = app.GetType().GetProperty("MainForm", hidden).GetValue(app)
        ' Counted before Show, because Load connects and sends init:1.
        Dim inits = Received().Count(Function(l) l = "init:1")
        form.Show()
        Try
            Assert.Equal(Color.DimGray, form.BackColor)
            Assert.Equal(Color.White, form.ForeColor)
            Assert.NotNull(form.Icon)
            Assert.NotNull(form.PictureBox1.BackgroundImage)
            Assert.Contains("own risk", form.TextBox1.Text)
            Assert.Equal({"/dev/ttyUSB0"}, form.Portlst1.Items.Cast(Of String)())
            Assert.True(form.SerialPort1.IsOpen)
            Assert.Equal("/dev/ttyUSB0", form.SerialPort1.PortName)
            Assert.Equal(inits + 1, Received().Count(Function(l) l = "init:1"))
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingThePortShowsTheBoxSettingsOnTheTabs()
        Dim box = Stored()
        WithForm(
            Sub(form)
                Assert.Equal(box("MM") = "1", form.Mid1.Checked)
                Assert.Equal(box("IM") = "1", form.Mm1.Checked)
                Assert.Equal(box("PL1") = "1", form.NO1.Checked)
                Assert.Equal(box("PL2") = "1", form.NO2.Checked)
                Assert.Equal(box("TC") = "1", form.Telco1.Checked)
                ' BR holds Brt1's index as a number, so CInt compares it directly.
                Assert.Equal(CInt(box("BR")), form.Brt1.SelectedIndex)
                Assert.Equal(box("MS") = "1", form.Slave1.Checked)
                Assert.Equal(box("IP"), form.BoxNR.Text)
                Assert.Equal(box("SSID"), form.SSID1.Text)
                Assert.Equal(box("PASS"), form.PASS1.Text)
                Assert.Equal(box("SADDR"), form.ServerIP.Text)
                Assert.Equal(box("ADDR"), form.ADDR1.Text)
                Dim preview = form.uColor.BackColor
                ' UCOL is stored as R,G,B, such as 30,50,40, and is rebuilt from the preview
                ' colour to compare.
                Assert.Equal(box("UCOL"), preview.R & "," & preview.G & "," & preview.B)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnThePortListConnectsAgain()
        WithForm(
            Sub(form)
                ' Emptying SSID1 first shows that the refill comes from this reconnection.
                form.SSID1.Text = ""
                Dim inits = Received().Count(Function(l) l = "init:1")
                ' OnDoubleClick is protected, so it is called by reflection to raise the list's
                ' DoubleClick as a user would.
                GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.Portlst1, {EventArgs.Empty})
                Assert.True(form.SerialPort1.IsOpen)
                Assert.Equal(inits + 1, Received().Count(Function(l) l = "init:1"))
                Assert.Equal(Stored()("SSID"), form.SSID1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectReadsTheLinesWaitingOnThePort()
        WithForm(
            Sub(form)
                form.SSID1.Text = ""
                form.ADDR1.Text = ""
                ' Sending init:1 on the form's own port makes the box answer with its settings,
                ' which then wait unread until BtnRd reads them.
                form.SerialPort1.WriteLine("init:1")
                ' Connecting disabled the button; it reads whatever waits on the open port.
                form.BtnRd.Enabled = True
                Click(form, form.TabPage4, form.BtnRd)
                Assert.Equal(Stored()("SSID"), form.SSID1.Text)
                Assert.Equal(Stored()("ADDR"), form.ADDR1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectKeepsTheLinesReadBeforeALineThatIsCutOff()
        WithForm(
            Sub(form)
                form.SSID1.Text = ""
                Dim dialog As New DialogAnswer("OK")
                ' Bytes written into the box's end of the line reach the form's port; the second
                ' line has no newline, so it is cut off.
                Using boxEnd As New FileStream(Environment.GetEnvironmentVariable("BOX_WORK") & "/box", FileMode.Open)
                    Dim reply = Text.Encoding.ASCII.GetBytes("SSID:cut" & vbLf & "PASS:")
                    boxEnd.Write(reply, 0, reply.Length)
                End Using
                form.BtnRd.Enabled = True
                Click(form, form.TabPage4, form.BtnRd)
                ' Reading stops with an error at the cut line, yet the full SSID line before it
                ' has already been applied.
                Assert.StartsWith("No available comport found (Btnrd_Click)", dialog.Message)
                Assert.Equal("cut", form.SSID1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAPortThatIsGoneShowsTheErrorAndNoBox()
        WithForm(
            Sub(form)
                Dim dialog As New DialogAnswer("OK")
                ' Add returns the new item's index; selecting it makes the form try to connect to
                ' a port that does not exist.
                form.Portlst1.SelectedIndex = form.Portlst1.Items.Add("/dev/ttyUSB1")
                Assert.StartsWith("(initialize) ", dialog.Message)
                Assert.DoesNotContain("ttyUSB1", form.ToolStripStatusLabel1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingThePortOfABoxThatDoesNotAnswerLeavesTheInputsNormallyOpen()
        Dim form As New Form1()
        ' Load never ran, so the list is empty until the box's port is added by hand.
        form.Portlst1.Items.Add("/dev/ttyUSB0")
        ' With the line paused, the init:1 sent on choosing the port gets no reply, so no settings
        ' reach the inputs.
        Signal("STOP")
        Try
            form.Portlst1.SelectedIndex = 0
            Assert.False(form.NO1.Checked)
        Finally
            ' CONT runs even if an assertion fails, so later tests find the line working.
            Signal("CONT")
            Finish(form)
        End Try
    End Sub
End Class
