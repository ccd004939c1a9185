' The jobs of the program (../shared/JOBS.md) through its form as the program shows it, the test
' playing the LRD/N on the device's end of the serial link that tests/run.sh makes.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Shared, so the test's end of the link is opened once and stays open for every test, each of
    ''' which gets a new FormTests. SerialPort's defaults of 9600 baud, 8 data bits, no parity and
    ''' one stop bit match the settings the stub device opens with, and its default line ending is a
    ''' line feed.
    ''' </summary>
    Private Shared ReadOnly Device As New SerialPort(Environment.GetEnvironmentVariable("LRD3_DEVICE_PORT"))
    ''' <summary>
    ''' A new form for each test, so no field values or event handlers carry over from one test to
    ''' the next.
    ''' </summary>
    Private ReadOnly Form As New LRD3_Parametrierung_1_3
    ''' <summary>
    ''' Clock_Tick fills both lists on the form's thread while Shown reads Texts from a script's
    ''' task, which is why both take the lock on Texts.
    ''' </summary>
    Private ReadOnly Captions As New List(Of String)
    Private ReadOnly Texts As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread from the message loop, which a modal message
    ''' box keeps pumping, so Clock_Tick runs while the form waits on its box.
    ''' </summary>
    Private WithEvents Clock As New Windows.Forms.Timer With {.Interval = 50}

    Public Sub New()
        ' The port is shared, so only the first test opens it. The 10 s read timeout turns a line
        ' the form never sends into a TimeoutException in the script rather than a hang.
        If Not Device.IsOpen Then
            Device.ReadTimeout = 10000
            Device.Open()
        End If
        ' The clock runs before the form is shown, so a box that the form raises while it loads is
        ' also closed and recorded.
        Clock.Start()
        Form.Show()
        ' Throws away whatever an earlier test's form left unread on the device end, so each
        ' script's first ReadLine sees only this test's lines.
        Device.DiscardInBuffer()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test that ends with Exit_ leaves the form disposed, so Close is called only on a live
        ' one.
        If Not Form.IsDisposed Then Form.Close()
        Clock.Stop()
    End Sub

    ' Closes each message box that the form shows, keeping its caption and text for the asserts.
    ' Cancel ends the output at a time-out, so that a reading that is lost cannot hang a test.
    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        ' ToArray takes a snapshot, since closing a box removes it from OpenForms while the loop
        ' runs.
        For Each Box As Form In Application.OpenForms.OfType(Of Form).ToArray()
            ' Only forms whose type is named MessageBoxForm are taken as message boxes, and the
            ' form under test is left open.
            If Box.GetType().Name = "MessageBoxForm" Then
                SyncLock Texts
                    Captions.Add(Box.Text)
                    ' The box's text is read by reflection from its non-public field msgbox_text,
                    ' and the caption is the box's own Text.
                    Texts.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                End SyncLock
                ' Setting DialogResult on a modal form closes it, so the call that showed the box
                ' returns Cancel.
                Box.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ''' <summary>
    ''' Matches a whole text exactly, so a box whose text only contains the sought one does not
    ''' count.
    ''' </summary>
    Private Function Shown(ByVal Text As String) As Boolean
        SyncLock Texts
            Return Texts.Contains(Text)
        End SyncLock
    End Function

    ' The device answers once the line has come in, as at 9600 baud, not before the form listens.
    Private Shared Sub Reply(ByVal ParamArray Lines() As String)
        Thread.Sleep(100)
        For Each Line As String In Lines
            Device.WriteLine(Line)
        Next
    End Sub

    ' Presses Button (Read or New device), the device answering "141014" with Lines.
    Private Sub Handshake(ByVal Button As Button, ByVal ParamArray Lines() As String)
        Dim Script As Task = Task.Run(Sub()
                                          ' An assertion that fails on this thread is rethrown by
                                          ' Script.Wait, so a wrong first line still fails the
                                          ' test. With no Lines the device stays silent and the
                                          ' form runs into its own time-out.
                                          Assert.Equal("141014", Device.ReadLine())
                                          If Lines.Length > 0 Then Reply(Lines)
                                      End Sub)
        ' PerformClick runs the click on the test thread, which is why the device side has to be a
        ' task that is already waiting on the link.
        Button.PerformClick()
        Script.Wait()
    End Sub

    ' Presses Send; the device answers Status and then streams Readings, one right after the other,
    ' until as many lines stand in Messwert and Finish is pressed. Returns the seven lines that the
    ' form sent.
    Private Function Send(ByVal Status As String, ByVal Finish As Button, ByVal ParamArray Readings() As String) As String()
        Dim Sent(6) As String
        Dim Script As Task = Task.Run(Sub()
                                          ' Exactly seven lines are read, one for each parameter
                                          ' the form sends, and a missing one ends the task at the
                                          ' 10 s read timeout.
                                          For Index As Integer = 0 To 6
                                              Sent(Index) = Device.ReadLine()
                                          Next
                                          Reply(Status)
                                          While Not Shown("Um Ausgabewerte zu erhalten bitte den Digitaleingang, Leitung Nr.: 3 auf +24V/DC legen")
                                              Thread.Sleep(50)
                                          End While
                                          Thread.Sleep(400)
                                          ' Readings are written back to back, unlike the stub
                                          ' device, which repeats its readings about three a
                                          ' second.
                                          For Each Reading As String In Readings
                                              Device.WriteLine(Reading)
                                          Next
                                      End Sub)
        ' Messwert gets one line for each reading, so once its line count equals the number of
        ' readings the output is ended with Finish. With no Readings this does not fire, and the
        ' output ends at the form's time-out. The handler stays on the form, which lives for this
        ' test only.
        AddHandler Form.Messwert.TextChanged, Sub()
                                                   If Output().Length = Readings.Length Then Finish.PerformClick()
                                               End Sub
        ' Button2 is Send, and Script.Wait then brings out any failure on the device side.
        Form.Button2.PerformClick()
        Script.Wait()
        Return Sent
    End Function

    ' The lines of Messwert, newest first.
    Private Function Output() As String()
        ' RemoveEmptyEntries drops the empty piece after a trailing line break, so an empty
        ' Messwert gives no lines at all.
        Return Form.Messwert.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' readlink returns the byte count of the link's target, with no terminating zero, or -1 on
    ''' failure.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function readlink(ByVal Path As String, ByVal Buffer As Byte(), ByVal Size As Integer) As Integer
    End Function

    Private Shared Function LinkTarget(ByVal Path As String) As String
        Dim Buffer(255) As Byte
        ' Math.Max turns a failure's -1 into an empty string, and a target longer than 256 bytes
        ' is cut short.
        Return Text.Encoding.ASCII.GetString(Buffer, 0, Math.Max(0, readlink(Path, Buffer, Buffer.Length)))
    End Function

    ' Whether this process holds the program's end of the link open.
    Private Shared Function PortOpen() As Boolean
        ' The form's port is reached through /dev/ttyACM0, a link whose target is compared with
        ' the target of each open handle.
        Dim Port As String = LinkTarget("/dev/ttyACM0")
        ' Each entry in /proc/self/fd links to what that handle has open. Device is open in this
        ' process too, but on the other end of the link, so it does not match.
        Return Directory.GetFiles("/proc/self/fd").Any(Function(Handle) LinkTarget(Handle) = Port)
    End Function

    Private Shared Sub KeyPress(ByVal Control As Control, ByVal Typed As Char, ByVal Expected As Char)
        Dim Args As New KeyPressEventArgs(Typed)
        ' OnKeyPress is protected, so it is called by reflection. It raises KeyPress to the form's
        ' handlers, which may replace KeyChar, and ChrW(0) as Expected means the key was
        ' swallowed.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {Args})
        Assert.Equal(Expected, Args.KeyChar)
    End Sub

    <Fact>
    Public Sub Start_lists_the_ports_sorted_and_opens_the_first()
        ' The combo box must hold the port names in sorted order, and in this environment the
        ' first of them is /dev/ttyACM0.
        Dim Ports As String() = SerialPort.GetPortNames()
        Array.Sort(Ports)
        Assert.Equal(Ports, Form.cmbPorts.Items.Cast(Of String)())
        Assert.Equal("/dev/ttyACM0", Form.cmbPorts.SelectedItem)
        Assert.True(PortOpen())
        ' 3.5 mA is the fail-safe current the form shows before anything is read.
        Assert.Equal("3.5 mA", Form.Fail.Text)
        Assert.Empty(Texts)
    End Sub

    <Fact>
    Public Sub Another_port_closes_the_old_one_and_ReScan_lists_them_again_with_its_tip()
        ' Index 1 is another port, so the link's end must be closed; the test needs at least two
        ' ports.
        Form.cmbPorts.SelectedIndex = 1
        Assert.False(PortOpen())
        Form.cmbPorts.SelectedIndex = 0
        Assert.True(PortOpen())

        ' After a rescan the same port is selected and open again, and a New device handshake over
        ' it still works.
        Form.ReScan.PerformClick()
        Assert.Equal("/dev/ttyACM0", Form.cmbPorts.SelectedItem)
        Assert.True(PortOpen())
        Handshake(Form.Button3, "@OK")
        Assert.True(Form.Button2.Enabled)

        ' Hover is simulated through the protected OnMouseHover, and the tooltip's window is read
        ' from ToolTip's non-public field tooltip_window.
        GetType(Control).GetMethod("OnMouseHover", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form.ReScan, {EventArgs.Empty})
        Dim Tip As Control = CType(GetType(ToolTip).GetField("tooltip_window", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form.ToolTip1), Control)
        Assert.Equal("Nach vorhandenen Schnittstellen scannen", Tip.Text)
        Assert.True(Tip.Visible)
    End Sub

    <Fact>
    Public Sub Read_fills_the_fields_from_the_device()
        Handshake(Form.Button1, "@OK", "100", "3000", "21.0", "7", "22", "3.8", "21.5")
        Assert.True(Form.RadioButton1.Checked)
        Assert.Equal(100D, Form.Min.Value)
        Assert.Equal(3000D, Form.Max.Value)
        ' Resolution is 16 mA over the span, with the form's decimal comma: 16 / (3000 - 100) =
        ' 0.005517, shown as 0,00552.
        Assert.Equal("0,00552", Form.Aufloesung.Text)
        Assert.Equal("21.0 mA", Form.Fail.Text)
        Assert.Equal(7D, Form.Median_Parameter.Value)
        Assert.Equal("22", Form.Offset.Text)
        Assert.Equal(3.8D, Form.Kleiner_Min.Value)
        Assert.Equal(21.5D, Form.Groesser_Max.Value)
        Assert.True(Form.Min.Enabled And Form.Groesser_Max.Enabled And Form.Button2.Enabled)
        Assert.False(Form.Button1.Enabled)
        Assert.Empty(Texts)
    End Sub

    <Fact>
    Public Sub Read_without_OK_or_without_reply_asks_to_follow_the_button()
        ' @ER gives exactly one box and nothing else.
        Handshake(Form.Button1, "@ER")
        Assert.Equal({"Bitte laut Tastenbeschreibung vorgehen"}, Texts)

        ' With no reply at all the form times out and shows a box with that text as its caption,
        ' and it leaves the fields and Send disabled.
        Handshake(Form.Button1)
        Assert.Equal("Bitte laut Tastenbeschreibung vorgehen", Captions.Last())
        Assert.False(Form.Min.Enabled Or Form.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub Read_of_a_range_above_the_forms_Max_right_after_start()
        ' A Min of 5000 lies above the form's Max of 4000 at start, yet the values are taken
        ' without a refusal box; 16 / 3000 gives 0,00533.
        Handshake(Form.Button1, "@OK", "5000", "8000", "3.5", "1", "10", "4.0", "20.5")
        Assert.Equal(5000D, Form.Min.Value)
        Assert.Equal(8000D, Form.Max.Value)
        Assert.Equal("0,00533", Form.Aufloesung.Text)
        Assert.Empty(Texts)
    End Sub

    <Fact>
    Public Sub Read_of_an_inverted_range_checks_RadioButton2()
        ' A 4 mA distance above the 20 mA distance checks RadioButton2, while Min and Max still
        ' hold the smaller and the larger value.
        Handshake(Form.Button1, "@OK", "8000", "5000", "3.5", "1", "10", "4.0", "20.5")
        Assert.True(Form.RadioButton2.Checked)
        Assert.Equal(5000D, Form.Min.Value)
        Assert.Equal(8000D, Form.Max.Value)
        Assert.Equal("4mA =", Form.Label3.Text)
        Assert.Empty(Texts)
    End Sub

    <Fact>
    Public Sub New_device_enables_the_fields_as_they_are()
        Handshake(Form.Button3, "@OK")
        Assert.True(Form.Min.Enabled And Form.Max.Enabled And Form.Fail.Enabled And Form.Median_Parameter.Enabled)
        Assert.True(Form.Offset.Enabled And Form.Kleiner_Min.Enabled And Form.Groesser_Max.Enabled)
        ' New device keeps the form's own values, here the 50 of Min, and marks them as not saved.
        Assert.Equal(50D, Form.Min.Value)
        Assert.True(Form.Button2.Enabled)
        Assert.False(Form.Button1.Enabled)
        Assert.Equal("Nicht gespeichert", Form.Label6.Text)
    End Sub

    <Fact>
    Public Sub Edit_of_the_range_shows_the_resolution_and_the_radio_buttons_the_label()
        Handshake(Form.Button3, "@OK")
        Form.Min.Value = 1050
        ' 16 / (4000 - 1050) = 0.005424, shown as 0,00542.
        Assert.Equal("0,00542", Form.Aufloesung.Text)
        Form.RadioButton2.Checked = True
        Assert.Equal("4mA =", Form.Label3.Text)
        Form.RadioButton1.Checked = True
        Assert.Equal("20mA =", Form.Label3.Text)
        Assert.Empty(Texts)
    End Sub

    <Fact>
    Public Sub Edit_of_Min_not_below_Max_is_refused_and_undone()
        Handshake(Form.Button3, "@OK")
        ' Each field is focused, with DoEvents letting the focus change be handled, before it is
        ' set to a value that meets the other end of the range.
        Form.Min.Focus()
        Application.DoEvents()
        Form.Min.Value = 4000
        ' The refused Min returns to 50 and the refused Max to 4000, so the resolution stays 16 /
        ' (4000 - 50) = 0,00405.
        Assert.Equal(50D, Form.Min.Value)
        Form.Max.Focus()
        Application.DoEvents()
        Form.Max.Value = 50
        Assert.Equal(4000D, Form.Max.Value)
        Assert.Equal({"Ungültige Eingabe, Werte dürfen nicht gleich oder größer sein", "Ungültige Eingabe, Werte dürfen nicht gleich oder kleiner sein"}, Texts)
        Assert.Equal("0,00405", Form.Aufloesung.Text)
    End Sub

    <Fact>
    Public Sub Keys_Min_Max_Median_swallow_separators_and_the_currents_take_a_comma()
        ' Min, Max and Median take no separator at all, while the two currents turn a point into
        ' the form's decimal comma.
        For Each Field As Control In {Form.Min, Form.Max, Form.Median_Parameter}
            KeyPress(Field, "."c, ChrW(0))
            KeyPress(Field, ","c, ChrW(0))
            KeyPress(Field, "5"c, "5"c)
        Next
        KeyPress(Form.Kleiner_Min, "."c, ","c)
        KeyPress(Form.Groesser_Max, "."c, ","c)
    End Sub

    <Fact>
    Public Sub Send_writes_the_values_in_the_order_of_Read_and_the_OK_is_saved()
        Handshake(Form.Button1, "@OK", "100", "3000", "21.0", "7", "22", "3.8", "21.5")
        Dim Sent As String() = Send("@OK", Form.Exit_, "2025")
        ' Send writes the seven values in the order Read took them: 4 mA distance, 20 mA distance,
        ' fail safe, median, glass offset, below range and above range.
        Assert.Equal({"100", "3000", "21.0", "7", "22", "3.8", "21.5"}, Sent)
        Assert.Equal("Werte gespeichert", Form.Label6.Text)
        Assert.Equal(Color.Green, Form.Label6.ForeColor)
        ' A saved Send leaves the fields locked.
        Assert.False(Form.Min.Enabled Or Form.Groesser_Max.Enabled)
    End Sub

    <Fact>
    Public Sub Send_without_OK_shows_that_nothing_changed()
        Handshake(Form.Button3, "@OK")
        Send("@ER", Form.Exit_, "2025")
        Assert.Equal("Änderung nicht durchgeführt", Form.Label6.Text)
        Assert.Equal(Color.Red, Form.Label6.ForeColor)
    End Sub

    <Fact>
    Public Sub Send_of_equal_Min_and_Max_is_refused()
        Handshake(Form.Button3, "@OK")
        Form.Max.Focus()
        Application.DoEvents()
        ' Max holds the focus while Min is set to Max's value, so the equal range gets as far as
        ' Send, which refuses it.
        Form.Min.Value = 4000
        Form.Button2.PerformClick()
        Assert.Equal("Ungültige Eingabe, Werte dürfen nicht gleich sein", Texts.Last())
        ' After a pause no byte has reached the device, so the refused Send wrote nothing.
        Thread.Sleep(300)
        Assert.Equal(0, Device.BytesToRead)
        Assert.True(Form.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub Output_shows_each_reading_newest_on_top_with_its_current()
        Handshake(Form.Button3, "@OK")
        Send("@OK", Form.Weiteres_Gerät, "2025", "50", "4000")
        ' Each reading is shown with its current, newest first: 4 + 16 * (2025 - 50) / 3950 =
        ' 12,00 mA, and the two ends of the range give 4,00 and 20,00.
        Assert.Equal({"4000" & vbTab & "20,00", "50" & vbTab & "4,00", "2025" & vbTab & "12,00"}, Output())
    End Sub

    <Fact>
    Public Sub Output_outside_the_range_at_a_fault_and_of_an_invalid_line()
        Handshake(Form.Button1, "@OK", "50", "4000", "21.0", "1", "10", "3.8", "21.5")
        Send("@OK", Form.Weiteres_Gerät, "30", "5000", "@E1", "abc")
        ' With a range of 50 to 4000, the reading 30 lies below and gets the below-range 3,80, and
        ' 5000 lies above and gets 21,50. The fault @E1 and the unreadable abc both get the
        ' fail-safe 21,00, and abc also raises a box.
        Assert.Equal({"abc" & vbTab & "21,00", "@E1" & vbTab & "21,00", "5000" & vbTab & "21,50", "30" & vbTab & "3,80"}, Output())
        Assert.Equal("Zeichenfolge nicht gültig!!", Texts.Last())
    End Sub

    <Fact>
    Public Sub Output_of_an_inverted_range_falls_from_20_mA()
        Handshake(Form.Button1, "@OK", "8000", "5000", "3.5", "1", "10", "4.0", "20.5")
        Dim Sent As String() = Send("@OK", Form.Weiteres_Gerät, "6000")
        Assert.Equal({"8000", "5000"}, Sent.Take(2))
        ' The form sends the range as it was read, 8000 first, and the current falls with
        ' distance: 4 + 16 * (8000 - 6000) / 3000 = 14,67 mA.
        Assert.Equal({"6000" & vbTab & "14,67"}, Output())
    End Sub

    <Fact>
    Public Sub Output_time_out_offers_retry_or_cancel()
        Handshake(Form.Button3, "@OK")
        ' No readings are streamed, so the form times out and shows a box with this caption.
        Send("@OK", Form.Weiteres_Gerät)
        Assert.Equal("Wiederholen oder Abbrechen", Captions.Last())
    End Sub

    <Fact>
    Public Sub Output_ends_when_the_port_is_closed_under_it()
        Handshake(Form.Button3, "@OK")
        ' The port is closed while the readings come in. Should the output go on, Weiteres_Gerät ends
        ' it after a second.
        Dim Later As New Windows.Forms.Timer With {.Interval = 1000}
        ' A Windows Forms timer, so the press comes on the UI thread.
        AddHandler Later.Tick, Sub() Form.Weiteres_Gerät.PerformClick()
        Dim Unplug As New Button
        AddHandler Unplug.Click, Sub()
                                     ' The port is closed from within the TextChanged handler,
                                     ' right after the first reading is shown.
                                     Form.CloseComPort()
                                     Later.Start()
                                 End Sub
        Send("@OK", Unplug, "2025")
        Later.Stop()
        Assert.Equal(2, Texts.Count)
    End Sub

    <Fact>
    Public Sub Next_device_ends_the_output_and_enables_Read()
        Handshake(Form.Button3, "@OK")
        Send("@OK", Form.Weiteres_Gerät, "2025")
        ' Next device ends the output, locks Send and enables Read, and a second Read over the
        ' same port then works.
        Assert.True(Form.Button1.Enabled)
        Assert.False(Form.Button2.Enabled)
        Assert.Equal("Werte nicht gespeichert", Form.Label6.Text)
        Handshake(Form.Button1, "@OK", "100", "3000", "21.0", "7", "22", "3.8", "21.5")
        Assert.Equal(3000D, Form.Max.Value)
    End Sub

    <Fact>
    Public Sub Exit_ends_the_output_and_closes_the_window_and_the_port()
        Handshake(Form.Button3, "@OK")
        Send("@OK", Form.Exit_, "2025")
        ' Exit disposes the form and closes the program's end of the link.
        Assert.True(Form.IsDisposed)
        Assert.False(PortOpen())
    End Sub
End Class
