''' <summary>
''' Form1 is created but never shown, so Load never connects and lines go straight into its private
''' parser; an armed answer closes any message the parser shows.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub KeysMatchInAnyCaseValuesRunToTheLineEndAndLinesWithoutAColonAreSkipped()
        Dim form As New Form1()
        Parse(form, "mm:1", "Pass:ab:cd", "ssid:net", "SSID")
        Assert.Equal("1", form.Mode1)
        Assert.Equal("ab:cd", form.PASS1.Text)
        Assert.Equal("net", form.SSID1.Text)
        form.Dispose()
    End Sub

    <Theory>
    <InlineData("1,2", "Invalid RGB format! Use: R,G,B")>
    <InlineData("300,0,0", "Error processing color. Ensure format is R,G,B with values between 0-255.")>
    Public Sub MalformedUserColourShowsAMessage(value As String, message As String)
        Dim form As New Form1()
        Dim dialog As New DialogAnswer("OK")
        ' Two parts fail the format check; three parts with 300 pass it and fail the 0-255 range.
        Parse(form, "UCOL:" & value)
        Assert.Equal(message, dialog.Message)
        form.Dispose()
    End Sub
End Class
