' Edits user, company and customer details held in UserAndCompanyDataModule through a three-tab
' form. On load the module's values are pushed into text controls found by tab and child position,
' and an empty date field is filled with the current time. OK copies the control texts back into
' the module and closes, while Cancel closes without copying, so edits are dropped. Save snapshots
' the controls into private fields, copies them into the module, has the module write its data
' file, then reassigns the module from the snapshot. All these copies share one position-to-field
' mapping, so reordering a tab's child controls must be mirrored in every one of them.
Imports System.IO

Public Class UserAndCompanyData

    ''' <summary>
    ''' Commits the edits to the shared module before closing; nothing is written to disk here,
    ''' unlike Save.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        GetDataFromControls()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching the module, so it keeps whatever it held when the form loaded or was
    ''' last saved.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The order matters: the snapshot must be taken before the module is overwritten, and the file
    ''' write must see the control values, so it sits between the copy-in and the restore.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveOldData()
        GetDataFromControls()
        ' The module writes whatever it currently holds, which at this point is the text just read
        ' from the controls.
        UserAndCompanyDataModule.WriteDetailsToDataFile()
        ' The snapshot was read from the same controls as GetDataFromControls, so the text fields
        ' end up with the same values; YEF is put back to what the module held before the write.
        GetOldData()

    End Sub

    ''' <summary>
    ''' Reads each field by position: tab 0 holds the user fields (indexes 0 to 3), tab 1 the
    ''' company fields (0 to 7), and tab 2 the customer and job fields (0 to 12). For example,
    ''' TabPages(1).Controls(4) always feeds City, so moving a control in the designer silently
    ''' shifts values into the wrong fields.
    ''' </summary>
    Private Sub GetDataFromControls()
        UserAndCompanyDataModule.Name = UserAndCompanyTabControl.TabPages(0).Controls(0).Text
        UserAndCompanyDataModule.Department = UserAndCompanyTabControl.TabPages(0).Controls(1).Text
        UserAndCompanyDataModule.Extension = UserAndCompanyTabControl.TabPages(0).Controls(2).Text
        UserAndCompanyDataModule.Fax = UserAndCompanyTabControl.TabPages(0).Controls(3).Text
        UserAndCompanyDataModule.Company1 = UserAndCompanyTabControl.TabPages(1).Controls(0).Text
        UserAndCompanyDataModule.Company2 = UserAndCompanyTabControl.TabPages(1).Controls(1).Text
        UserAndCompanyDataModule.Street = UserAndCompanyTabControl.TabPages(1).Controls(2).Text
        UserAndCompanyDataModule.Country = UserAndCompanyTabControl.TabPages(1).Controls(3).Text
        UserAndCompanyDataModule.City = UserAndCompanyTabControl.TabPages(1).Controls(4).Text
        UserAndCompanyDataModule.State = UserAndCompanyTabControl.TabPages(1).Controls(5).Text
        UserAndCompanyDataModule.Phone = UserAndCompanyTabControl.TabPages(1).Controls(6).Text
        UserAndCompanyDataModule.CompanyFax = UserAndCompanyTabControl.TabPages(1).Controls(7).Text
        UserAndCompanyDataModule.CustCompany1 = UserAndCompanyTabControl.TabPages(2).Controls(0).Text
        UserAndCompanyDataModule.CustCompany2 = UserAndCompanyTabControl.TabPages(2).Controls(1).Text
        UserAndCompanyDataModule.CustName = UserAndCompanyTabControl.TabPages(2).Controls(2).Text
        UserAndCompanyDataModule.CustStreet = UserAndCompanyTabControl.TabPages(2).Controls(3).Text
        UserAndCompanyDataModule.CustCity = UserAndCompanyTabControl.TabPages(2).Controls(4).Text
        UserAndCompanyDataModule.CustPhone = UserAndCompanyTabControl.TabPages(2).Controls(5).Text
        UserAndCompanyDataModule.Project = UserAndCompanyTabControl.TabPages(2).Controls(6).Text
        UserAndCompanyDataModule.JobNo = UserAndCompanyTabControl.TabPages(2).Controls(7).Text
        UserAndCompanyDataModule.TagNo = UserAndCompanyTabControl.TabPages(2).Controls(8).Text
        UserAndCompanyDataModule.SerialNo = UserAndCompanyTabControl.TabPages(2).Controls(9).Text
        UserAndCompanyDataModule.Certificates = UserAndCompanyTabControl.TabPages(2).Controls(10).Text
        UserAndCompanyDataModule.DateAndTime = UserAndCompanyTabControl.TabPages(2).Controls(11).Text
        ' Notes is not a direct child of the tab: index 12 is a container whose first child holds
        ' the text.
        UserAndCompanyDataModule.Notes = UserAndCompanyTabControl.TabPages(2).Controls(12).Controls(0).Text
    End Sub

    ''' <summary>
    ''' Name1 is used rather than Name to avoid clashing with the form's own Name property.
    ''' </summary>
    Private Name1, Department, Extension, Fax As String
    Private Company1, Company2, Street, Country, City, State, Phone, CompanyFax As String
    ''' <summary>
    ''' YEF has no control on the form; it is only carried through the snapshot so Save can restore
    ''' it.
    ''' </summary>
    Private YEF As Boolean
    Private CustCompany1, CustCompany2, CustName, CustStreet, CustCity, CustPhone As String
    Private Project, JobNo, TagNo, SerialNo, Certificates, DateAndTime, Notes As String

    ''' <summary>
    ''' Captures the same positions as GetDataFromControls, so the two methods must stay in step.
    ''' </summary>
    Private Sub SaveOldData()
        Name1 = UserAndCompanyTabControl.TabPages(0).Controls(0).Text
        Department = UserAndCompanyTabControl.TabPages(0).Controls(1).Text
        Extension = UserAndCompanyTabControl.TabPages(0).Controls(2).Text
        Fax = UserAndCompanyTabControl.TabPages(0).Controls(3).Text
        Company1 = UserAndCompanyTabControl.TabPages(1).Controls(0).Text
        Company2 = UserAndCompanyTabControl.TabPages(1).Controls(1).Text
        Street = UserAndCompanyTabControl.TabPages(1).Controls(2).Text
        Country = UserAndCompanyTabControl.TabPages(1).Controls(3).Text
        City = UserAndCompanyTabControl.TabPages(1).Controls(4).Text
        State = UserAndCompanyTabControl.TabPages(1).Controls(5).Text
        Phone = UserAndCompanyTabControl.TabPages(1).Controls(6).Text
        CompanyFax = UserAndCompanyTabControl.TabPages(1).Controls(7).Text
        ' The only value taken from the module rather than a control, since no control shows it.
        YEF = UserAndCompanyDataModule.YEF
        CustCompany1 = UserAndCompanyTabControl.TabPages(2).Controls(0).Text
        CustCompany2 = UserAndCompanyTabControl.TabPages(2).Controls(1).Text
        CustName = UserAndCompanyTabControl.TabPages(2).Controls(2).Text
        CustStreet = UserAndCompanyTabControl.TabPages(2).Controls(3).Text
        CustCity = UserAndCompanyTabControl.TabPages(2).Controls(4).Text
        CustPhone = UserAndCompanyTabControl.TabPages(2).Controls(5).Text
        Project = UserAndCompanyTabControl.TabPages(2).Controls(6).Text
        JobNo = UserAndCompanyTabControl.TabPages(2).Controls(7).Text
        TagNo = UserAndCompanyTabControl.TabPages(2).Controls(8).Text
        SerialNo = UserAndCompanyTabControl.TabPages(2).Controls(9).Text
        Certificates = UserAndCompanyTabControl.TabPages(2).Controls(10).Text
        DateAndTime = UserAndCompanyTabControl.TabPages(2).Controls(11).Text
        Notes = UserAndCompanyTabControl.TabPages(2).Controls(12).Controls(0).Text
    End Sub

    ''' <summary>
    ''' Exact inverse of the snapshot: each private field goes back to its matching module field,
    ''' YEF included.
    ''' </summary>
    Private Sub GetOldData()
        UserAndCompanyDataModule.Name = Name1
        UserAndCompanyDataModule.Department = Department
        UserAndCompanyDataModule.Extension = Extension
        UserAndCompanyDataModule.Fax = Fax
        UserAndCompanyDataModule.Company1 = Company1
        UserAndCompanyDataModule.Company2 = Company2
        UserAndCompanyDataModule.Street = Street
        UserAndCompanyDataModule.Country = Country
        UserAndCompanyDataModule.City = City
        UserAndCompanyDataModule.State = State
        UserAndCompanyDataModule.Phone = Phone
        UserAndCompanyDataModule.CompanyFax = CompanyFax
        UserAndCompanyDataModule.YEF = YEF
        UserAndCompanyDataModule.CustCompany1 = CustCompany1
        UserAndCompanyDataModule.CustCompany2 = CustCompany2
        UserAndCompanyDataModule.CustName = CustName
        UserAndCompanyDataModule.CustStreet = CustStreet
        UserAndCompanyDataModule.CustCity = CustCity
        UserAndCompanyDataModule.CustPhone = CustPhone
        UserAndCompanyDataModule.Project = Project
        UserAndCompanyDataModule.JobNo = JobNo
        UserAndCompanyDataModule.TagNo = TagNo
        UserAndCompanyDataModule.SerialNo = SerialNo
        UserAndCompanyDataModule.Certificates = Certificates
        UserAndCompanyDataModule.DateAndTime = DateAndTime
        UserAndCompanyDataModule.Notes = Notes

    End Sub


    ''' <summary>
    ''' Sets the window icon, then loads the module's values into the controls; the date check must
    ''' run after GetDataFromModule, or the loaded value would overwrite the default.
    ''' </summary>
    Private Sub UserAndCompanyData_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With no logo file the form keeps its default icon, and no exception is raised.
        If System.IO.File.Exists(ApplicationConfig.LogoPath) Then
            Dim b As Bitmap = CType(Image.FromFile(ApplicationConfig.LogoPath), Bitmap)
            Me.Icon = Icon.FromHandle(b.GetHicon())
            ' The icon is built from a separate handle, so the bitmap can be disposed at once,
            ' which also releases the lock that Image.FromFile holds on the file.
            b.Dispose()
        End If

        GetDataFromModule()
        ' Only an empty date is filled, so a saved date survives reopening; the default uses the
        ' current culture's format, for example the short date followed by the long time.
        If UserAndCompanyTabControl.TabPages(2).Controls(11).Text = "" Then
            UserAndCompanyTabControl.TabPages(2).Controls(11).Text = DateTime.Now.ToString()
        End If
    End Sub


    ''' <summary>
    ''' Mirror of GetDataFromControls, writing module values into the same positions. YEF is not
    ''' shown.
    ''' </summary>
    Private Sub GetDataFromModule()
        UserAndCompanyTabControl.TabPages(0).Controls(0).Text = UserAndCompanyDataModule.Name
        UserAndCompanyTabControl.TabPages(0).Controls(1).Text = UserAndCompanyDataModule.Department
        UserAndCompanyTabControl.TabPages(0).Controls(2).Text = UserAndCompanyDataModule.Extension
        UserAndCompanyTabControl.TabPages(0).Controls(3).Text = UserAndCompanyDataModule.Fax

        UserAndCompanyTabControl.TabPages(1).Controls(0).Text = UserAndCompanyDataModule.Company1
        UserAndCompanyTabControl.TabPages(1).Controls(1).Text = UserAndCompanyDataModule.Company2
        UserAndCompanyTabControl.TabPages(1).Controls(2).Text = UserAndCompanyDataModule.Street
        UserAndCompanyTabControl.TabPages(1).Controls(3).Text = UserAndCompanyDataModule.Country
        UserAndCompanyTabControl.TabPages(1).Controls(4).Text = UserAndCompanyDataModule.City
        UserAndCompanyTabControl.TabPages(1).Controls(5).Text = UserAndCompanyDataModule.State
        UserAndCompanyTabControl.TabPages(1).Controls(6).Text = UserAndCompanyDataModule.Phone
        UserAndCompanyTabControl.TabPages(1).Controls(7).Text = UserAndCompanyDataModule.CompanyFax

        UserAndCompanyTabControl.TabPages(2).Controls(0).Text = UserAndCompanyDataModule.CustCompany1
        UserAndCompanyTabControl.TabPages(2).Controls(1).Text = UserAndCompanyDataModule.CustCompany2
        UserAndCompanyTabControl.TabPages(2).Controls(2).Text = UserAndCompanyDataModule.CustName
        UserAndCompanyTabControl.TabPages(2).Controls(3).Text = UserAndCompanyDataModule.CustStreet
        UserAndCompanyTabControl.TabPages(2).Controls(4).Text = UserAndCompanyDataModule.CustCity
        UserAndCompanyTabControl.TabPages(2).Controls(5).Text = UserAndCompanyDataModule.CustPhone
        UserAndCompanyTabControl.TabPages(2).Controls(6).Text = UserAndCompanyDataModule.Project
        UserAndCompanyTabControl.TabPages(2).Controls(7).Text = UserAndCompanyDataModule.JobNo
        UserAndCompanyTabControl.TabPages(2).Controls(8).Text = UserAndCompanyDataModule.TagNo
        UserAndCompanyTabControl.TabPages(2).Controls(9).Text = UserAndCompanyDataModule.SerialNo
        UserAndCompanyTabControl.TabPages(2).Controls(10).Text = UserAndCompanyDataModule.Certificates
        UserAndCompanyTabControl.TabPages(2).Controls(11).Text = UserAndCompanyDataModule.DateAndTime
        ' Notes goes into the first child of the container at index 12, matching how it is read
        ' back.
        UserAndCompanyTabControl.TabPages(2).Controls(12).Controls(0).Text = UserAndCompanyDataModule.Notes
    End Sub

End Class
