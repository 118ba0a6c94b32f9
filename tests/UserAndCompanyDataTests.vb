Imports System.IO

''' <summary>
''' Drives the user and company dialog through its menu item and checks how it exchanges values with
''' UserAndCompanyDataModule and DataFile.xml.
''' </summary>
Public Class UserAndCompanyDataTests
    Inherits MainWindowTest

    ''' <summary>
    ''' This is the same folder as the program's executable, where the dialog saves and Form1 reads
    ''' the user data.
    ''' </summary>
    Private ReadOnly DataFile As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath), "DataFile.xml")

    Private Sub EditInDialog(answer As Action(Of UserAndCompanyData))
        ' The dialog is modal, so the edits run from OnModal's timer while the menu click is still
        ' blocked.
        OnModal(Sub() Main.UserAndCompanyDataToolStripMenuItem.PerformClick(), Sub(f) answer(CType(f, UserAndCompanyData)))
    End Sub

    <Fact>
    Public Sub TheDialogFillsFromTheModuleOkKeepsTheEditsCancelDropsThem()
        UserAndCompanyDataModule.Name = "Module Name"
        UserAndCompanyDataModule.CustCompany1 = "Module Customer"
        ' The dialog fills its fields from the module when it opens; OK writes edits back only
        ' into the module.
        EditInDialog(Sub(dialog)
                         Assert.Equal("Module Name", dialog.txtName.Text)
                         Assert.Equal("Module Customer", dialog.txtCustCompany1.Text)
                         dialog.txtJobNumber.Text = "Job 7"
                         dialog.txtNotes.Text = "Kept"
                         dialog.btnOk.PerformClick()
                     End Sub)
        Assert.Equal("Job 7", UserAndCompanyDataModule.JobNo)
        Assert.Equal("Kept", UserAndCompanyDataModule.Notes)

        ' Reopening the dialog shows the job number from the first run, which confirms that OK
        ' stored it.
        EditInDialog(Sub(dialog)
                         Assert.Equal("Job 7", dialog.txtJobNumber.Text)
                         dialog.txtName.Text = "Dropped"
                         dialog.btnCancel.PerformClick()
                     End Sub)
        ' Cancel discards "Dropped", so the module keeps the name set before.
        Assert.Equal("Module Name", UserAndCompanyDataModule.Name)
    End Sub

    <Fact>
    Public Sub SaveWritesTheUserDataThatTheNextStartReadsBack()
        ' A file without the User node can't be saved to, and the user is told.
        File.WriteAllText(DataFile, "<Data />")
        Dim message As Form = Nothing
        EditInDialog(Sub(dialog)
                         ' Save on a file that has no User node shows a message box; the nested
                         ' OnModal catches and closes it.
                         OnModal(Sub() dialog.btnSave.PerformClick(),
                                 Sub(box)
                                     message = box
                                     box.Close()
                                 End Sub)
                         dialog.btnCancel.PerformClick()
                     End Sub)
        Assert.NotNull(message)
        ' With the file deleted, the first Save creates it.
        File.Delete(DataFile)
        Try
            EditInDialog(Sub(dialog)
                             dialog.txtName.Text = "First Name"
                             dialog.txtCity.Text = "First City"
                             dialog.btnSave.PerformClick()
                             Assert.True(File.Exists(DataFile))
                             dialog.txtName.Text = "Second Name"
                             ' YEF is set only in the module, not in the dialog, and must still
                             ' hold after the second Save.
                             UserAndCompanyDataModule.YEF = True
                             dialog.btnSave.PerformClick()
                             Assert.True(UserAndCompanyDataModule.YEF)
                             dialog.btnCancel.PerformClick()
                         End Sub)
            ' The module values are cleared so that only the reload on the next start can bring
            ' them back.
            UserAndCompanyDataModule.Name = ""
            UserAndCompanyDataModule.City = ""
            UserAndCompanyDataModule.YEF = False
            Main.Close()
            ' Closing the default instance lets this call build a new Form1, whose Show reads
            ' DataFile.xml again.
            Dim nextStart = Global.WindowsApplication1.My.MyProject.Forms.Form1
            nextStart.Show()
            Assert.Equal("Second Name", UserAndCompanyDataModule.Name)
            ' The city was saved only once, by the first Save, and survives the second Save that
            ' changed only the name.
            Assert.Equal("First City", UserAndCompanyDataModule.City)
            Assert.True(UserAndCompanyDataModule.YEF)
        Finally
            ' The file is deleted even when an assertion fails, so later tests do not load these
            ' saved user values.
            File.Delete(DataFile)
        End Try
    End Sub
End Class
