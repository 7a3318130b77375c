Public Class StartTests
    <Fact>
    Public Sub StartOpensForm1AndConnectsToTheLastPort()
        Dim app As New Global.OnAir.My.MyApplication()
        Dim hidden = BindingFlags.NonPublic Or BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
        Dim form As Form1 = app.GetType().GetProperty("MainForm", hidden).GetValue(app)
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
End Class
