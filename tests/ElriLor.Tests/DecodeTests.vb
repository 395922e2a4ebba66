Imports System.Drawing

Public Class DecodeTests

    ''' <summary>
    ''' Builds a newly shown form with the shared decoder state cleared, types the four hex fields
    ''' and clicks Decode, so each test reads the decoded boxes straight from the returned form.
    ''' </summary>
    Private Shared Function Decoded(d1 As String, d2 As String, d3 As String, d4 As String) As CWBeacon
        Dim f = Dialogs.NewForm()
        f.Data1.Text = d1
        f.Data2.Text = d2
        f.Data3.Text = d3
        f.Data4.Text = d4
        f.Decode1.PerformClick()
        Return f
    End Function

    <Fact>
    Sub DecodeButtonShowsEveryField()
        ' 1F hex is 31 for Message. 0A35 is shown as its 16 binary digits: its low two bits 01
        ' pick Rx0Audio, and its bits 11-10, which are 10, pick SlowT.
        Using f = Decoded("0FA3", "0A35", "1F", "7")
            Assert.Equal("14.77", f.BatteryV.Text)
            Assert.Equal("0000101000110101", f.Mode.Text)
            Assert.Equal("On", f.Rx0Audio.Text)
            Assert.Equal("On", f.LinearTx.Text)
            Assert.Equal("", f.FMTx.Text)
            Assert.Equal("On", f.Beacon.Text)
            Assert.Equal("On", f.SHFRx.Text)
            Assert.Equal("", f.Morse.Text)
            Assert.Equal("On", f.packetGen.Text)
            Assert.Equal("On", f.SlowT.Text)
            Assert.Equal("31", f.Message.Text)
            Assert.Equal("7", f.ROMID.Text)
            ' EndsWith is used so that only the tail of the shared results text is checked, with
            ' its fields in the order Battery Voltage, Mode, Last Message Number, ROMID.
            Assert.EndsWith("Battery Voltage = 14.77 Mode = 0000101000110101 Last Message Number = 31 ROMID = 7", CWBeacon.AllResults)
        End Using
    End Sub

    <Fact>
    Sub FrameTypedKeyByKeyIntoFileInputDecodes()
        Using f = Dialogs.NewForm()
            ' Assigns each prefix of the frame line, from 1 to 19 characters, in turn, as typing
            ' would, and ends on the whole line.
            For i = 1 To 19
                f.Input.Text = "KIWI 1000 0C03 20 3".Substring(0, i)
            Next
            f.Decode1.PerformClick()
            ' 20 hex is 32 for Message, and 0C03 has bits 11-10 both set, which the Fast box
            ' shows.
            Assert.Equal("15.11", f.BatteryV.Text)
            Assert.Equal("On", f.Fast.Text)
            Assert.Equal("32", f.Message.Text)
            Assert.Equal("3", f.ROMID.Text)
        End Using
    End Sub

    ' The two lowest bits pick one tone routing and bits 11-10 one telemetry mode.
    <Theory>
    <InlineData("0000", "modem1", "TLMOff", "Off")>
    <InlineData("0401", "Rx0Audio", "VSLow", "On")>
    <InlineData("0802", "modem2", "SlowT", "On")>
    <InlineData("0c03", "Rx1Audio", "Fast", "On")>
    Sub ExactlyOneRoutingAndOneModeBoxIsSet(data2 As String, routing As String, mode As String, modeText As String)
        ' Only Data #2 varies between cases and the other fields stay zero. For 0802, for example,
        ' the low bits 10 pick modem2 and bits 11-10, also 10, pick SlowT.
        Using f = Decoded("0000", data2, "00", "0")
            For Each box In {"modem1", "Rx0Audio", "modem2", "Rx1Audio"}
                ' The chosen routing box must read On on green, and each other routing box must be
                ' blank on red.
                Assert.Equal(If(box = routing, "On", ""), f.Telemetry.Controls(box).Text)
                Assert.Equal(If(box = routing, Color.Green, Color.Red), f.Telemetry.Controls(box).BackColor)
            Next
            For Each box In {"TLMOff", "VSLow", "SlowT", "Fast"}
                ' For 0000 the TLMOff box reads Off rather than On, so the expected mode text is
                ' passed in per case.
                Assert.Equal(If(box = mode, modeText, ""), f.Telemetry.Controls(box).Text)
            Next
        End Using
    End Sub

    <Fact>
    Sub BadHexDigitShowsErrorInRedForItsFieldOnly()
        ' G and Z are not hex digits, so Battery and Mode show Error on red, while Message and
        ' ROMID, whose fields are valid, still decode.
        Using f = Decoded("0FG3", "0A3Z", "1F", "7")
            Assert.Equal("Error", f.BatteryV.Text)
            Assert.Equal(Color.Red, f.BatteryV.BackColor)
            Assert.Equal("Error", f.Mode.Text)
            Assert.Equal(Color.Red, f.Mode.BackColor)
            Assert.Equal("31", f.Message.Text)
            Assert.Equal("7", f.ROMID.Text)
        End Using
        ' A valid decode on a new form shows the battery box on white.
        Using f = Decoded("0FA3", "0A35", "1F", "7")
            Assert.Equal("14.77", f.BatteryV.Text)
            Assert.Equal(Color.White, f.BatteryV.BackColor)
        End Using
        ' Data #1 never edited, Data #2 and #3 one digit short.
        CWBeacon.HexInput1 = Nothing
        ' With HexInput1 cleared beforehand, the empty Data #1 gives Error just as the short Data
        ' #2 and Data #3 do, while the one-digit Data #4 still decodes.
        Using f = Decoded("", "0A3", "1", "7")
            Assert.Equal("Error", f.BatteryV.Text)
            Assert.Equal("Error", f.Mode.Text)
            Assert.Equal("Error", f.Message.Text)
            Assert.Equal("7", f.ROMID.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("1A")>
    <InlineData("")>
    Sub Data4ThatIsNotOneHexDigitShowsError(data4 As String)
        ' Data #4 must be exactly one hex digit. Two digits or none both give Error for ROMID and
        ' leave Message, decoded from Data #3, untouched.
        Using f = Decoded("0FA3", "0A35", "1F", data4)
            Assert.Equal("Error", f.ROMID.Text)
            Assert.Equal("31", f.Message.Text)
        End Using
    End Sub
End Class
