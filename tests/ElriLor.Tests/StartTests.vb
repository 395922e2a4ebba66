''' <summary>
''' Checks the program as a whole: it starts under mono and stays up, the About box shows a title
''' and version and closes on OK, and the help page sits beside the built assembly.
''' </summary>
Public Class StartTests

    Private Shared ReadOnly Folder As String = Path.GetDirectoryName(GetType(CWBeacon).Assembly.Location)

    <Fact>
    Sub ProgramStartsAndKeepsItsMainWindowOpen()
        Dim info As New ProcessStartInfo("mono", "ElriLor.exe") With {
            .WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardError = True}
        Using p = Process.Start(info)
            ' Standard error is read asynchronously, so a full pipe cannot stall the child during
            ' the eight-second wait. A process still running then counts as success and is killed.
            Dim errors = p.StandardError.ReadToEndAsync()
            Dim exited = p.WaitForExit(8000)
            If Not exited Then p.Kill()
            p.WaitForExit()
            Assert.False(exited, "the program ended at start: " & errors.Result)
            Assert.DoesNotContain("Exception", errors.Result)
        End Using
    End Sub

    <Fact>
    Sub AboutShowsTitleAndVersionAndOkClosesIt()
        Dim about As AboutBox1 = Nothing
        Using f = Dialogs.NewForm(), d As New Dialogs(Sub(box)
                                                          about = CType(box, AboutBox1)
                                                          about.OKButton.PerformClick()
                                                      End Sub)
            f.AboutToolStripMenuItem.PerformClick()
            ' My.Application.Info reads the entry assembly: here the test runner, in use ElriLor.
            Assert.StartsWith("About ", Assert.Single(d.Titles))
            Assert.StartsWith("Version ", about.LabelVersion.Text)
            ' OK closes the box, so it is no longer visible.
            Assert.False(about.Visible)
        End Using
    End Sub

    <Fact>
    Sub HelpPageShipsBesideTheProgram()
        Assert.True(File.Exists(Path.Combine(Folder, "DravoTor-CW2.htm")))
    End Sub
End Class
