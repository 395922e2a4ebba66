' Decodes telemetry frames laid out as "KIWI hhhh hhhh hh h" into form readouts: a voltage, a row
' of on/off mode indicators, a message number and a one-digit ID. Frame text reaches the four hex
' fields from the Input box, an opened file, the clipboard or the four Data boxes, and Decode
' turns those fields into display values. Decode works with Convert and BinConvert only through
' shared fields. It loads one hex character into each of H1 to H4, calls the converter, then reads
' D or bin and clears DataError or DataBin. Each decoded frame is appended to Results and
' AllResults, which can be printed or saved to file along with the SaveIP log of entered frames.
Imports System.IO
Imports System.Drawing.Printing
Public Class CWBeacon

    ''' <summary>
    ''' H1 is the lowest hex digit and H4 the highest; a caller fills all four before calling
    ''' Convert or BinConvert, which read nothing else.
    ''' </summary>
    Public Shared H1 As String ' Words are converted to 4 bit strings, signifying Binary Value
    Public Shared H2 As String 'Then times value X (Hex Base), to give Hex Value x10 to the Nth Power
    Public Shared H3 As String
    Public Shared H4 As String

    ''' <summary>
    ''' Result of Convert, from 0 to 65535; it is only assigned on success, so read it only when
    ''' DataError is not "Error".
    ''' </summary>
    Public Shared D As Integer

    ''' <summary>
    ''' Working copy of the telemetry text; Kiwi and FrameStep cut characters from its head while
    ''' scanning, so it shrinks as frames are stepped through.
    ''' </summary>
    Public Shared TLMInput As String
    Public Shared TLM0Input As String

    ''' <summary>
    ''' The four frame fields, 4, 4, 2 and 1 characters long when sliced from a frame; Decode reads
    ''' them as the voltage word, the mode word, the message byte and the ID digit.
    ''' </summary>
    Public Shared HexInput1 As String
    Public Shared HexInput2 As String
    Public Shared HexInput3 As String
    Public Shared HexInput4 As String

    ''' <summary>
    ''' 16-character bit string built by BinConvert, most significant bit first, so index 0 is bit
    ''' 15 and index 15 is bit 0.
    ''' </summary>
    Public Shared bin As String

    ''' <summary>
    ''' One 4-character pattern per digit; bin1 comes from H1, the lowest digit.
    ''' </summary>
    Public Shared bin1 As String
    Public Shared bin2 As String
    Public Shared bin3 As String
    Public Shared bin4 As String

    Public Shared SaveIP As String ' String For Saving Input Data
    Public Shared Results As String ' String For Saving Output Data
    Public Shared NewResults As String ' Latest Decode Change Data
    Public Shared AllResults As String ' Full set of all results to date
    ''' <summary>
    ''' Stays "Error" until the caller resets it, so Decode clears it right after each check.
    ''' </summary>
    Public Shared DataError As String ' Catches and identifies conversion errors
    Public Shared DataBin As String ' Detects if binary conversion has occured

    ''' <summary>
    ''' Keeps HexInput1 in step with typed edits, so the Decode button decodes what Data1 shows; the
    ''' other three Data handlers do the same for their fields.
    ''' </summary>
    Private Sub Data1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data1.TextChanged
        HexInput1 = Data1.Text
    End Sub
    ''' <summary>
    ''' Turns H4 H3 H2 H1 into one number by weighting the digits 4096, 256, 16 and 1, in upper or
    ''' lower case. For example, H4 "0", H3 "4", H2 "0", H1 "0" gives C = 4 * 256 = 1024 and D =
    ''' 1024. Any other character, including the empty string Mid returns for a short field, jumps
    ''' to Bugger.
    ''' </summary>
    Sub Convert()
        Dim A As Integer
        Dim B As Integer
        Dim C As Integer
        Dim D4 As Integer

        If H1 = "0" Then
            A = 0
        ElseIf H1 = "1" Then
            A = 1
        ElseIf H1 = "2" Then
            A = 2
        ElseIf H1 = "3" Then
            A = 3
        ElseIf H1 = "4" Then
            A = 4
        ElseIf H1 = "5" Then
            A = 5
        ElseIf H1 = "6" Then
            A = 6
        ElseIf H1 = "7" Then
            A = 7
        ElseIf H1 = "8" Then
            A = 8
        ElseIf H1 = "9" Then
            A = 9
        ElseIf H1 = "A" Then
            A = 10
        ElseIf H1 = "a" Then
            A = 10
        ElseIf H1 = "B" Then
            A = 11
        ElseIf H1 = "b" Then
            A = 11
        ElseIf H1 = "C" Then
            A = 12
        ElseIf H1 = "c" Then
            A = 12
        ElseIf H1 = "D" Then
            A = 13
        ElseIf H1 = "d" Then
            A = 13
        ElseIf H1 = "E" Then
            A = 14
        ElseIf H1 = "e" Then
            A = 14
        ElseIf H1 = "F" Then
            A = 15
        ElseIf H1 = "f" Then
            A = 15
        Else
            GoTo Bugger
        End If

        If H2 = "0" Then
            B = 0
        ElseIf H2 = "1" Then
            B = 1
        ElseIf H2 = "2" Then
            B = 2
        ElseIf H2 = "3" Then
            B = 3
        ElseIf H2 = "4" Then
            B = 4
        ElseIf H2 = "5" Then
            B = 5
        ElseIf H2 = "6" Then
            B = 6
        ElseIf H2 = "7" Then
            B = 7
        ElseIf H2 = "8" Then
            B = 8
        ElseIf H2 = "9" Then
            B = 9
        ElseIf H2 = "A" Then
            B = 10
        ElseIf H2 = "a" Then
            B = 10
        ElseIf H2 = "B" Then
            B = 11
        ElseIf H2 = "b" Then
            B = 11
        ElseIf H2 = "C" Then
            B = 12
        ElseIf H2 = "c" Then
            B = 12
        ElseIf H2 = "D" Then
            B = 13
        ElseIf H2 = "d" Then
            B = 13
        ElseIf H2 = "E" Then
            B = 14
        ElseIf H2 = "e" Then
            B = 14
        ElseIf H2 = "F" Then
            B = 15
        ElseIf H2 = "f" Then
            B = 15
        Else
            GoTo Bugger
        End If

        ' Weights the second digit by 16, so "F" in H2 adds 240.
        B = B * 16

        If H3 = "0" Then
            C = 0
        ElseIf H3 = "1" Then
            C = 1
        ElseIf H3 = "2" Then
            C = 2
        ElseIf H3 = "3" Then
            C = 3
        ElseIf H3 = "4" Then
            C = 4
        ElseIf H3 = "5" Then
            C = 5
        ElseIf H3 = "6" Then
            C = 6
        ElseIf H3 = "7" Then
            C = 7
        ElseIf H3 = "8" Then
            C = 8
        ElseIf H3 = "9" Then
            C = 9
        ElseIf H3 = "A" Then
            C = 10
        ElseIf H3 = "a" Then
            C = 10
        ElseIf H3 = "B" Then
            C = 11
        ElseIf H3 = "b" Then
            C = 11
        ElseIf H3 = "C" Then
            C = 12
        ElseIf H3 = "c" Then
            C = 12
        ElseIf H3 = "D" Then
            C = 13
        ElseIf H3 = "d" Then
            C = 13
        ElseIf H3 = "E" Then
            C = 14
        ElseIf H3 = "e" Then
            C = 14
        ElseIf H3 = "F" Then
            C = 15
        ElseIf H3 = "f" Then
            C = 15
        Else
            GoTo Bugger
        End If

        C = C * 256

        If H4 = "0" Then
            D4 = 0
        ElseIf H4 = "1" Then
            D4 = 1
        ElseIf H4 = "2" Then
            D4 = 2
        ElseIf H4 = "3" Then
            D4 = 3
        ElseIf H4 = "4" Then
            D4 = 4
        ElseIf H4 = "5" Then
            D4 = 5
        ElseIf H4 = "6" Then
            D4 = 6
        ElseIf H4 = "7" Then
            D4 = 7
        ElseIf H4 = "8" Then
            D4 = 8
        ElseIf H4 = "9" Then
            D4 = 9
        ElseIf H4 = "A" Then
            D4 = 10
        ElseIf H4 = "a" Then
            D4 = 10
        ElseIf H4 = "B" Then
            D4 = 11
        ElseIf H4 = "b" Then
            D4 = 11
        ElseIf H4 = "C" Then
            D4 = 12
        ElseIf H4 = "c" Then
            D4 = 12
        ElseIf H4 = "D" Then
            D4 = 13
        ElseIf H4 = "d" Then
            D4 = 13
        ElseIf H4 = "E" Then
            D4 = 14
        ElseIf H4 = "e" Then
            D4 = 14
        ElseIf H4 = "F" Then
            D4 = 15
        ElseIf H4 = "f" Then
            D4 = 15
        Else
            GoTo Bugger
        End If

        D4 = D4 * 4096
        ' The largest sum is 15 + 240 + 3840 + 61440 = 65535.
        D = A + B + C + D4

        Exit Sub

' Reached from any of the four checks; D is not assigned on this path.
Bugger:
        DataError = "Error"

    End Sub
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub Data2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data2.TextChanged
        HexInput2 = Data2.Text
    End Sub

    Private Sub Data3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data3.TextChanged
        HexInput3 = Data3.Text
    End Sub

    Private Sub Data4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data4.TextChanged
        HexInput4 = Data4.Text
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds bin from the same four digits as Convert, mapping each digit to its 4-bit pattern.
    ''' For example, H4 "0", H3 "C", H2 "1", H1 "3" gives bin4 "0000", bin3 "1100", bin2 "0001" and
    ''' bin1 "0011", so bin = "0000110000010011".
    ''' </summary>
    Sub BinConvert()
        If H1 = "0" Then
            bin1 = "0000"
        ElseIf H1 = "1" Then
            bin1 = "0001"
        ElseIf H1 = "2" Then
            bin1 = "0010"
        ElseIf H1 = "3" Then
            bin1 = "0011"
        ElseIf H1 = "4" Then
            bin1 = "0100"
        ElseIf H1 = "5" Then
            bin1 = "0101"
        ElseIf H1 = "6" Then
            bin1 = "0110"
        ElseIf H1 = "7" Then
            bin1 = "0111"
        ElseIf H1 = "8" Then
            bin1 = "1000"
        ElseIf H1 = "9" Then
            bin1 = "1001"
        ElseIf H1 = "A" Then
            bin1 = "1010"
        ElseIf H1 = "a" Then
            bin1 = "1010"
        ElseIf H1 = "B" Then
            bin1 = "1011"
        ElseIf H1 = "b" Then
            bin1 = "1011"
        ElseIf H1 = "C" Then
            bin1 = "1100"
        ElseIf H1 = "c" Then
            bin1 = "1100"
        ElseIf H1 = "D" Then
            bin1 = "1101"
        ElseIf H1 = "d" Then
            bin1 = "1101"
        ElseIf H1 = "E" Then
            bin1 = "1110"
        ElseIf H1 = "e" Then
            bin1 = "1110"
        ElseIf H1 = "F" Then
            bin1 = "1111"
        ElseIf H1 = "f" Then
            bin1 = "1111"
        Else
            GoTo Bugger
        End If

        If H2 = "0" Then
            bin2 = "0000"
        ElseIf H2 = "1" Then
            bin2 = "0001"
        ElseIf H2 = "2" Then
            bin2 = "0010"
        ElseIf H2 = "3" Then
            bin2 = "0011"
        ElseIf H2 = "4" Then
            bin2 = "0100"
        ElseIf H2 = "5" Then
            bin2 = "0101"
        ElseIf H2 = "6" Then
            bin2 = "0110"
        ElseIf H2 = "7" Then
            bin2 = "0111"
        ElseIf H2 = "8" Then
            bin2 = "1000"
        ElseIf H2 = "9" Then
            bin2 = "1001"
        ElseIf H2 = "A" Then
            bin2 = "1010"
        ElseIf H2 = "a" Then
            bin2 = "1010"
        ElseIf H2 = "B" Then
            bin2 = "1011"
        ElseIf H2 = "b" Then
            bin2 = "1011"
        ElseIf H2 = "C" Then
            bin2 = "1100"
        ElseIf H2 = "c" Then
            bin2 = "1100"
        ElseIf H2 = "D" Then
            bin2 = "1101"
        ElseIf H2 = "d" Then
            bin2 = "1101"
        ElseIf H2 = "E" Then
            bin2 = "1110"
        ElseIf H2 = "e" Then
            bin2 = "1110"
        ElseIf H2 = "F" Then
            bin2 = "1111"
        ElseIf H2 = "f" Then
            bin2 = "1111"
        Else
            GoTo Bugger
        End If

        If H3 = "0" Then
            bin3 = "0000"
        ElseIf H3 = "1" Then
            bin3 = "0001"
        ElseIf H3 = "2" Then
            bin3 = "0010"
        ElseIf H3 = "3" Then
            bin3 = "0011"
        ElseIf H3 = "4" Then
            bin3 = "0100"
        ElseIf H3 = "5" Then
            bin3 = "0101"
        ElseIf H3 = "6" Then
            bin3 = "0110"
        ElseIf H3 = "7" Then
            bin3 = "0111"
        ElseIf H3 = "8" Then
            bin3 = "1000"
        ElseIf H3 = "9" Then
            bin3 = "1001"
        ElseIf H3 = "A" Then
            bin3 = "1010"
        ElseIf H3 = "a" Then
            bin3 = "1010"
        ElseIf H3 = "B" Then
            bin3 = "1011"
        ElseIf H3 = "b" Then
            bin3 = "1011"
        ElseIf H3 = "C" Then
            bin3 = "1100"
        ElseIf H3 = "c" Then
            bin3 = "1100"
        ElseIf H3 = "D" Then
            bin3 = "1101"
        ElseIf H3 = "d" Then
            bin3 = "1101"
        ElseIf H3 = "E" Then
            bin3 = "1110"
        ElseIf H3 = "e" Then
            bin3 = "1110"
        ElseIf H3 = "F" Then
            bin3 = "1111"
        ElseIf H3 = "f" Then
            bin3 = "1111"
        Else
            GoTo Bugger
        End If

        If H4 = "0" Then
            bin4 = "0000"
        ElseIf H4 = "1" Then
            bin4 = "0001"
        ElseIf H4 = "2" Then
            bin4 = "0010"
        ElseIf H4 = "3" Then
            bin4 = "0011"
        ElseIf H4 = "4" Then
            bin4 = "0100"
        ElseIf H4 = "5" Then
            bin4 = "0101"
        ElseIf H4 = "6" Then
            bin4 = "0110"
        ElseIf H4 = "7" Then
            bin4 = "0111"
        ElseIf H4 = "8" Then
            bin4 = "1000"
        ElseIf H4 = "9" Then
            bin4 = "1001"
        ElseIf H4 = "A" Then
            bin4 = "1010"
        ElseIf H4 = "a" Then
            bin4 = "1010"
        ElseIf H4 = "B" Then
            bin4 = "1011"
        ElseIf H4 = "b" Then
            bin4 = "1011"
        ElseIf H4 = "C" Then
            bin4 = "1100"
        ElseIf H4 = "c" Then
            bin4 = "1100"
        ElseIf H4 = "D" Then
            bin4 = "1101"
        ElseIf H4 = "d" Then
            bin4 = "1101"
        ElseIf H4 = "E" Then
            bin4 = "1110"
        ElseIf H4 = "e" Then
            bin4 = "1110"
        ElseIf H4 = "F" Then
            bin4 = "1111"
        ElseIf H4 = "f" Then
            bin4 = "1111"
        Else
            GoTo Bugger
        End If

        ' Skips the error marker but still reaches Done, where bin is assembled.
        GoTo Done

' After an invalid digit, control falls through into Done as well; Decode tests DataBin before it
' uses bin.
Bugger:
        DataBin = "Error"

Done:
        ' Highest digit first: bin4 holds H4, which puts bit 15 at position 0.
        bin = bin4 + bin3 + bin2 + bin1

    End Sub
    ''' <summary>
    ''' Decodes whatever HexInput1 to HexInput4 hold now, whether they were typed into the Data
    ''' boxes or sliced from Input.
    ''' </summary>
    Private Sub Decode1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Decode1.Click
        Decode()
    End Sub

    ''' <summary>
    ''' Frame layout is "KIWI hhhh hhhh hh h": Data1 at 5-8, Data2 at 10-13, Data3 at 15-16, Data4
    ''' at 18. The text is sliced only once it holds a whole frame of 19 characters.
    ''' </summary>
    Private Sub Input_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input.TextChanged
        TLMInput = Input.Text
        TLM0Input = Input.Text
        ' The guard keeps Substring(18, 1) in range; shorter text leaves the previous HexInput
        ' values in place.
        If Len(TLMInput) < 19 Then Exit Sub
        HexInput1 = TLMInput.Substring(5, 4)
        HexInput2 = TLMInput.Substring(10, 4)
        HexInput3 = TLMInput.Substring(15, 2)
        HexInput4 = TLMInput.Substring(18, 1)
    End Sub

    ''' <summary>
    ''' Reads the whole file as text, shows it in Input, then lets Kiwi find and decode the first
    ''' frame.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim s As FileStream
            ' FileShare.ReadWrite lets the file open even while another program has it open for
            ' writing.
            s = New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim r As New StreamReader(s)
            TLMInput = r.ReadToEnd
            r.Dispose()
            s.Dispose()
            ' Setting Input.Text fires Input_TextChanged before Kiwi runs.
            Input.Text = TLMInput
            TLM0Input = TLMInput
            Kiwi()
        End If
    End Sub

    Private Sub FrameStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrameStep.Click
        ' Removes one character to move off the current frame; Kiwi then scans from there.
        If Len(TLMInput) < 21 Then
            ' Requiring 21 here leaves at least 20 characters after the Remove below, one more
            ' than Kiwi needs.
            MessageBox.Show("End Of TLM File Reached", "Load Result")
        Else
            TLMInput = TLMInput.Remove(0, 1)

            Kiwi()
        End If
    End Sub

    ''' <summary>
    ''' Decodes HexInput1..4 into the display and appends one line to Results. A field that is
    ''' empty or has too few characters shows Error.
    ''' </summary>
    Sub Decode()

        ' Mid is 1-based. The field's first character goes to H4, the high digit, so "0400" reads
        ' as 1024.
        H4 = Mid(HexInput1, 1, 1)
        H3 = Mid(HexInput1, 2, 1)
        H2 = Mid(HexInput1, 3, 1)
        H1 = Mid(HexInput1, 4, 1)
        Convert()

        If DataError = "Error" Then
            BatteryV.Text = "Error"
            BatteryV.BackColor = System.Drawing.Color.Red
            DataError = ""
        Else
            Dim BatteryV2 As Single
            ' Scales the raw word by 3.69 per thousand, so D = 1024 gives 3.77856.
            BatteryV2 = D * 3.69 / 1000
            Dim BatteryV3 As String
            ' The implicit conversion gives text, and the check below keeps five characters, so
            ' 3.77856 shows as 3.778.
            BatteryV3 = BatteryV2
            If Len(BatteryV3) > 5 Then BatteryV3 = BatteryV3.Substring(0, 5)
            BatteryV.Text = BatteryV3
            BatteryV.BackColor = System.Drawing.Color.White
        End If

        ' Uses the same digit order as the voltage word, but decodes it to bits for the switch
        ' indicators.
        H4 = Mid(HexInput2, 1, 1)
        H3 = Mid(HexInput2, 2, 1)
        H2 = Mid(HexInput2, 3, 1)
        H1 = Mid(HexInput2, 4, 1)
        BinConvert()

        If DataBin = "Error" Then
            Mode.Text = "Error"
            Mode.BackColor = System.Drawing.Color.Red
            DataBin = ""
        Else
            Mode.Text = bin
            Mode.BackColor = System.Drawing.Color.White

            Dim ToneRouting As String
            Dim RxSW As String
            Dim TxSW As String
            Dim Beacon As String
            Dim FMTxSW As String
            Dim Morse As String
            Dim PacketSW As String
            Dim TLMMode As String

            ' Indices 14 and 15 are bits 1 and 0. They light exactly one of four audio indicators
            ' and set the other three blank and red. For bin "0000110000010011" they are "11", so
            ' Rx1Audio shows On.
            ToneRouting = bin.Substring(14, 2)

            If ToneRouting = "00" Then
                modem1.Text = "On"
                modem1.BackColor = System.Drawing.Color.Green
                Rx0Audio.Text = ""
                Rx0Audio.BackColor = System.Drawing.Color.Red
                modem2.Text = ""
                modem2.BackColor = System.Drawing.Color.Red
                Rx1Audio.Text = ""
                Rx1Audio.BackColor = System.Drawing.Color.Red
            End If

            If ToneRouting = "01" Then
                Rx0Audio.Text = "On"
                Rx0Audio.BackColor = System.Drawing.Color.Green
                modem1.Text = ""
                modem1.BackColor = System.Drawing.Color.Red
                modem2.Text = ""
                modem2.BackColor = System.Drawing.Color.Red
                Rx1Audio.Text = ""
                Rx1Audio.BackColor = System.Drawing.Color.Red
            End If

            If ToneRouting = "10" Then
                modem2.Text = "On"
                modem2.BackColor = System.Drawing.Color.Green
                Rx0Audio.Text = ""
                Rx0Audio.BackColor = System.Drawing.Color.Red
                modem1.Text = ""
                modem1.BackColor = System.Drawing.Color.Red
                Rx1Audio.Text = ""
                Rx1Audio.BackColor = System.Drawing.Color.Red
            End If

            If ToneRouting = "11" Then
                Rx1Audio.Text = "On"
                Rx1Audio.BackColor = System.Drawing.Color.Green
                Rx0Audio.Text = ""
                Rx0Audio.BackColor = System.Drawing.Color.Red
                modem1.Text = ""
                modem1.BackColor = System.Drawing.Color.Red
                modem2.Text = ""
                modem2.BackColor = System.Drawing.Color.Red
            End If


            ' Index 13 is bit 2; in the example word it is 0, so LinearTx is blanked.
            TxSW = bin.Substring(13, 1)
            If TxSW = "1" Then
                LinearTx.Text = "On"
                LinearTx.BackColor = System.Drawing.Color.Green
            End If

            If TxSW = "0" Then
                LinearTx.Text = ""
                LinearTx.BackColor = System.Drawing.Color.Red
            End If


            ' Index 12 is bit 3.
            FMTxSW = bin.Substring(12, 1)
            If FMTxSW = "1" Then
                FMTx.Text = "On"
                FMTx.BackColor = System.Drawing.Color.Green
            End If

            If FMTxSW = "0" Then
                FMTx.Text = ""
                FMTx.BackColor = System.Drawing.Color.Red
            End If

            ' Index 11 is bit 4; in the example word it is 1, so Beacon shows On.
            Beacon = bin.Substring(11, 1)
            If Beacon = "1" Then
                Me.Beacon.Text = "On"
                Me.Beacon.BackColor = System.Drawing.Color.Green
            End If

            If Beacon = "0" Then
                Me.Beacon.Text = ""
                Me.Beacon.BackColor = System.Drawing.Color.Red
            End If


            ' Index 10 is bit 5.
            RxSW = bin.Substring(10, 1)
            If RxSW = "1" Then
                SHFRx.Text = "On"
                SHFRx.BackColor = System.Drawing.Color.Green
            End If

            If RxSW = "0" Then
                SHFRx.Text = ""
                SHFRx.BackColor = System.Drawing.Color.Red
            End If

            ' Index 7 is bit 8. Indices 0 to 3, 8 and 9, which are bits 15 to 12, 7 and 6, are not
            ' read.
            Morse = bin.Substring(7, 1)
            If Morse = "1" Then
                Me.Morse.Text = "On"
                Me.Morse.BackColor = System.Drawing.Color.Green
            End If

            If Morse = "0" Then
                Me.Morse.Text = ""
                Me.Morse.BackColor = System.Drawing.Color.Red
            End If


            ' Index 6 is bit 9.
            PacketSW = bin.Substring(6, 1)

            If PacketSW = "1" Then
                Me.packetGen.Text = "On"
                Me.packetGen.BackColor = System.Drawing.Color.Green
            End If

            If PacketSW = "0" Then
                Me.packetGen.Text = ""
                Me.packetGen.BackColor = System.Drawing.Color.Red
            End If


            ' TLMMODE


            TLMMode = bin.Substring(4, 2)

            ' Indices 4 and 5 are bits 11 and 10. As with the tone routing, exactly one of four
            ' indicators lights; the example word gives "11", so Fast shows On.
            If TLMMode = "00" Then
                Me.TLMOff.Text = "Off"
                Me.TLMOff.BackColor = System.Drawing.Color.Green
                Me.VSLow.Text = ""
                Me.VSLow.BackColor = System.Drawing.Color.Red
                Me.SlowT.Text = ""
                Me.SlowT.BackColor = System.Drawing.Color.Red
                Me.Fast.Text = ""
                Me.Fast.BackColor = System.Drawing.Color.Red
            End If

            If TLMMode = "01" Then
                Me.TLMOff.Text = ""
                Me.TLMOff.BackColor = System.Drawing.Color.Red
                Me.VSLow.Text = "On"
                Me.VSLow.BackColor = System.Drawing.Color.Green
                Me.SlowT.Text = ""
                Me.SlowT.BackColor = System.Drawing.Color.Red
                Me.Fast.Text = ""
                Me.Fast.BackColor = System.Drawing.Color.Red
            End If

            If TLMMode = "10" Then
                Me.TLMOff.Text = ""
                Me.TLMOff.BackColor = System.Drawing.Color.Red
                Me.VSLow.Text = ""
                Me.VSLow.BackColor = System.Drawing.Color.Red
                Me.SlowT.Text = "On"
                Me.SlowT.BackColor = System.Drawing.Color.Green
                Me.Fast.Text = ""
                Me.Fast.BackColor = System.Drawing.Color.Red
            End If

            If TLMMode = "11" Then
                Me.TLMOff.Text = ""
                Me.TLMOff.BackColor = System.Drawing.Color.Red
                Me.VSLow.Text = ""
                Me.VSLow.BackColor = System.Drawing.Color.Red
                Me.SlowT.Text = ""
                Me.SlowT.BackColor = System.Drawing.Color.Red
                Me.Fast.Text = "On"
                Me.Fast.BackColor = System.Drawing.Color.Green
            End If
        End If

        ' Zeroing the upper nibbles limits the result to one byte, 0-255: "1F" gives 1*16 + 15 =
        ' 31.
        H4 = "0"
        H3 = "0"
        H2 = Mid(HexInput3, 1, 1)
        H1 = Mid(HexInput3, 2, 1)
        Convert()

        If DataError = "Error" Then
            Message.Text = "Error"
            DataError = ""
        Else
            Message.Text = D
        End If

        H4 = "0"
        H3 = "0"
        H2 = "0"
        ' The whole field goes into H1, so the ID must be a single hex character; a longer typed
        ' value matches no branch in Convert and shows Error.
        H1 = HexInput4
        Convert()

        If DataError = "Error" Then
            ROMID.Text = "Error"
            DataError = ""
        Else
            ROMID.Text = D
        End If

        ' Built from the label texts, so a field that failed appears as Error in the log line.
        NewResults = "Battery Voltage = " + BatteryV.Text + " Mode = " + Mode.Text + " Last Message Number = " + Message.Text + " ROMID = " + ROMID.Text

        ' Each line starts with a line break, which puts the first one on its own line below the
        ' header in AllResults.
        Results = Results + vbCrLf + NewResults

        ' Rebuilt in full on each decode: the header plus every line so far.
        AllResults = "DravoTor CW Telemetry Results:" + Results
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        ' The parse below reads from the start of the box, so the pasted frame must sit at the
        ' beginning of Input. A text shorter than a frame is left undecoded.
        Input.Paste()
        TLMInput = Input.Text
        If Len(TLMInput) < 19 Then Exit Sub
        HexInput1 = TLMInput.Substring(5, 4)
        ' Setting each Data box also fires its TextChanged handler, which stores the same value
        ' again.
        Data1.Text = HexInput1
        HexInput2 = TLMInput.Substring(10, 4)
        Data2.Text = HexInput2
        HexInput3 = TLMInput.Substring(15, 2)
        Data3.Text = HexInput3
        HexInput4 = TLMInput.Substring(18, 1)
        Data4.Text = HexInput4
        Decode()
    End Sub

    ''' <summary>
    ''' Appends one frame, rebuilt from the four Data boxes, to SaveIP in the layout the parsers
    ''' slice. It lines up only if the boxes hold 4, 4, 2 and 1 characters.
    ''' </summary>
    Private Sub SaveInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveInput.Click
        SaveIP = SaveIP + "KIWI " + Data1.Text + " " + Data2.Text + " " + Data3.Text + " " + Data4.Text + vbCrLf
        ' Setting Input.Text fires Input_TextChanged, which loads HexInput1..4 from the first saved
        ' line, so they are set back to the boxes' values for the next Decode.
        Input.Text = SaveIP
        HexInput1 = Data1.Text
        HexInput2 = Data2.Text
        HexInput3 = Data3.Text
        HexInput4 = Data4.Text
    End Sub

    ''' <summary>
    ''' Writes the log of entered frames; the StreamWriter creates the chosen file or replaces its
    ''' contents.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If SaveFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        SaveFD1.OverwritePrompt = True
        Dim w As StreamWriter
        w = New StreamWriter(SaveFD1.FileName)
        w.Write(SaveIP)
        w.Close()
        MsgBox("Text written to file")
    End Sub

    ''' <summary>
    ''' Writes the header and every decoded line in AllResults to the chosen file, replacing its
    ''' contents.
    ''' </summary>
    Private Sub SaveResultstofileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveResultstofileToolStripMenuItem.Click
        If SaveFD2.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        SaveFD2.OverwritePrompt = True
        Dim w As StreamWriter
        w = New StreamWriter(SaveFD2.FileName)
        w.Write(AllResults)
        w.Close()
        MsgBox("Text written to file")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        ' Opens the help page with its associated program; the name is relative, so it is looked
        ' up from the current working directory.
        System.Diagnostics.Process.Start("DravoTor-CW2.htm")
    End Sub

    ''' <summary>
    ''' Scans forward for the next frame. It tests for "KIWI" at the head, and drops one character
    ''' and repeats until a match is decoded or fewer than 19 characters remain.
    ''' </summary>
    Sub Kiwi()
StepNext:
        ' A whole frame needs 19 characters, as Substring(18, 1) does.
        If Len(TLMInput) < 19 Then
            MessageBox.Show("End Of TLM File Reached", "Load Result")
            GoTo Done
        End If

        ' Fires Input_TextChanged, which slices the head before the "KIWI" test below.
        Input.Text = TLMInput

        ' The match is case-sensitive and tested only at the head. On a match the fields are
        ' sliced at the same offsets as in Input_TextChanged and shown in the Data boxes before
        ' Decode.
        If TLMInput.Substring(0, 4) = "KIWI" Then
            HexInput1 = TLMInput.Substring(5, 4)
            Data1.Text = HexInput1
            HexInput2 = TLMInput.Substring(10, 4)
            Data2.Text = HexInput2
            HexInput3 = TLMInput.Substring(15, 2)
            Data3.Text = HexInput3
            HexInput4 = TLMInput.Substring(18, 1)
            Data4.Text = HexInput4
            Decode()
            GoTo Done
        Else
            TLMInput = TLMInput.Remove(0, 1)
            GoTo StepNext
        End If


Done:
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Printing starts only once at least one frame has been decoded.
            If AllResults <> "" Then PrintDocument1.Print()
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws all of AllResults inside the page margins; HasMorePages is never set, so the job
        ' is a single page.
        e.Graphics.DrawString(AllResults, Me.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
    End Sub

End Class
