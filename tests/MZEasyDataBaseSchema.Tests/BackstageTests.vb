Imports Project

''' <summary>Backstage and settings jobs: registration page, about, licence page, exit, skins, licence message.</summary>
Public Class BackstageTests
    ''' <summary>
    ''' Each test gets its own folder under the temp path, because xUnit builds a new class instance
    ''' per test and the GUID in "N" form (32 hex digits, no dashes) makes the name unique, so
    ''' project files from different tests never meet.
    ''' </summary>
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "mzdb" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Tests that change the skin file read its text first and write it back in Finally, so the
    ''' next start sees the skin it had before.
    ''' </summary>
    Private ReadOnly m_SkinFile As String = Path.Combine(ProgramFolder, "skin.ini")

    <Fact>
    Public Sub FirstStartOpensTheRegistrationPageTheSettingNames()
        ' The program reads the registration page address from its config, which sits beside the
        ' program.
        Dim config As String = Path.Combine(ProgramFolder, "MZEasyDataBaseSchema.exe.config")
        Dim original As String = File.ReadAllText(config)
        ' Points the program at the registration server in this document, on its default host and
        ' port, instead of the configured page.
        File.WriteAllText(config, original.Replace("http://registration.example/Software.aspx", "http://localhost:8085/Software.aspx"))
        ' Without registration.ini this start counts as a first start; File.Delete does not throw
        ' when the file is already gone.
        File.Delete(Path.Combine(ProgramFolder, "registration.ini"))
        Try
            ' Checks only that Navigate got the redirected address, not that any page loaded. The
            ' ']' right after the address means the argument ends there, so a longer address would
            ' not match.
            Assert.Contains(":http://localhost:8085/Software.aspx]", TracedStart("System.Windows.Forms.WebBrowser:Navigate", "Registration Form"))
            ' The placeholder record that keeps the prompt coming until a registration succeeds.
            Assert.Equal(gConstants.SharedEmailAddress, SchemeTreeHelper.DecryptText(File.ReadAllText(Path.Combine(ProgramFolder, "registration.ini"))))
        Finally
            ' Restoring in Finally means a failed assertion does not leave the redirected address
            ' behind for later starts.
            File.WriteAllText(config, original)
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheTitleVersionAndDescription()
        Dim main = NewMainForm()
        Dim shown As String() = Nothing
        ' The handler is registered before the click. It reads the labels and then presses OK,
        ' which closes the modal About box so the click can return.
        OnDialogs(Sub(f)
                      Dim about = CType(f, MZEasyDataBaseSchema.frmAbout)
                      shown = {about.lblTitle.Text, about.lblVersion.Text, about.lblDescription.Text}
                      about.btnOK.PerformClick()
                  End Sub)
        main.bbiAbout.PerformClick()
        Assert.Equal({"Easy DataBase Schema", "Version 1.0.0.0", "Database schema designer: tables and columns in a tree, SQL scripts, Visual Basic code and reports."}, shown)
    End Sub

    <Fact>
    Public Sub LicencePageShowsTheHardwareIdAndTheRefusedState()
        Dim main = NewMainForm()
        Dim shown As String() = Nothing
        OnDialogs(Sub(f)
                      Dim page = CType(f, MZEasyDataBaseSchema.frmRegistration)
                      shown = {page.txtHardwareID.Text, page.txtLicenseState.Text}
                      page.btnClose.PerformClick()
                  End Sub)
        ' A click as the button raises it (PerformClick does nothing while the form is not shown).
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.SimpleButton1, {EventArgs.Empty})
        ' GetWmiUUID here reads the system machine-id file, or falls back to the machine name,
        ' whatever flags it gets. "Invalid" is the name of the only state the licence source ever
        ' reports.
        Assert.Equal({Hardware.HardwareIdGenerator.GetWmiUUID(True, False, False, True, False, False), "Invalid"}, shown)
    End Sub

    ''' <summary>The main form with the project "Shop" open and a table added since it was saved.</summary>
    Private Function UnsavedShop() As MZEasyDataBaseSchema.frmMain
        Dim main = NewMainForm()
        SchemeTreeHelper.Project = New MZEasyDataBaseSchema.clsProject(m_Folder, "Shop", "ShopDb", "", "")
        SchemeTreeHelper.AddSchemeNode("Orders", "", "")
        ' Tick comes before anything that reads state the form refreshes, as the title checks in
        ' ProjectTests show.
        Tick(main)
        Return main
    End Function

    <Fact>
    Public Sub ExitWithUnsavedChangesSavesOnYesAndEnds()
        Dim main = UnsavedShop()
        ' The answers are used in order: the first for the exit question, the second for the save
        ' question. Yes then Yes saves and closes the form.
        OnDialogs(Answer(DialogResult.Yes), Answer(DialogResult.Yes))
        main.btnExit.PerformClick()
        ' Tables are written as "<table>|name|description|"; Orders has an empty description.
        Assert.Contains("<table>|Orders|", File.ReadAllText(SchemeTreeHelper.Project.SaveTo))
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitCancelledAtTheSaveQuestionKeepsTheProgramOpenAndTheFile()
        Dim main = UnsavedShop()
        ' Cancel at the second question stops the exit, so nothing is saved and the form stays
        ' undisposed.
        OnDialogs(Answer(DialogResult.Yes), Answer(DialogResult.Cancel))
        main.btnExit.PerformClick()
        Assert.DoesNotContain("Orders", File.ReadAllText(SchemeTreeHelper.Project.SaveTo))
        Assert.False(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub PickedSkinIsInTheSkinFileAndIsTheSkinAtTheNextStart()
        ' In-process the program's folder (Application.StartupPath) is the test runner's: the
        ' gallery writes there, and the file written is carried beside the program for its next
        ' start.
        Dim written As String = Path.Combine(Application.StartupPath, "skin.ini")
        Dim original As String = File.ReadAllText(m_SkinFile)
        ' A registration record is written first; without one, the start opens the registration
        ' form instead, as the first test shows.
        WriteRegistrationRecord()
        Try
            ' The gallery item is picked by its caption, and skin.ini then holds exactly that
            ' caption.
            NewMainForm().rgbiSkins.PerformGalleryItemClick("Office 2010 Blue")
            Assert.Equal("Office 2010 Blue", File.ReadAllText(written))
            File.Copy(written, m_SkinFile, True)
            ' The next start passes the saved name to UserLookAndFeel.SkinName.
            Assert.Contains(":Office 2010 Blue])", TracedStart("DevExpress.LookAndFeel.UserLookAndFeel:set_SkinName", "License"))
        Finally
            File.Delete(written)
            File.WriteAllText(m_SkinFile, original)
        End Try
    End Sub

    <Fact>
    Public Sub DefaultInTheSkinFileStartsWithTheDefaultSkin()
        Dim original As String = File.ReadAllText(m_SkinFile)
        WriteRegistrationRecord()
        ' The word "Default" in the file is not a skin name; the start maps it to
        ' gConstants.DefaultSkinName.
        File.WriteAllText(m_SkinFile, "Default")
        Try
            Assert.Contains(":" & gConstants.DefaultSkinName & "])", TracedStart("DevExpress.LookAndFeel.UserLookAndFeel:set_SkinName", "License"))
        Finally
            File.WriteAllText(m_SkinFile, original)
        End Try
    End Sub
End Class
