' Stand-in for the LRD/N laser distance meter, which is not to be had here. It speaks the device's
' line protocol on its end of the serial link (stubs/link.sh): "141014" gets "@OK" and the seven
' stored parameters, the seven lines sent next are stored and get "@OK", and then the readings given
' on the command line go out one after another, about three a second, over and over, until "141014"
' comes again. Unlike the device, it answers at any time, not only in the 3 s after power-on.
' Usage: mono LRD3Device.exe PORT READING [READING ...]
Module LRD3Device

    Sub Main(ByVal Args As String())
        ' 4 mA distance, 20 mA distance, fail safe, median, glass offset, below and above range.
        Dim Parameters() As String = {"50", "4000", "3.5", "1", "10", "4.0", "20.5"}
        Dim Received(6) As String
        Dim Stored As Integer = -1              ' Lines received of a new set, -1 when none is due
        Dim Sending As Boolean = False
        Dim Reading As Integer = 0
        Dim Line As String
        Dim Port As New SerialPort(Args(0), 9600, Parity.None, 8, StopBits.One)
        Port.Open()

        Do
            Port.ReadTimeout = If(Sending, 330, SerialPort.InfiniteTimeout)
            Try
                Line = Port.ReadLine()
            Catch ex As TimeoutException
                Port.WriteLine(Args(1 + Reading Mod (Args.Length - 1)))
                Reading += 1
                Continue Do
            End Try

            If Line = "141014" Then
                Sending = False
                ' The device answers once the line has come in at 9600 baud, not at once.
                Threading.Thread.Sleep(100)
                Port.WriteLine("@OK")
                For Each Parameter As String In Parameters
                    Port.WriteLine(Parameter)
                Next
                Stored = 0
            ElseIf Stored >= 0 Then
                Received(Stored) = Line
                Stored += 1
                If Stored = Received.Length Then
                    Parameters = CType(Received.Clone(), String())
                    Stored = -1
                    Threading.Thread.Sleep(100)
                    Port.WriteLine("@OK")
                    Sending = Args.Length > 1
                End If
            End If
        Loop
    End Sub
End Module
