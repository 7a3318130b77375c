''' <summary>
''' Changes inputs on a running Form1 and checks what Save sends to the box and what the form shows.
''' SentOnSave ends most tests: it clicks Save, which must also close the form, and returns only the
''' log lines that came after the click, leaving out earlier traffic such as init:1.
''' </summary>
Public Class EditTests
    Private Shared Function SentOnSave(form As Form1) As String()
        Dim before = Received().Length
        Click(form, form.TabPage4, form.Button2)
        Assert.True(form.IsDisposed)
        Return Received().Skip(before).ToArray()
    End Function

    <Fact>
    Public Sub TelcoChangeReachesTheBoxOnSave()
        WithForm(
            Sub(form)
                form.Telco1.Checked = Not form.Telco1.Checked
                Dim expected = "TC:" & If(form.Telco1.Checked, "1", "0")
                Assert.Contains(expected, SentOnSave(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub ColourNamesReadFromTheBoxShowAndAChosenOneMarksUnsavedAndGoesToTheBox()
        ' Read before the form connects, these are the values Form1 should show once the box
        ' answers init:1.
        Dim box = Stored()
        WithForm(
            Sub(form)
                Assert.Equal(box("MC"), form.Mcol1.SelectedItem)
                Assert.Equal(box("OC"), form.MicOpenClr.SelectedItem)
                ' An enabled Save marks unsaved changes, so it is cleared first to see the
                ' selection turn it back on.
                form.Button2.Enabled = False
                ' Steps to the next colour and wraps: with 3 names and index 2, (2 + 1) Mod 3 = 0
                ' picks the first.
                form.Mcol1.SelectedIndex = (form.Mcol1.SelectedIndex + 1) Mod form.Mcol1.Items.Count
                Assert.True(form.Button2.Enabled)
                Dim closed = form.Mcol1.Text
                Dim sent = SentOnSave(form)
                Assert.Contains("MC:" & closed, sent)
                Assert.Contains("OC:" & box("OC"), sent)
            End Sub)
    End Sub

    <Fact>
    Public Sub PickSendsTheChosenColourOnSave()
        WithForm(
            Sub(form)
                ' The fill runs while the colour dialog is open and sets the colour that OK then
                ' accepts; that dialog has no message field, so Message stays Nothing.
                Dim dialog As New DialogAnswer("OK", Sub() form.pickColor.Color = Color.FromArgb(30, 50, 40))
                Click(form, form.TabPage6, form.ColorPick)
                Assert.Equal(Color.FromArgb(30, 50, 40), form.uColor.BackColor)
                Assert.Contains("UCOL:30,50,40", SentOnSave(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub NetworkRolesEnableTheirFieldsAndMarkUnsaved()
        WithForm(
            Sub(form)
                ' Alone1 is looked up by name through all nested controls rather than used as a
                ' member of the form.
                Dim alone As RadioButton = form.Controls.Find("Alone1", True)(0)
                Dim fields As Control() = {form.BoxNR, form.SSID1, form.PASS1, form.Hide1, form.ServerIP}
                form.Button2.Enabled = False
                alone.Checked = True
                Assert.True(form.Button2.Enabled)
                Assert.Equal({False, False, False, False, False}, fields.Select(Function(c) c.Enabled))
                form.Master1.Checked = True
                Assert.Equal({False, True, True, True, False}, fields.Select(Function(c) c.Enabled))
                form.Slave1.Checked = True
                Assert.Equal({True, True, True, True, True}, fields.Select(Function(c) c.Enabled))
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowAndHideThePassword()
        WithForm(
            Sub(form)
                Click(form, form.TabPage5, form.Hide1)
                Assert.False(form.PASS1.UseSystemPasswordChar)
                Assert.Equal("Hide", form.Hide1.Text)
                form.Hide1.PerformClick()
                Assert.True(form.PASS1.UseSystemPasswordChar)
                Assert.Equal("Show", form.Hide1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveSendsSettingsOfEveryTabAndTheBoxKeepsThem()
        ' These outlive the first form so the second one, which loads the box's stored settings on
        ' connecting, can be checked against what was saved.
        Dim pl2 As Boolean, brightness As Integer, ssid As String
        WithForm(
            Sub(form)
                form.NO2.Checked = Not form.NO2.Checked
                ' Wraps within ten entries: index 9 becomes 0.
                form.Brt1.SelectedIndex = (form.Brt1.SelectedIndex + 1) Mod 10
                form.SSID1.Text &= "x"
                pl2 = form.NO2.Checked : brightness = form.Brt1.SelectedIndex : ssid = form.SSID1.Text
                Dim sent = SentOnSave(form)
                ' STORE:1 must be the next-to-last line of the save.
                Assert.Equal("STORE:1", sent(sent.Length - 2))
                Assert.Contains("BR:" & brightness, sent)
            End Sub)
        WithForm(
            Sub(form)
                Assert.Equal(pl2, form.NO2.Checked)
                Assert.Equal(brightness, form.Brt1.SelectedIndex)
                Assert.Equal(ssid, form.SSID1.Text)
            End Sub)
    End Sub
End Class
