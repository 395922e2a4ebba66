''' <summary>
''' Drives the File menu, the Step, Save Input and Exit controls and Print through their click
''' handlers on newly shown forms, answering each modal dialog from a Dialogs queue. Tests check the
''' decoded fields, the dialog titles seen, and the files written. Input comes from temporary files,
''' the shared TLMInput and SaveIP values, or the clipboard. The print test goes past the form: it
''' watches for a new PDF file and a new completed job on the queue picked in the print dialog.
''' </summary>
Public Class FileMenuTests

    ''' <summary>
    ''' Two frame lines set among noise lines. The Step test expects the noise to be skipped,
    ''' reaching 0FA3 and then 1000.
    ''' </summary>
    Private Const Telemetry As String = "noise before" & vbCrLf & "KIWI 0FA3 0A35 1F 7" & vbCrLf & "more noise" & vbCrLf &
        "KIWI 1000 0C03 20 3"

    Private Shared Function TempFile() As String
        ' A GUID name gives each test its own file in the temp folder, so runs cannot collide.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
    End Function

    <Fact>
    Sub OpenDecodesTheFrameAtTheHeadOfTheFile()
        Dim name = TempFile()
        File.WriteAllText(name, "KIWI 0FA3 0A35 1F 7" & vbCrLf & "noise 123 xx" & vbCrLf)
        ' Another program still has the file open for writing.
        Using w As New FileStream(name, FileMode.Open, FileAccess.Write, FileShare.Read),
              f = Dialogs.NewForm(), d As New Dialogs(Dialogs.Accept(name), Dialogs.Accept())
            ' The writer shares the file for reading, so Open can still read it. Only the file
            ' chooser appears, so the second queued Accept goes unused.
            f.OpenToolStripMenuItem.PerformClick()
            Assert.Equal(1, d.Titles.Count)
            Assert.Equal("0FA3", f.Data1.Text)
            Assert.Equal("14.77", f.BatteryV.Text)
            Assert.Equal("7", f.ROMID.Text)
            Assert.StartsWith("KIWI 0FA3", f.Input.Text)
        End Using
    End Sub

    <Fact>
    Sub CancelledOpenChangesNothing()
        ' Cancelling the file dialog must leave the earlier input text and an empty Data #1, and
        ' no second dialog appears.
        Using f = Dialogs.NewForm(), d As New Dialogs(Sub(dialog) dialog.CancelButton.PerformClick(), Dialogs.Accept())
            CWBeacon.TLMInput = Telemetry
            f.Input.Text = Telemetry
            f.OpenToolStripMenuItem.PerformClick()
            Assert.Equal(1, d.Titles.Count)
            Assert.Equal("", f.Data1.Text)
            Assert.Equal(Telemetry, f.Input.Text)
        End Using
    End Sub

    <Fact>
    Sub FileShorterThanAFrameReportsTheEnd()
        Dim name = TempFile()
        ' Four characters are shorter than a frame, so a second dialog titled Load Result follows
        ' the file dialog.
        File.WriteAllText(name, "KIWI")
        Using f = Dialogs.NewForm(), d As New Dialogs(Dialogs.Accept(name), Dialogs.Accept())
            f.OpenToolStripMenuItem.PerformClick()
            Assert.Equal("Load Result", d.Titles(1))
        End Using
    End Sub

    <Fact>
    Sub StepGoesToTheNextFrameUpToTheLastThenReportsTheEnd()
        Using f = Dialogs.NewForm(), d As New Dialogs(Dialogs.Accept())
            CWBeacon.TLMInput = Telemetry
            ' The first Step decodes the first frame in TLMInput and the second Step moves to the
            ' next. The third finds none left and shows Load Result while keeping the last frame's
            ' fields.
            f.FrameStep.PerformClick()
            Assert.Equal("0FA3", f.Data1.Text)
            f.FrameStep.PerformClick()
            Assert.Equal("1000", f.Data1.Text)
            Assert.Equal("On", f.Fast.Text)
            Assert.Empty(d.Titles)
            f.FrameStep.PerformClick()
            Assert.Equal({"Load Result"}, d.Titles)
            Assert.Equal("1000", f.Data1.Text)
        End Using
    End Sub

    <Fact>
    Sub PasteDecodesTheFrameOnTheClipboard()
        Using f = Dialogs.NewForm()
            ' A whole frame on the clipboard is decoded; 20 hex gives Message 32.
            Clipboard.SetText("KIWI 1000 0C03 20 3")
            f.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("1000", f.Data1.Text)
            Assert.Equal("0C03", f.Data2.Text)
            Assert.Equal("15.11", f.BatteryV.Text)
            Assert.Equal("32", f.Message.Text)
            f.Input.Text = ""
            ' A partial frame is pasted into the input as it is, and the fields decoded earlier
            ' stay unchanged.
            Clipboard.SetText("KIWI 10")
            f.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("KIWI 10", f.Input.Text)
            Assert.Equal("1000", f.Data1.Text)
        End Using
    End Sub

    <Fact>
    Sub SaveInputAppendsTheFrameLineAndShowsIt()
        Using f = Dialogs.NewForm()
            ' SaveIP already holds one line, so saving appends the line built from the four fields
            ' with a trailing CRLF, and the input box then shows the whole saved text.
            CWBeacon.SaveIP = "KIWI 1000 0C03 20 3" & vbCrLf
            f.Data1.Text = "0FA3"
            f.Data2.Text = "0A35"
            f.Data3.Text = "1F"
            f.Data4.Text = "7"
            f.SaveInput.PerformClick()
            Dim saved = "KIWI 1000 0C03 20 3" & vbCrLf & "KIWI 0FA3 0A35 1F 7" & vbCrLf
            Assert.Equal(saved, CWBeacon.SaveIP)
            Assert.Equal(saved, f.Input.Text)
            f.Decode1.PerformClick()
            Assert.Equal("14.77", f.BatteryV.Text)
        End Using
    End Sub

    ' Each save answers the file dialog, the prompt to create the file, then "Text written to file".
    <Fact>
    Sub SaveInputToFileWritesTheSavedInput()
        Dim name = TempFile()
        Using f = Dialogs.NewForm(), d As New Dialogs(Dialogs.Accept(name), Dialogs.Accept(), Dialogs.Accept())
            CWBeacon.SaveIP = "KIWI 0FA3 0A35 1F 7" & vbCrLf
            f.SaveToolStripMenuItem.PerformClick()
            Assert.Equal(3, d.Titles.Count)
            ' The file holds exactly SaveIP, including its trailing CRLF.
            Assert.Equal("KIWI 0FA3 0A35 1F 7" & vbCrLf, File.ReadAllText(name))
        End Using
    End Sub

    <Fact>
    Sub SaveResultsWritesAllDecodesSoFar()
        Dim name = TempFile()
        Using f = Dialogs.NewForm(), d As New Dialogs(Dialogs.Accept(name), Dialogs.Accept(), Dialogs.Accept())
            f.Input.Text = "KIWI 0FA3 0A35 1F 7"
            f.Decode1.PerformClick()
            f.Input.Text = "KIWI 1000 0C03 20 3"
            f.Decode1.PerformClick()
            f.SaveResultstofileToolStripMenuItem.PerformClick()
            Assert.Equal(CWBeacon.AllResults, File.ReadAllText(name))
            ' The count of three lines pins the layout of the results text for two decodes.
            Assert.Equal(3, File.ReadAllLines(name).Length)
        End Using
    End Sub

    Private Shared Function Run(program As String, arguments As String) As String
        ' Runs a program without the shell and reads its redirected standard output to the end
        ' before disposing it. The exit code is not checked.
        Using p = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    ' The printer stand-in's default queue is "PDF"; the dialog picks its second queue, "Second".
    <Fact>
    Sub PrintSendsTheResultsToThePrinterChosenInTheDialog()
        ' New PDFs are looked for in the PDF folder under the home directory. The files already
        ' there are recorded first, so only a new one counts.
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf"), New String() {})
        ' The completed jobs on the Second queue are listed before printing, so a change
        ' afterwards shows that a job reached that queue.
        Dim jobsBefore = Run("lpstat", "-W completed -o Second")
        Dim choose = Sub(dialog As Form)
                         ' Picks Second in the first combo box of the dialog's first group box,
                         ' then presses the accept button.
                         dialog.Controls.OfType(Of GroupBox)().First().Controls.OfType(Of ComboBox)().First().SelectedItem = "Second"
                         CType(dialog.AcceptButton, Button).PerformClick()
                     End Sub
        Using f = Dialogs.NewForm(), d As New Dialogs(choose)
            f.Input.Text = "KIWI 0FA3 0A35 1F 7"
            f.Decode1.PerformClick()
            f.PrintToolStripMenuItem.PerformClick()
            Assert.Equal({"Print"}, d.Titles)
        End Using
        Dim text = ""
        ' Polls up to 60 times at 500 ms, about 30 seconds, for a new PDF. Once one appears, an
        ' extra half second passes before pdftotext writes its text to standard output.
        For i = 1 To 60
            Threading.Thread.Sleep(500)
            Dim pdf = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then
                Threading.Thread.Sleep(500)
                text = Run("pdftotext", """" & pdf & """ -")
                Exit For
            End If
        Next
        ' The text stays empty if no PDF turned up, so this assertion fails in that case.
        Assert.Contains("Battery Voltage = 14.77", text)
        Assert.NotEqual(jobsBefore, Run("lpstat", "-W completed -o Second"))
    End Sub

    <Fact>
    Sub ExitButtonAndMenuCloseTheForm()
        ' Each way of closing is checked on its own new form. Closing a shown, non-modal form
        ' disposes it.
        Dim f = Dialogs.NewForm()
        f.ExitButton.PerformClick()
        Assert.True(f.IsDisposed)
        f = Dialogs.NewForm()
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
