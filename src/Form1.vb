' Configures a serial-attached box from a Windows form. Picking a port sends init:1, waits, then
' reads the box's KEY:value reply lines into the string fields and mirrors them onto the controls.
' Each control's change handler writes its value back into the matching field and enables Button2,
' whose enabled state doubles as the unsaved-changes flag checked when closing. Saving sends one
' KEY:value line per setting followed by STORE:1, and the update button sends FWUPD:1. Both then
' wait two seconds, close the port and close the form. Option Compare Text makes every string
' comparison here case-insensitive, including the key match in ParseSerialData.
Option Compare Text
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Threading
Imports System.Security.Principal


Public Class Form1
    ''' <summary>
    ''' Human-readable summary of the core settings, built on save and appended to Write1. The bytes
    ''' sent to the box are the separate WriteLine calls, not this string.
    ''' </summary>
    Public message As String
    Public Sermess As String
    Public Cport As String
    Public IPADD As String
    ''' <summary>
    ''' Mode1 through Bright1 hold each setting as the text sent after its key, e.g. Mode1 "0" goes
    ''' out as MM:0. Handlers assign integers such as Mode1 = 1, which late binding stores as "1".
    ''' </summary>
    Public Mode1 As String
    Public Multi1 As String
    Public Telc1 As String
    Public Mast1 As String
    Public BoxIP As String
    Public UserColor As String
    Public Col1 As String
    Public Col2 As String
    Public Bright1 As String
    ' The N/C boxes start unticked, so the PL values start as "0" until the box sends its own.
    Public Pol1 As String = "0"
    Public Pol2 As String = "0"
    Public Pol3 As String = "0"
    Public Pol4 As String = "0"
    Public SerMod As Boolean
    Public SerMul As Boolean
    Public SerTel As Boolean
    ''' <summary>
    ''' Last MsgBox return value. It is only tested, right after the call, in Button1_Click.
    ''' </summary>
    Public Result As Integer
    ''' <summary>
    ''' One port object is shared by every handler. Each opens it if needed and several close it, so
    ''' no method can assume it is still open from an earlier call.
    ''' </summary>
    Public WithEvents SerialPort1 As New System.IO.Ports.SerialPort
    Private dwResult As Integer
    Private dwMaxClient As UInt32 = 2
    Private dwCurVersion As UInt32
    Private hClient As IntPtr
    Private pIfList As IntPtr


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Writesleep As New TimeSpan(0, 0, 2)
        message = "MM:" & Mode1 & vbNewLine & "IM:" & Multi1 & vbNewLine & "BR:" & Bright1 & vbNewLine & "MC:" & Col1 & vbNewLine & _
        "TC:" & Telc1 & vbNewLine & "PL1:" & Pol1 & vbNewLine & "PL2:" & Pol2 & vbNewLine & "PL3:" & Pol3 & vbNewLine & _
        "PL4:" & Pol4 & vbNewLine & "OC:" & Col2 & vbNewLine & "MS:" & Mast1 & vbNewLine & "IP:" & BoxIP & vbNewLine
        Try
            ' Opening inside the Try means a missing or busy port lands in the Catch below.
            If SerialPort1.IsOpen = False Then SerialPort1.Open()
            Sermess = message
            SerialPort1.WriteTimeout = 5000

            ToolStripStatusLabel1.Text = "Writing setup to box!"
            SerialPort1.WriteLine("MM:" & Mode1)
            SerialPort1.WriteLine("IM:" & Multi1)
            SerialPort1.WriteLine("BR:" & Bright1)
            ' MC and OC send the combo boxes' current text rather than Col1 and Col2, which only
            ' the summary in message uses.
            SerialPort1.WriteLine("MC:" & Mcol1.Text)
            SerialPort1.WriteLine("TC:" & Telc1)
            SerialPort1.WriteLine("PL1:" & Pol1)
            SerialPort1.WriteLine("PL2:" & Pol2)
            SerialPort1.WriteLine("PL3:" & Pol3)
            SerialPort1.WriteLine("PL4:" & Pol4)
            SerialPort1.WriteLine("OC:" & MicOpenClr.Text)
            SerialPort1.WriteLine("MS:" & Mast1)
            SerialPort1.WriteLine("IP:" & BoxIP)
            ' Network and user-colour lines are written even when Alone mode has disabled their
            ' controls, so the box receives whatever text they hold.
            SerialPort1.WriteLine("SSID:" & SSID1.Text)
            SerialPort1.WriteLine("PASS:" & PASS1.Text)
            SerialPort1.WriteLine("SADDR:" & ServerIP.Text)
            SerialPort1.WriteLine("UCOL:" & Colorbox.Text)

            ' STORE:1 is written last, after every setting line. The empty WriteLine then sends a
            ' bare newline.
            SerialPort1.WriteLine("STORE:1")
            SerialPort1.WriteLine("")
        Catch ex As Exception
            Sermess = "Error: Serial Port read timed out."
            Result = MsgBox("No available comport found Button2_Click" & ex.Message, MsgBoxStyle.Critical, "ERROR")
            SerialPort1.Close()
            ' The settings were not written: they stay unsaved and the form stays open.
            Exit Sub
        End Try

        Write1.Text = Write1.Text & vbNewLine & message
        ' Disabling Button2 marks the settings as saved. Button1_Click reads this to choose its
        ' prompt.
        Button2.Enabled = False
        ' The two-second pause lets queued bytes leave before DiscardOutBuffer drops anything
        ' still pending.
        Thread.Sleep(Writesleep)
        SerialPort1.DiscardOutBuffer()
        ToolStripStatusLabel1.Text = "Writing finished!"
        SerialPort1.Close()
        ActiveForm.Close()

    End Sub

    Private Sub Telco1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telco1.CheckedChanged
        ' Telc1 is assigned an Integer and stored as the string "1" or "0", which the read code
        ' later compares against.
        If Telco1.Checked Then Telc1 = 1 Else Telc1 = 0
        Button2.Enabled = True
    End Sub

    Private Sub Mcol1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mcol1.SelectedIndexChanged

        ' When a read sets Mcol1.SelectedItem to a different entry, this handler runs again and
        ' marks the settings unsaved.
        Col1 = Mcol1.SelectedItem
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Close button. It first sends STORE:1 on whatever port can be opened, then uses
    ''' Button2.Enabled to choose between a Yes/No/Cancel save prompt and a plain stop confirmation.
    ''' Each step swallows its own exception into the status bar, so the prompt is still reached.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' --- Ensure the port is open before operating ---
            If Not SerialPort1.IsOpen Then
                Try
                    SerialPort1.Open()
                Catch ex As Exception
                    ToolStripStatusLabel1.Text = "Warning: cannot open serial port: " & ex.Message
                    ' continue anyway
                End Try
            End If

            ' --- Try to STORE settings (only if port is open) ---
            Try
                If SerialPort1.IsOpen Then
                    SerialPort1.WriteLine("STORE:1")
                    SerialPort1.WriteLine("")
                Else
                    ToolStripStatusLabel1.Text = "STORE command skipped: port not open"
                End If
            Catch ex As Exception
                ToolStripStatusLabel1.Text = "Warning writing STORE: " & ex.Message
                ' continue - we'll still prompt the user
            End Try

            ' --- Ask about unsaved changes or closing ---
            If Button2.Enabled = True Then
                Result = MsgBox("Settings are not saved, Save Settings?", MsgBoxStyle.YesNoCancel, "End program")

                If Result = MsgBoxResult.Yes Then
                    ' Yes: save via Button2_Click
                    Try
                        ' Button2_Click closes the port and the form itself once the settings are
                        ' written, so this branch needs no close of its own.
                        Button2_Click(Button2, Nothing)
                    Catch ex As Exception
                        ' Button2_Click handles write failures itself (message, port closed, form
                        ' left open), so only errors from its later steps reach this Catch.
                        ToolStripStatusLabel1.Text = "Error saving settings: " & ex.Message
                    End Try

                ElseIf Result = MsgBoxResult.No Then
                    ' No: don't save — just close port and the form
                    Try
                        If SerialPort1.IsOpen Then SerialPort1.Close()
                    Catch ex As Exception
                        ToolStripStatusLabel1.Text = "Error closing port: " & ex.Message
                    End Try
                    Try
                        Me.Close()
                    Catch ex As Exception
                        ToolStripStatusLabel1.Text = "Error closing form: " & ex.Message
                    End Try

                Else
                    ' Cancel: do nothing
                End If

            ElseIf Button2.Enabled = False Then
                ' With nothing unsaved only a Yes/No confirmation is shown, and No keeps the port
                ' as it is.
                Result = MsgBox("Really stop ?", MsgBoxStyle.YesNo, "End program")

                If Result = MsgBoxResult.Yes Then
                    Try
                        If SerialPort1.IsOpen Then SerialPort1.Close()
                    Catch ex As Exception
                        ToolStripStatusLabel1.Text = "Error closing port: " & ex.Message
                    End Try
                    Try
                        Me.Close()
                    Catch ex As Exception
                        ToolStripStatusLabel1.Text = "Error closing form: " & ex.Message
                    End Try
                Else
                    ' No: do nothing
                End If
            End If

        Catch ex As Exception
            ' Last resort: show the message in the status bar and swallow the exception
            Try
                ToolStripStatusLabel1.Text = "Unhandled error (Button1_Click): " & ex.Message
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Waits two seconds for the reply to arrive, then drains complete lines from the port, parses
    ''' them into the fields and pushes the field values onto the controls. Initialize calls it
    ''' directly after sending init:1.
    ''' </summary>
    Private Sub BtnRd_Click(sender As System.Object, e As System.EventArgs) Handles BtnRd.Click
        Dim Readsleep As New TimeSpan(0, 0, 2)
        Thread.Sleep(Readsleep)

        ' Ensure port is open

        If SerialPort1.IsOpen = False Then SerialPort1.Open()

        ' More than one byte must be waiting. With a single byte, parsing is skipped, but the
        ' controls below are still refreshed from the current fields.
        If SerialPort1.BytesToRead > 1 Then
            ' Read all available lines into a list
            Dim lines As New List(Of String)
            Try
                SerialPort1.ReadTimeout = 5000
                ToolStripStatusLabel1.Text = "Reading from box!"
                ' The loop runs while bytes remain. If the last line has no newline yet, ReadLine
                ' waits up to the 5 s ReadTimeout and then throws into the Catch.
                While SerialPort1.BytesToRead > 0
                    lines.Add(SerialPort1.ReadLine())
                End While
                ' Parse the serial data
                ParseSerialData(lines)
            Catch ex As Exception
                Result = MsgBox("No available comport found (Btnrd_Click)" & ex.Message, MsgBoxStyle.Critical, "ERROR")
                SerialPort1.Close()
                ' The lines read before the failure are still applied.
                ParseSerialData(lines)
            End Try
        End If
        ' Mast1 "0", "1" and "2" select Master, Slave and Alone. Any other value, including one
        ' ending in CR, leaves the radio buttons untouched. Each Checked change runs that button's
        ' handler, which sets Mast1 and enables Button2.
        If Mast1 = "0" Then
            Master1.Checked = True
            Slave1.Checked = False
            Alone1.Checked = False
            BoxNR.Enabled = False
        ElseIf Mast1 = "1" Then
            Master1.Checked = False
            Slave1.Checked = True
            Alone1.Checked = False
            BoxNR.Enabled = True : BoxNR.SelectedItem = BoxIP
        ElseIf Mast1 = "2" Then
            Master1.Checked = False
            Slave1.Checked = False
            Alone1.Checked = True
            BoxNR.Enabled = False
        End If

        If Mode1 = "0" Then
            Inp1.Checked = True : Mid1.Checked = False
        ElseIf Mode1 = "1" Then
            Inp1.Checked = False : Mid1.Checked = True
        End If

        If Multi1 = "0" Then
            Sm1.Checked = True : Mm1.Checked = False
        ElseIf Multi1 = "1" Then
            Sm1.Checked = False : Mm1.Checked = True
        End If

        ' Bright1 is converted to an index by late binding. A non-numeric or out-of-range value
        ' throws here, outside any Try.
        Brt1.SelectedIndex = Bright1
        Mcol1.SelectedItem = Col1
        MicOpenClr.SelectedItem = Col2


        ' "1" and "0" convert to True and False. A box whose state changes runs its handler, which
        ' rewrites the PL field and enables Button2.
        NO1.Checked = Pol1
        NO2.Checked = Pol2
        NO3.Checked = Pol3
        NO4.Checked = Pol4
        BoxNR.SelectedItem = BoxIP

        If Telc1 = "0" Then
            Telco1.Checked = False
        ElseIf Telc1 = "1" Then
            Telco1.Checked = True
        End If

        ' Leftover input is dropped so the next read starts on a fresh reply; a failed read has
        ' closed the port already.
        If SerialPort1.IsOpen Then SerialPort1.DiscardInBuffer()

    End Sub

    ''' <summary>
    ''' Same read-and-refresh sequence as BtnRd_Click, except that it reads when even one byte is
    ''' waiting, selects BoxNR's item before enabling it, and leaves the input buffer as it is.
    ''' </summary>
    Private Sub Write_after_read()

        Dim Readsleep As New TimeSpan(0, 0, 2)
        Thread.Sleep(Readsleep)

        ' Ensure port is open
        If SerialPort1.IsOpen = False Then SerialPort1.Open()

        If SerialPort1.BytesToRead > 0 Then
            ' Read all available lines into a list
            Dim lines As New List(Of String)
            Try
                SerialPort1.ReadTimeout = 5000
                ToolStripStatusLabel1.Text = "Reading from box!"
                While SerialPort1.BytesToRead > 0
                    lines.Add(SerialPort1.ReadLine())
                End While
                ' Parse the serial data
                ParseSerialData(lines)
            Catch ex As Exception
                Result = MsgBox("No available comport found (Btnrd_Click)" & ex.Message, MsgBoxStyle.Critical, "ERROR")
                SerialPort1.Close()
                ParseSerialData(lines)
            End Try

        End If
        If Mast1 = "0" Then
            Master1.Checked = True
            Slave1.Checked = False
            Alone1.Checked = False
            BoxNR.Enabled = False
        ElseIf Mast1 = "1" Then
            Master1.Checked = False
            Slave1.Checked = True
            Alone1.Checked = False
            BoxNR.SelectedItem = BoxIP
            BoxNR.Enabled = True
        ElseIf Mast1 = "2" Then
            Master1.Checked = False
            Slave1.Checked = False
            Alone1.Checked = True
            BoxNR.Enabled = False
        End If

        If Mode1 = "0" Then
            Inp1.Checked = True : Mid1.Checked = False
        ElseIf Mode1 = "1" Then
            Inp1.Checked = False : Mid1.Checked = True
        End If

        If Multi1 = "0" Then
            Sm1.Checked = True : Mm1.Checked = False
        ElseIf Multi1 = "1" Then
            Sm1.Checked = False : Mm1.Checked = True
        End If

        Brt1.SelectedIndex = Bright1
        Mcol1.SelectedItem = Col1
        MicOpenClr.SelectedItem = Col2


        NO1.Checked = Pol1
        NO2.Checked = Pol2
        NO3.Checked = Pol3
        NO4.Checked = Pol4
        BoxNR.SelectedItem = BoxIP

        ' Both statements after Then are conditional. For "0" the box is unticked and the method
        ' ends; for "1" the next line ticks it.
        If Telc1 = "0" Then Telco1.Checked = False : Exit Sub
        If Telc1 = "1" Then Telco1.Checked = True


    End Sub


    Private Sub Brt1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Brt1.SelectedIndexChanged
        ' The index is stored, not the item text, so BR carries the list position, e.g. BR:0 for
        ' the first entry.
        Bright1 = Brt1.SelectedIndex
        Button2.Enabled = True
    End Sub

    Private Sub Portlst1_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Portlst1.SelectedIndexChanged
        ' Initialize reads Portlst1.SelectedItem itself and overwrites Cport. BtnRd is disabled
        ' only after the connect-and-read has returned.
        Cport = Portlst1.Text
        Initialize()
        BtnRd.Enabled = False
    End Sub

    Private Sub NO2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NO2.CheckedChanged
        ' NO1 to NO4 follow one pattern: ticked sends PLn:1, unticked PLn:0.
        If NO2.Checked = False Then Pol2 = "0" Else Pol2 = "1"
        Button2.Enabled = True
    End Sub

    Private Sub NO3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NO3.CheckedChanged
        If NO3.Checked = False Then Pol3 = "0" Else Pol3 = "1"
        Button2.Enabled = True
    End Sub

    Private Sub Slave1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slave1.CheckedChanged
        ' Slave sets Mast1 to "1" and enables the box list and all network fields. Unticking the
        ' other two radios runs their handlers, but they act only when their own button is
        ' checked.
        If Slave1.Checked Then Master1.Checked = False : Alone1.Checked = False : BoxNR.Enabled = True : Mast1 = 1 : PASS1.Enabled = True : SSID1.Enabled = True : Hide1.Enabled = True : ServerIP.Enabled = True
        Button2.Enabled = True
    End Sub


    Private Sub MicOpenClr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MicOpenClr.SelectedIndexChanged
        Col2 = MicOpenClr.SelectedItem
        Button2.Enabled = True
    End Sub

    Private Sub Master1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Master1.CheckedChanged

        ' Master sets Mast1 to "0". The Wi-Fi credentials stay editable, but the server address
        ' and box list are disabled.
        If Master1.Checked Then Slave1.Checked = False : Alone1.Checked = False : BoxNR.Enabled = False : Mast1 = 0 : PASS1.Enabled = True : SSID1.Enabled = True : Hide1.Enabled = True : ServerIP.Enabled = False
        Button2.Enabled = True
    End Sub

    Private Sub Colorbox_TextChanged(sender As Object, e As EventArgs) Handles Colorbox.TextChanged
        Try
            ' Runs on every keystroke and whenever a read or the picker sets the text. "255,
            ' 128,0" splits into three parts, trims to 255/128/0 and colours uColor, while a
            ' half-typed "255," gives two parts and shows the format message. Typing here does not
            ' enable Button2.
            Dim rgbValues = Colorbox.Text.Split(","c) ' Split by commas to get R, G, B values

            If rgbValues.Length = 3 Then
                Dim red = Convert.ToInt32(rgbValues(0).Trim())
                Dim green = Convert.ToInt32(rgbValues(1).Trim())
                Dim blue = Convert.ToInt32(rgbValues(2).Trim())

                ' FromArgb throws for any component outside 0-255, which lands in the Catch.
                uColor.BackColor = Color.FromArgb(red, green, blue) ' Set the background color
            Else
                MessageBox.Show("Invalid RGB format! Use: R,G,B")
            End If
        Catch ex As Exception
            MessageBox.Show("Error processing color. Ensure format is R,G,B with values between 0-255.")
        End Try
    End Sub

    Private Sub ColorPick_Click(sender As Object, e As EventArgs) Handles ColorPick.Click
        If pickColor.ShowDialog() = DialogResult.OK Then
            ' The picked colour is written as R,G,B, which raises Colorbox_TextChanged and updates
            ' the preview.
            Colorbox.Text = pickColor.Color.R & "," & pickColor.Color.G & "," & pickColor.Color.B
            Button2.Enabled = True
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Sends FWUPD:1 and a blank line, then follows the same two-second wait, buffer discard and
    ''' close as saving. message is rebuilt and copied to Sermess, but only FWUPD:1 is written.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        Dim updateSleep As New TimeSpan(0, 0, 2)
        message = "MM:" & Mode1 & vbNewLine & "IM:" & Multi1 & vbNewLine & "BR:" & Bright1 & vbNewLine & "MC:" & Col1 & vbNewLine & _
        "TC:" & Telc1 & vbNewLine & "PL1:" & Pol1 & vbNewLine & "PL2:" & Pol2 & vbNewLine & "PL3:" & Pol3 & vbNewLine & _
        "PL4:" & Pol4 & vbNewLine & "OC:" & Col2 & vbNewLine & "MS:" & Mast1 & vbNewLine & "IP:" & BoxIP & vbNewLine
        Try
            If SerialPort1.IsOpen = False Then SerialPort1.Open()
            Sermess = message
            SerialPort1.WriteTimeout = 5000

            ToolStripStatusLabel1.Text = "Setting Update mode!"
            SerialPort1.WriteLine("FWUPD:1")

            SerialPort1.WriteLine("")
        Catch ex As Exception
            Sermess = "Error: Serial Port read timed out."
            Result = MsgBox("No available comport found Button2_Click" & ex.Message, MsgBoxStyle.Critical, "ERROR")
            SerialPort1.Close()
            ' The box is not in update mode, so the form stays open.
            Exit Sub
        End Try


        Thread.Sleep(updateSleep)
        SerialPort1.DiscardOutBuffer()
        ToolStripStatusLabel1.Text = "Writing finished!"
        SerialPort1.Close()
        ActiveForm.Close()
    End Sub

    Private Sub Hide1_Click(sender As Object, e As EventArgs) Handles Hide1.Click
        ' UseSystemPasswordChar masks PASS1's characters. The button text names what the next
        ' click will do.
        If PASS1.UseSystemPasswordChar = True Then

            PASS1.UseSystemPasswordChar = False
            Hide1.Text = "Hide"
        Else

            PASS1.UseSystemPasswordChar = True
            Hide1.Text = "Show"
        End If
    End Sub

    Private Sub NO4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NO4.CheckedChanged

        If NO4.Checked = False Then Pol4 = "0" Else Pol4 = "1"
        Button2.Enabled = True

    End Sub

    Private Sub Sgm2_CheckedChanged(sender As Object, e As EventArgs) Handles Sgm2.CheckedChanged
        ' Sgm2/MM2 mirror Sm1/Mm1. Checking one button checks its twin, whose handler finds its
        ' partner already set, so the chain stops after one step.
        If Sgm2.Checked Then Mm1.Checked = False : Sm1.Checked = True : MM2.Checked = False : Multi1 = 0
        Button2.Enabled = True
    End Sub

    Private Sub MM2_CheckedChanged(sender As Object, e As EventArgs) Handles MM2.CheckedChanged
        If MM2.Checked Then Sm1.Checked = False : Sgm2.Checked = False : Mm1.Checked = True : Multi1 = 1
        Button2.Enabled = True
    End Sub

    Private Sub NO1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NO1.CheckedChanged
        If NO1.Checked = False Then Pol1 = "0" Else Pol1 = "1"
        Button2.Enabled = True
    End Sub

    Private Sub Inp1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inp1.CheckedChanged
        ' Inp1 and Mid1 are exclusive: Inp1 sends MM:0 and Mid1 sends MM:1.
        If Inp1.Checked Then Mid1.Checked = False : Mode1 = 0
        Button2.Enabled = True
    End Sub

    Private Sub Mid1_CheckedChanged(sender As Object, e As EventArgs) Handles Mid1.CheckedChanged
        If Mid1.Checked Then Inp1.Checked = False : Mode1 = 1
        Button2.Enabled = True
    End Sub

    Private Sub Sm1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sm1.CheckedChanged
        If Sm1.Checked Then Mm1.Checked = False : MM2.Checked = False : Sgm2.Checked = True : Multi1 = 0
        Button2.Enabled = True
    End Sub

    Private Sub Mm1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mm1.CheckedChanged
        If Mm1.Checked Then Sm1.Checked = False : Sgm2.Checked = False : MM2.Checked = True : Multi1 = 1
        Button2.Enabled = True
    End Sub

    Private Sub Portlst1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Portlst1.DoubleClick

        ' Double-click reopens the port under the chosen name, flushes its input and clears the
        ' unsaved flag. Initialize then closes it again to apply 9600 baud and DTR before sending
        ' init:1.
        If SerialPort1.IsOpen = True Then SerialPort1.Close()
        Cport = Portlst1.SelectedItem
        Button2.Enabled = False
        SerialPort1.PortName = Cport
        SerialPort1.Open()
        SerialPort1.DiscardInBuffer()
        Initialize()

    End Sub
    ''' <summary>
    ''' Sets up the selected port at 9600 baud with DTR on and 5 s timeouts, writes init:1, waits
    ''' two seconds and discards unsent output, then reads the reply via BtnRd_Click. The port is
    ''' closed first because PortName cannot change while it is open.
    ''' </summary>
    Private Sub Initialize()
        ' Ensure the port is closed before setting parameters
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If

        ' Set port parameters
        Cport = Portlst1.SelectedItem
        SerialPort1.PortName = Cport
        SerialPort1.BaudRate = 9600
        SerialPort1.DtrEnable = True
        SerialPort1.ReadTimeout = 5000  ' Set timeout to 5 seconds
        SerialPort1.WriteTimeout = 5000 ' Set write timeout to 5 seconds

        Dim sleepDuration As New TimeSpan(0, 0, 2)

        ' Write the initialization message
        message = "init:1"

        Try
            ' Ensure the port is open for writing
            If Not SerialPort1.IsOpen Then
                SerialPort1.Open()
            End If

            ToolStripStatusLabel1.Text = "Initializing"
            SerialPort1.WriteLine(message)
            ToolStripStatusLabel1.Text = "OnAir box found at: " & Cport
        Catch ex As Exception
            Result = MsgBox("(initialize) " & ex.Message, MsgBoxStyle.Critical, "ERROR")
            ' No box was reached on this port, so there is nothing to read.
            Exit Sub
        End Try

        ' Update the status and discard output buffer once init:1 has had time to leave
        ToolStripStatusLabel1.Text = "OnAir box found at: " & Cport
        Thread.Sleep(sleepDuration)
        SerialPort1.DiscardOutBuffer()

        ' The sender passed here does not matter, because BtnRd_Click ignores its arguments.
        BtnRd_Click(Button1, Nothing)

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ticking the defaults runs their handlers, so Mode1 and Multi1 start as "0" and Button2
        ' starts enabled.
        Inp1.Checked = True
        Sm1.Checked = True
        Portlst1.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        Try
            ' Selecting the last listed port raises Portlst1_Selected, so the form connects and
            ' reads from that port during load.
            Portlst1.SelectedIndex = Portlst1.Items.Count - 1
        Catch ex As Exception
            Result = MsgBox("(formload) " & ex.Message, MsgBoxStyle.Critical, "ERROR")
            SerialPort1.Close()
        End Try

    End Sub


    Private Sub Alone1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alone1.CheckedChanged
        ' Alone sets Mast1 to "2" and disables the box list and all network fields.
        If Alone1.Checked Then Master1.Checked = False : Slave1.Checked = False : BoxNR.Enabled = False : Mast1 = 2 : PASS1.Enabled = False : SSID1.Enabled = False : Hide1.Enabled = False : ServerIP.Enabled = False
        Button2.Enabled = True
    End Sub

    Private Sub BoxNR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoxNR.SelectedIndexChanged
        ' Both BoxNR handlers set BoxIP from the same selection, but only the value-changed one
        ' marks the settings unsaved.
        BoxIP = BoxNR.SelectedItem
    End Sub

    Private Sub BoxNR_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoxNR.SelectedValueChanged
        BoxIP = BoxNR.SelectedItem
        Button2.Enabled = True
    End Sub

    ' Parse the serial data and assign values to variables
    Private Sub ParseSerialData(lines As List(Of String))
        ' Keys not listed below are ignored. ADDR fills ADDR1 on read, but Button2_Click does not
        ' write it back.
        For Each line As String In lines
            ' The line is split at its first colon only, so the value is the rest of the line:
            ' "PASS:ab:cd" yields "ab:cd". Lines without a colon are skipped. If the box ends lines
            ' with CR LF, the CR stays on the value because ReadLine stops only at the newline.
            Dim parts As String() = line.Split({":"c}, 2)
            If parts.Length > 1 Then
                ' Under Option Compare Text the keys match in any case, so "mm:1" sets Mode1 too.
                Select Case parts(0)
                    Case "MM"
                        Mode1 = parts(1)
                    Case "IM"
                        Multi1 = parts(1)
                    Case "BR"
                        Bright1 = parts(1)
                    Case "MC"
                        Col1 = parts(1)
                    Case "TC"
                        Telc1 = parts(1)
                    Case "PL1"
                        Pol1 = parts(1)
                    Case "PL2"
                        Pol2 = parts(1)
                    Case "PL3"
                        Pol3 = parts(1)
                    Case "PL4"
                        Pol4 = parts(1)
                    Case "OC"
                        Col2 = parts(1)
                    Case "MS"
                        Mast1 = parts(1)
                    Case "IP"
                        BoxIP = parts(1)
                    Case "SSID"
                        SSID1.Text = parts(1)
                    Case "PASS"
                        PASS1.Text = parts(1)
                    Case "ADDR"
                        ADDR1.Text = parts(1)
                    Case "SADDR"
                        ServerIP.Text = parts(1)
                    Case "UCOL"
                        Colorbox.Text = parts(1)


                End Select
            End If
            ' Both colour combos are re-selected after every line, so their selection follows Col1
            ' and Col2 once MC or OC arrives. The status bar ends up showing the last line read.
            Mcol1.SelectedItem = Col1
            MicOpenClr.SelectedItem = Col2
            ToolStripStatusLabel1.Text = line ' Display the serial data in the status bar
        Next
    End Sub

End Class
