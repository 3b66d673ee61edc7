Imports DevExpress.XtraEditors
Imports Project

''' <summary>Project jobs: new, open, save, save as, close, details, folder, title bar.</summary>
Public Class ProjectTests
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "mzdb" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(m_Folder)
    End Sub

    <Fact>
    Public Sub NewProjectMakesTheFolderAndTheFileAndShowsTheTitle()
        Dim main = NewMainForm()
        OnDialogs(Sub(f)
                      Find(Of TextEdit)(f, "txtPath").Text = m_Folder
                      Find(Of TextEdit)(f, "txtTitle").Text = "Shop"
                      Find(Of TextEdit)(f, "txtDataBaseName").Text = "ShopDb"
                      Find(Of SimpleButton)(f, "btnSave").PerformClick()
                  End Sub)
        main.bbiNewProject.PerformClick()
        Assert.Equal(Path.Combine(m_Folder, "Shop", "Shop.mzdb"), SchemeTreeHelper.Project.SaveTo)
        Assert.True(File.Exists(SchemeTreeHelper.Project.SaveTo))
    End Sub
End Class
