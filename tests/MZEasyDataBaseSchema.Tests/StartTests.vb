''' <summary>The start with a registration record: the refusing licence check, then the main window.</summary>
Public Class StartTests
    <Fact>
    Public Sub RegisteredStartShowsTheRefusingLicenceCheckReadablyThenTheMainWindowWithTheProject()
        ' The registration record must exist before the program starts for this path to be taken.
        WriteRegistrationRecord()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "start" & Guid.NewGuid.ToString("N"))
        Dim project As New MZEasyDataBaseSchema.clsProject(folder, "Shop", "ShopDb", "", "")
        ' The program runs as its own process, given the saved project's path; its output is read
        ' only after it ends.
        Using program As Process = StartProgram("System.Windows.Forms.Label:set_Text", project.SaveTo)
            Try
                Assert.True(WaitForWindow("License"))
                PressKey("Return")
                Assert.True(WaitForWindow("MEDBS Shop"))
            Finally
                ' Kill sits in Finally so the program never stays running when a wait fails.
                program.Kill()
            End Try
            ' Read after Kill, so ReadToEnd returns everything written before the process ended.
            Assert.Contains(":There is an Issue with Your License. Please Contact @support (https://support.example/contact) To Complete your License Verification])", program.StandardOutput.ReadToEnd())
        End Using
    End Sub
End Class
