''' <summary>The start: registration at the first start, the licence check, the main window.</summary>
Public Class StartTests
    Private ReadOnly m_Record As String = Path.Combine(ProgramFolder, "registration.ini")

    <Fact>
    Public Sub FirstStartWritesThePlaceholderAndAsksForRegistration()
        File.Delete(m_Record)
        Using program As Process = StartProgram()
            Try
                Assert.True(WaitForWindow("Registration Form"))
                Assert.Equal(gConstants.SharedEmailAddress, Global.Project.SchemeTreeHelper.DecryptText(File.ReadAllText(m_Record)))
            Finally
                program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RegisteredStartShowsTheRefusingLicenceCheckThenTheMainWindowWithTheProject()
        ' The record a successful registration leaves beside the program.
        File.WriteAllText(m_Record, Global.Project.SchemeTreeHelper.EncryptText(Environment.MachineName))
        Dim folder As String = Path.Combine(Path.GetTempPath(), "start" & Guid.NewGuid.ToString("N"))
        Dim project As New MZEasyDataBaseSchema.clsProject(folder, "Shop", "ShopDb", "", "")
        Using program As Process = StartProgram(project.SaveTo)
            Try
                Assert.True(WaitForWindow("License"))
                PressKey("Return")
                Assert.True(WaitForWindow("MEDBS Shop"))
            Finally
                program.Kill()
            End Try
        End Using
    End Sub
End Class
