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
                WaitFor(Function() Received().Skip(before).Contains("STORE:1"))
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
End Class
