Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO.Ports

Public Class LRD3_Parametrierung_1_3

#Region "Variablen Definierung"
    ''' <summary>
    ''' Set by Exit_ and Weiteres_Gerät to end both loops in Ausgabe.
    ''' </summary>
    Dim Beenden As Boolean = False              'Ende der Befehls-Schleife
    Dim myComPort As New SerialPort
#End Region
    ''' <summary>
    ''' Value of Min or Max when it got focus, used to undo an invalid change.
    ''' </summary>
    Private Property Min_Max_Z As Decimal

#Region "Close Comport"
    Public Sub CloseComPort()
        Try
            ' Using disposes myComPort at the end, which closes the port. The same object later
            ' gets a new PortName and is opened again.
            Using myComPort         'Using wird eingesetzt, um zu garantieren, dass der Port für jeden Versuch wieder geöffnet werden kann 
                If myComPort IsNot Nothing Then         'Überprüfung ob der Port noch existiert
                    If myComPort.IsOpen Then            'Überprüfung ob der Port noch offen ist
                        ' Waits until pending output has been transmitted before the port is
                        ' closed.
                        While myComPort.BytesToWrite > 0
                        End While
                    End If
                End If
            End Using
        Catch ex As UnauthorizedAccessException     'Abfangen von Fehler-Meldungen
        End Try
    End Sub
#End Region

    Private Sub cmbPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPorts.SelectedIndexChanged
        CloseComPort()
        myComPort.PortName = cmbPorts.SelectedItem.ToString()
        OpenComPort()
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseComPort()
    End Sub
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeForm()    'Form wird aktiviert
        OpenComPort()

        ' Item order must match the indices used when reading, sending and in Ausgabe: 0 = 3.5, 1
        ' = 3.6, 2 = 21.0, 3 = LAST (sent as 25).
        Fail.Items.Add("3.5 mA")    ' Combo-Box wird beschickt mit Werten
        Fail.Items.Add("3.6 mA")
        Fail.Items.Add("21.0 mA")
        Fail.Items.Add("LAST")
        Fail.SelectedIndex = 0

        Offset.SelectedIndex = 0

    End Sub
#Region "Inizialize Form"
    Public Sub InitializeForm()
        Dim Port_Names As String() = SerialPort.GetPortNames()  ' Abfragen der vorhandenen Ports
        Array.Sort(Port_Names)                                  ' Sortieren der Ports
        cmbPorts.DataSource = Port_Names

    End Sub
#End Region
#Region "Open Comport Programm"
    Private Sub OpenComPort()
        Try
            ' An already open port is left as it is, so a repeated call changes nothing. With no
            ' port in the list there is none to open.
            If Not myComPort.IsOpen AndAlso cmbPorts.SelectedItem IsNot Nothing Then
                myComPort.PortName = cmbPorts.SelectedItem.ToString
                myComPort.Parity = Parity.None
                myComPort.DataBits = 8
                myComPort.StopBits = StopBits.One
                myComPort.Handshake = Handshake.None
                myComPort.BaudRate = 9600

                myComPort.ReadTimeout = 5000
                myComPort.WriteTimeout = 5000

                myComPort.Open()
            End If
        Catch ex As InvalidOperationException
            MessageBox.Show(ex.Message)
        Catch ex As UnauthorizedAccessException
            MessageBox.Show(ex.Message)
        Catch ex As IO.IOException
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Werte vom LRD lesen"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click 'Liest Werte aus Flash des Gerätes-EEprom aus
        Dim Para_Satz1 As String                        'Hilfsvariable 
        Dim Para_Satz2 As String                        'Hilfsvariable 
        Label6.ForeColor = Color.Red
        Label6.Text = "Werte nicht gespeichert"

        Try
            ' The device replies "@OK" only if this is sent within the 3-second window after
            ' power-on described on the button. Otherwise ReadLine fails after the 5 s
            ' ReadTimeout.
            myComPort.WriteLine("141014")               ' löschen RAM
            ' Drops bytes already received so the next ReadLine gets the reply to this command.
            myComPort.DiscardInBuffer()                 ' löschen Inbuffer

            ' After "@OK" the device sends seven lines in fixed order: range 1, range 2, fail
            ' safe, median, offset, below-range current, above-range current. Button2_Click writes
            ' them back in the same order.
            Para_Satz1 = myComPort.ReadLine()           ' Statemeldung

            If Para_Satz1 <> "@OK" Then
                MsgBox("Bitte laut Tastenbeschreibung vorgehen")
                Exit Sub
            End If

#Region "Übertragung Messbereich"
            Min.Enabled = True                          ' Felder frei geben zur Bearbeitung
            Max.Enabled = True
            Fail.Enabled = True
            Median_Parameter.Enabled = True
            Offset.Enabled = True
            Kleiner_Min.Enabled = True
            Groesser_Max.Enabled = True

            Para_Satz1 = myComPort.ReadLine()   ' Messbereich Min einlesen
            Para_Satz2 = Para_Satz1             ' Messbereich Min weiterleiten zum Vergleich
            Para_Satz1 = myComPort.ReadLine()   ' Messbereich Max einlesen
            ' The device sends the 4 mA distance first and the 20 mA distance second. If the first
            ' is larger, the range is inverted and RadioButton2 is chosen. Equal values also take
            ' the inverted branch.
            ' Max goes to its top first, so that no new Min can reach the old Max and be rejected.
            Max.Value = Max.Maximum
            If Val(Para_Satz2) < Val(Para_Satz1) Then       ' Auswerten
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                Min.Value = Val(Para_Satz2)
                Max.Value = Val(Para_Satz1)
            Else
                RadioButton2.Checked = True
                RadioButton1.Checked = False
                Min.Value = Val(Para_Satz1)
                Max.Value = Val(Para_Satz2)
            End If
#End Region
#Region "Übertraguung Fail Save"
            Para_Satz1 = myComPort.ReadLine()               ' Fail Save
            ' The device sends a point. It is swapped for a comma because the string-to-number
            ' conversions in the comparisons below follow the current culture.
            Para_Satz1 = Replace(Para_Satz1, ".", ",")
            If Para_Satz1 = 3.5 Then Fail.SelectedIndex = 0
            If Para_Satz1 = 3.6 Then Fail.SelectedIndex = 1
            If Para_Satz1 = 21 Then Fail.SelectedIndex = 2
            ' 25 on the wire stands for LAST. A value matching none of these leaves the previous
            ' selection unchanged.
            If Para_Satz1 = 25 Then Fail.SelectedIndex = 3
#End Region
#Region "Übernahme Median"
            Para_Satz1 = myComPort.ReadLine()               ' Median
            ' Val always reads a point as the decimal separator and stops at the first non-numeric
            ' character, so no replacement is needed here.
            Median_Parameter.Value = Val(Para_Satz1)
#End Region
#Region "Übernahme Offset"
            Para_Satz1 = myComPort.ReadLine()       ' Offset
            If Para_Satz1 = 10 Then Offset.SelectedIndex = 0
            If Para_Satz1 = 15 Then Offset.SelectedIndex = 1
            If Para_Satz1 = 22 Then Offset.SelectedIndex = 2
#End Region
#Region "Ausgabe Änderung Untergrenze und Obergrenze"

            Para_Satz1 = myComPort.ReadLine()                   'Kleiner Min
            Para_Satz1 = Replace(Para_Satz1, ".", ",")
            Kleiner_Min.Value = Para_Satz1

            Para_Satz1 = myComPort.ReadLine()                   'Größer Max
            Para_Satz1 = Replace(Para_Satz1, ".", ",")
            Groesser_Max.Value = Para_Satz1
#End Region

            Button1.Enabled = False         ' Button gesperrt
            Button2.Enabled = True          ' Botten freigegeben

        Catch ex As TimeoutException
            MessageBox.Show(ex.Message, "Bitte laut Tastenbeschreibung vorgehen")
        Catch ex As InvalidOperationException
            MessageBox.Show(ex.Message)
        Catch ex As UnauthorizedAccessException
            MessageBox.Show(ex.Message)
        End Try


    End Sub
#End Region

#Region "Sende Werte an LRD"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click ' Sendet Werte nach LRD zum Programmierung
        Dim Para_Satz4 As String                    ' Hilfsvariable 
        ' Second guard besides the ValueChanged checks. Equal values would make the resolution a
        ' division by zero.
        If Min.Value = Max.Value Then
            MsgBox("Ungültige Eingabe, Werte dürfen nicht gleich sein")
            Min.Focus()
            Button1.Enabled = False ' Button gesperrt
            Button2.Enabled = True ' Button freigegeben
        Else        ' Werte im Postbuffer senden nach LRD 
            Button1.Enabled = False ' Button gesperrt
            Button2.Enabled = False ' Button gesperrt

            Try
                ' The first line sent is always the distance for 4 mA. This mirrors the order in
                ' which Button1_Click reads the range back. Before each line the one before it is
                ' let go out in full, as it is still sent at 9600 baud.
                If RadioButton1.Checked = True Then
                    myComPort.BaseStream.Flush()
                    myComPort.WriteLine(Min.Value)      ' Parametersatz Min zum LRD senden

                    myComPort.BaseStream.Flush()
                    myComPort.WriteLine(Max.Value) ' Parametersatz Max zum LRD senden
                Else
                    myComPort.BaseStream.Flush()
                    myComPort.WriteLine(Max.Value)      ' Parametersatz Max zum LRD senden

                    myComPort.BaseStream.Flush()
                    myComPort.WriteLine(Min.Value) ' Parametersatz Min zum LRD senden
                End If

                myComPort.BaseStream.Flush()
                If Fail.SelectedIndex = 0 Then
                    myComPort.WriteLine("3.5") ' Parametersatz Fail Save zum LRD senden
                End If
                If Fail.SelectedIndex = 1 Then
                    myComPort.WriteLine("3.6") ' Parametersatz Fail Save zum LRD senden
                End If
                If Fail.SelectedIndex = 2 Then
                    myComPort.WriteLine("21.0") ' Parametersatz Fail Save zum LRD senden
                End If
                If Fail.SelectedIndex = 3 Then 'LastValid
                    myComPort.WriteLine("25") ' Parametersatz Fail Save zum LRD senden
                End If

                myComPort.BaseStream.Flush()
                myComPort.WriteLine(Median_Parameter.Value) ' Parametersatz Median zum LRD senden

                myComPort.BaseStream.Flush()
                If Offset.SelectedIndex = 0 Then
                    myComPort.WriteLine("10")
                End If
                If Offset.SelectedIndex = 1 Then
                    myComPort.WriteLine("15")
                End If
                If Offset.SelectedIndex = 2 Then
                    myComPort.WriteLine("22")
                End If

                myComPort.BaseStream.Flush()
                ' CStr follows the current culture, so a comma decimal is turned back into the
                ' point the device sends.
                myComPort.WriteLine(Replace(CStr(Kleiner_Min.Value), ",", ".")) ' Parametersatz Kleiner Min zum LRD senden

                myComPort.BaseStream.Flush()
                myComPort.WriteLine(Replace(CStr(Groesser_Max.Value), ",", ".")) ' Parametersatz Größer Max zum LRD senden

                ' Drops any pending input so the next line read is the status reply to the values
                ' just written.
                myComPort.DiscardInBuffer()
                Para_Satz4 = myComPort.ReadLine()       'Empfangen Statusmeldung
                ' Exact, case-sensitive match with "@OK" is required for "Werte gespeichert".
                If String.Compare("@OK", Para_Satz4) = 0 Then
                    Label6.ForeColor = Color.Green
                    Label6.Text = "Werte gespeichert"
                Else
                    Label6.ForeColor = Color.Red
                    Label6.Text = "Änderung nicht durchgeführt"
                End If


                Min.Enabled = False                         ' Felder gesperrt zur Bearbeitung
                Max.Enabled = False
                Fail.Enabled = False
                Median_Parameter.Enabled = False
                Offset.Enabled = False
                Kleiner_Min.Enabled = False
                Groesser_Max.Enabled = False

                MsgBox("Um Ausgabewerte zu erhalten bitte den Digitaleingang, Leitung Nr.: 3 auf +24V/DC legen")
                ' Blocks here in the read loop until Beenden is set, a timeout is cancelled or the
                ' port fails.
                Ausgabe()

            Catch ex As TimeoutException
                MessageBox.Show(ex.Message)
            Catch ex As InvalidOperationException
                MessageBox.Show(ex.Message)
            Catch ex As UnauthorizedAccessException
                MessageBox.Show(ex.Message)
            End Try

        End If

    End Sub
#End Region

#Region "Sperre Eingabe Sonderzeichnen"

    ''' <summary>
    ''' Median, Min and Max take whole numbers only, so decimal separators are swallowed.
    ''' </summary>
    Private Sub Median_Parameter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Median_Parameter.KeyPress
        If CStr(e.KeyChar) = "," Or CStr(e.KeyChar) = "." Then
            e.KeyChar = ""
        Else
        End If
    End Sub

    Private Sub Min_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Min.KeyPress
        If CStr(e.KeyChar) = "," Or CStr(e.KeyChar) = "." Then
            e.KeyChar = ""
        Else
        End If

    End Sub

    Private Sub Max_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Max.KeyPress
        If CStr(e.KeyChar) = "," Or CStr(e.KeyChar) = "." Then
            e.KeyChar = ""
        Else
        End If

    End Sub
#End Region


#Region "Güf. Größer Min auf Max und Umgekehrt"
    ''' <summary>
    ''' The value at focus is kept so ValueChanged can restore it after an invalid entry.
    ''' </summary>
    Private Sub Min_Gotfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Min.GotFocus
        Min_Max_Z = Min.Value

    End Sub
    Private Sub Max_Gotfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Max.GotFocus

        Min_Max_Z = Max.Value
    End Sub

    Private Sub Min_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min.ValueChanged
        ' Min must stay below Max. Writing Min.Value back raises ValueChanged again, and with a
        ' valid restore value that second pass computes the resolution.
        If Min.Value >= Max.Value Then
            Min.Value = Min_Max_Z
            MsgBox("Ungültige Eingabe, Werte dürfen nicht gleich oder größer sein")
            Min.Focus()
        Else
            If Min.Value > Max.Value Then
                Aufloesung.Text = Math.Round(16 / (Min.Value - Max.Value), 5)
            End If
            If Min.Value < Max.Value Then
                ' Resolution in mA per mm over the 16 mA span. Example: 16 / (4000 - 50) = 0.00405
                ' after rounding to 5 places.
                Aufloesung.Text = Math.Round(16 / (Max.Value - Min.Value), 5)
            End If
        End If
    End Sub

    Private Sub Max_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Max.ValueChanged
        If Min.Value >= Max.Value Then
            Max.Value = Min_Max_Z
            MsgBox("Ungültige Eingabe, Werte dürfen nicht gleich oder kleiner sein")
            Max.Focus()
        Else
            If Min.Value > Max.Value Then
                Aufloesung.Text = Math.Round(16 / (Min.Value - Max.Value), 5)
            End If
            If Min.Value < Max.Value Then
                Aufloesung.Text = Math.Round(16 / (Max.Value - Min.Value), 5)
            End If
        End If
    End Sub
#End Region

#Region "Neues Probe Button3"
    ''' <summary>
    ''' Handshake only. No settings are read, so the current field values are what Button2 sends.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim Para_Satz As String
        Label6.ForeColor = Color.Red
        Label6.Text = "Nicht gespeichert"

        Try
            myComPort.WriteLine("141014")               ' löschen RAM

            myComPort.DiscardInBuffer()                 ' löschen Inbuffer

            Para_Satz = myComPort.ReadLine()            ' Statemeldung

            If Para_Satz <> "@OK" Then
                MsgBox("Bitte laut Tastenbeschreibung vorgehen")
                Exit Sub
            End If

            Min.Enabled = True                          ' Felder frei gegeben zur Bearbeitung
            Max.Enabled = True
            Fail.Enabled = True
            Median_Parameter.Enabled = True
            Offset.Enabled = True
            Kleiner_Min.Enabled = True
            Groesser_Max.Enabled = True

            Button1.Enabled = False         ' Button gesperrt
            Button2.Enabled = True          ' Botten freigegeben

        Catch ex As TimeoutException
            MessageBox.Show(ex.Message, "Bitte laut Tastenbeschreibung vorgehen")
        Catch ex As InvalidOperationException
            MessageBox.Show(ex.Message)
        Catch ex As UnauthorizedAccessException
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Ausgabe Werte"
    Private Sub Ausgabe()
        Dim Tab As Integer
        Dim Ausgabe_ As String
        Dim Output As Double
        Dim Output_alt As Double
        Dim Gefunden As Integer
        Tab = 0
        Beenden = False
        Weiteres_Gerät.Select()
        ' Drops only what came in before the output started, not the readings that follow.
        myComPort.DiscardInBuffer()

        While Not Beenden
            Exit_.Select()
            While Not Beenden
                Try
                    Ausgabe_ = myComPort.ReadLine()
                    ' A line beginning with "@" is shown with the selected fail-safe current. With
                    ' LAST the previous current is repeated, which is 0 before any valid reading.
                    If Mid(Ausgabe_, 1, 1) = "@" Then
                        If Fail.SelectedIndex = 0 Then
                            Output = 3.5
                        End If
                        If Fail.SelectedIndex = 1 Then
                            Output = 3.6
                        End If
                        If Fail.SelectedIndex = 2 Then
                            Output = 21
                        End If
                        If Fail.SelectedIndex = 3 Then
                            Output = Output_alt

                        End If

                    ElseIf IsNumeric(Ausgabe_) Then
                        If RadioButton1.Checked = True Then
                            Gefunden = CInt(Ausgabe_)
                            ' Readings outside Min..Max show the configured out-of-range currents
                            ' in both directions.
                            If Gefunden < CInt(Min.Value) Then
                                Output = Kleiner_Min.Value
                            ElseIf Gefunden > CInt(Max.Value) Then
                                Output = Groesser_Max.Value
                            Else
                                ' Current rises linearly from 4 mA at Min. Example: Min 50, Max
                                ' 4000 gives Aufloesung 0.00405; a reading of 2025 gives 4 + 1975
                                ' * 0.00405 = 11.99875, shown as 12.00.
                                Output = 4 + ((CDbl(Ausgabe_) - CDbl(Min.Value)) * Aufloesung.Text)
                            End If

                        Else
                            Gefunden = CInt(Ausgabe_)
                            If Gefunden < CInt(Min.Value) Then
                                Output = Kleiner_Min.Value
                            ElseIf Gefunden > CInt(Max.Value) Then
                                Output = Groesser_Max.Value
                            Else
                                ' Inverted direction: Min maps to 20 mA and Max to 4 mA, with the
                                ' same slope as the rising case.
                                Output = 20 - ((CDbl(Ausgabe_) - CDbl(Min.Value)) * Aufloesung.Text)
                            End If
                        End If
                        Output_alt = Output
                    Else
                        MsgBox("Zeichenfolge nicht gültig!!")
                    End If
                    'seriale Werte auslesen

                    Tab += 1

#Region "Text in Textbox indem die Reihenfolge der Eingabe erhalten bleibt"
                    ' Newest line goes on top. After 500 lines the box restarts with only the
                    ' newest line, so the text does not grow without limit.
                    If Tab <= 500 Then
                        Messwert.Text = Ausgabe_ & vbTab & Output.ToString("0.00") & vbCrLf & Messwert.Text
                    Else
                        Messwert.Text = Ausgabe_ & vbTab & Output.ToString("0.00")
                        Tab = 0
                    End If
#End Region

                    ' Lets the Exit and Weiteres_Gerät clicks run and set Beenden. Without this
                    ' the loop never sees the flag and the window does not respond.
                    System.Windows.Forms.Application.DoEvents()     'Ermöglicht das Beenden da die Do While Schleife aufgebrochen wird

                Catch ex As IO.IOException      'Abfangen von Fehlern
                    ' A port that fails or is closed fails again at once: Ausgabe is left.
                    MessageBox.Show(ex.Message)
                    Exit Sub
                Catch ex As TimeoutException    'Abfangen von Fehlern
                    ' Retry keeps the loop running. Cancel leaves Ausgabe.
                    Dim result As DialogResult = MessageBox.Show(ex.Message, "Wiederholen oder Abbrechen", MessageBoxButtons.RetryCancel)
                    If result = System.Windows.Forms.DialogResult.Cancel Then
                        Exit Sub                            'Bei Abbruch wird die Sub verlassen

                    End If
                Catch ex As InvalidOperationException   'Abfangen von Fehlern
                    MessageBox.Show(ex.Message)
                    Exit Sub
                Catch ex As UnauthorizedAccessException 'Abfangen von Fehlern
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While
        End While

    End Sub
#End Region

#Region "Ausgang"
    Private Sub Exit__Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_.Click
        ' Set before Close so the read loop ends once control returns to it.
        Beenden = True
        Me.Close()

    End Sub
#End Region

#Region "Weiteres_Gerät"
    Private Sub Weiteres_Gerät_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Weiteres_Gerät.Click
        ' Stops the read loop and re-enables reading for the next device. The port stays open.
        Beenden = True
        Button1.Enabled = True
        Button2.Enabled = False
        Label6.ForeColor = Color.Red
        Label6.Text = "Werte nicht gespeichert"
    End Sub
#End Region

#Region "Punkt ersetzen mit Komma"
    ''' <summary>
    ''' A typed point becomes a comma so one-decimal currents can be entered with the comma decimal
    ''' separator.
    ''' </summary>
    Private Sub Kleiner_Min_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Kleiner_Min.KeyPress
        If CStr(e.KeyChar) = "." Then
            e.KeyChar = ","
        Else
        End If
    End Sub
    Private Sub Groesser_Max_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Groesser_Max.KeyPress
        If CStr(e.KeyChar) = "." Then
            e.KeyChar = ","
        Else
        End If
    End Sub
#End Region

#Region "Beschriftung bei 4mA und 20mA ändern"
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Label3.Text = "20mA ="
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Label3.Text = "4mA ="
    End Sub

#End Region

#Region "ReScan Neues einlesen COM-Schnittstellen, Anzeige Erläuterung, Event Programmierung notwendig"
    Private Sub ReScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReScan.Click
        InitializeForm()

    End Sub

    Private Sub ReScan_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReScan.MouseHover
        ToolTip1.Show("Nach vorhandenen Schnittstellen scannen", ReScan)
    End Sub

#End Region

End Class
