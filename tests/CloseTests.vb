''' <summary>
''' Drives Form1's close, update and save buttons and checks through the box's log what reached the
''' box, counting only lines logged after each click. A DialogAnswer is armed before every click
''' that opens a modal dialog, since the click returns only after that answer's timer closes the
''' dialog. STOP on the box's line makes writes fail on purpose.
''' </summary>
Public Class CloseTests
    <Theory>
    <InlineData(True, "Yes", True, True)>
    <InlineData(True, "No", False, True)>
    <InlineData(True, "Cancel", False, False)>
    <InlineData(False, "Yes", False, True)>
    Public Sub CloseStoresAndAsks(unsaved As Boolean, answer As String, saves As Boolean, closes As Boolean)
        WithForm(
            Sub(form)
                form.Button2.Enabled = unsaved
                Dim before = Received().Length
                Dim dialog As New DialogAnswer(answer)
                Click(form, form.TabPage4, form.Button1)
                Assert.Equal(If(unsaved, "Settings are not saved, Save Settings?", "Really stop ?"), dialog.Message)
                ' The box logs lines in the order they arrive, so once STORE:1 shows up every
                ' earlier line is logged too; STORE:1 is awaited in every row, Cancel included.
                WaitFor(Function() Received().Skip(before).Contains("STORE:1"))
                ' An MM: line is taken as the sign that settings were sent; of the four rows only
                ' unsaved-and-Yes expects one.
                Assert.Equal(saves, Received().Skip(before).Any(Function(l) l.StartsWith("MM:")))
                Assert.Equal(closes, form.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateNowPutsTheBoxInUpdateModeAndCloses()
        WithForm(
            Sub(form)
                Dim before = Received().Length
                Click(form, form.TabPage2, form.btnUpdate)
                Assert.Contains("FWUPD:1", Received().Skip(before))
                Assert.True(form.IsDisposed)
            End Sub)
    End Sub

    <Theory>
    <InlineData(False, False)>
    <InlineData(True, False)>
    <InlineData(False, True)>
    <InlineData(True, True)>
    Public Sub AFailedWriteShowsTheErrorAndKeepsTheFormOpenAndUnsaved(update As Boolean, portGone As Boolean)
        WithForm(
            Sub(form)
                form.Button2.Enabled = True
                If portGone Then
                    Dim chosen As New DialogAnswer("OK")
                    ' Creating the answer starts its timer, which clicks OK on the error that
                    ' choosing a port that does not exist brings up.
                    form.Portlst1.SelectedIndex = form.Portlst1.Items.Add("/dev/ttyUSB1")
                End If
                Signal("STOP")
                Try
                    ' Nothing is carried to the box now, so the line fills up and the next write fails.
                    form.SerialPort1.WriteTimeout = 1
                    ' The 1023-character lines fill most of the buffer quickly; once one no longer
                    ' fits, bare newlines take up the smaller room left. With the port switched to
                    ' a missing one nothing is filled.
                    For Each fill In If(portGone, New String() {}, {New String("x"c, 1023), ""})
                        Assert.ThrowsAny(Of Exception)(
                            Sub()
                                Do
                                    form.SerialPort1.WriteLine(fill)
                                Loop
                            End Sub)
                    Next
                    Dim dialog As New DialogAnswer("OK")
                    Click(form, If(update, form.TabPage2, form.TabPage4), If(update, form.btnUpdate, form.Button2))
                    Assert.StartsWith("No available comport found Button2_Click", dialog.Message)
                    Assert.False(form.IsDisposed)
                    Assert.True(form.Button2.Enabled)
                Finally
                    Signal("CONT")
                End Try
            End Sub)
    End Sub
End Class
