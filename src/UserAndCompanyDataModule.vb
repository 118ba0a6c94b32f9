''' <summary>
''' Holds user, company and customer details in shared module-level fields and saves the user and
''' company subset to DataFile.xml in the folder of the running assembly. ReadDetailsFromDataFile
''' loads the file and copies the children of /Data/User into the fields by position.
''' WriteDetailsToDataFile either builds a new file through CreateNode or overwrites the existing
''' elements through UpdateNode. Every method locates the file through GetCurrentPath. Elements are
''' matched by index, not by name, so the append order in CreateNode and the index order in the
''' reader and in UpdateNode must stay identical. The Cust*, Project, JobNo and later fields are not
''' persisted in this module.
''' </summary>
Module UserAndCompanyDataModule
    Public Name As String
    Public Department As String
    Public Extension As String
    Public Fax As String
    Public Company1 As String
    Public Company2 As String
    Public Street As String
    Public Country As String
    Public City As String
    Public State As String
    Public Phone As String
    Public CompanyFax As String
    ''' <summary>
    ''' Saved as "True" or "False" by ToString and parsed back with Convert.ToBoolean.
    ''' </summary>
    Public YEF As Boolean
    Public CustCompany1 As String
    Public CustCompany2 As String
    Public CustName As String
    Public CustStreet As String
    Public CustCity As String
    Public CustPhone As String
    Public Project As String
    Public JobNo As String
    Public TagNo As String
    Public SerialNo As String
    Public Certificates As String
    Public DateAndTime As String
    Public Notes As String
    Public QuotationNo As String
    Public CustRef As String

    Public Sub ReadDetailsFromDataFile()
        ' Any failure is swallowed silently, such as a missing User node, too few children or
        ' unparsable YEF text. Fields assigned before the failure keep their new values, and the
        ' rest keep their old ones.
        Try
            Dim fileName As String = System.IO.Path.Combine(GetCurrentPath, "DataFile.xml")
            Dim xmlDoc As New System.Xml.XmlDocument
            ' Setting the resolver to Nothing stops Load from fetching external DTDs or entities
            ' referenced in the file.
            xmlDoc.XmlResolver = Nothing
            Dim userdata As Xml.XmlNodeList
            ' If the file does not exist, all fields are left unchanged.
            If (System.IO.File.Exists(fileName)) Then
                xmlDoc.Load(fileName)
                Dim userdetails As Xml.XmlNode = xmlDoc.SelectSingleNode("/Data/User")
                ' Indexing is positional, so any extra child node, such as an XML comment, shifts
                ' every later field.
                userdata = userdetails.ChildNodes
                Name = userdata.Item(0).InnerText
                Department = userdata.Item(1).InnerText
                Extension = userdata.Item(2).InnerText
                Fax = userdata.Item(3).InnerText
                Company1 = userdata.Item(4).InnerText
                Company2 = userdata.Item(5).InnerText
                Street = userdata.Item(6).InnerText
                Country = userdata.Item(7).InnerText
                City = userdata.Item(8).InnerText
                State = userdata.Item(9).InnerText
                Phone = userdata.Item(10).InnerText
                CompanyFax = userdata.Item(11).InnerText
                YEF = Convert.ToBoolean(userdata.Item(12).InnerText)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The fields must already hold the values to save.
    ''' </summary>
    Public Sub WriteDetailsToDataFile()
        Dim fileName As String = System.IO.Path.Combine(GetCurrentPath, "DataFile.xml")

        Try
            ' An existing file without /Data/User is not rebuilt. Instead UpdateNode throws, and
            ' the error message is shown.
            If Not System.IO.File.Exists(fileName) Then
                CreateNode(fileName)
            Else
                UpdateNode(fileName)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Public Sub CreateNode(ByVal currentPath As String)
        Dim xmlDoc As New System.Xml.XmlDocument
        Dim exmlDeclaration As System.Xml.XmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "utf-8", String.Empty)
        Dim root As Xml.XmlNode = xmlDoc.CreateElement("Data")
        ' The root does not exist yet, so DocumentElement is Nothing and the declaration is simply
        ' appended. This places it ahead of the root added next.
        xmlDoc.InsertBefore(exmlDeclaration, xmlDoc.DocumentElement)
        xmlDoc.AppendChild(root)
        Dim rootNode As Xml.XmlNode = xmlDoc.DocumentElement

        Dim UserNode As Xml.XmlElement = xmlDoc.CreateElement("User")

        Dim eName As Xml.XmlElement = xmlDoc.CreateElement("Name")
        eName.InnerText = Name
        Dim eDepartment As Xml.XmlElement = xmlDoc.CreateElement("Department")
        eDepartment.InnerText = Department
        Dim eExtension As Xml.XmlElement = xmlDoc.CreateElement("Extension")
        eExtension.InnerText = Extension
        Dim eFax As Xml.XmlElement = xmlDoc.CreateElement("Fax")
        eFax.InnerText = Fax
        Dim eCompany1 As Xml.XmlElement = xmlDoc.CreateElement("Company1")
        eCompany1.InnerText = Company1
        Dim eCompany2 As Xml.XmlElement = xmlDoc.CreateElement("Company2")
        eCompany2.InnerText = Company2
        Dim eStreet As Xml.XmlElement = xmlDoc.CreateElement("Street")
        eStreet.InnerText = Street
        Dim eCountry As Xml.XmlElement = xmlDoc.CreateElement("Country")
        eCountry.InnerText = Country
        Dim eCity As Xml.XmlElement = xmlDoc.CreateElement("City")
        eCity.InnerText = City
        Dim eState As Xml.XmlElement = xmlDoc.CreateElement("State")
        eState.InnerText = State
        Dim ePhone As Xml.XmlElement = xmlDoc.CreateElement("Phone")
        ePhone.InnerText = Phone
        Dim eCompanyFax As Xml.XmlElement = xmlDoc.CreateElement("CompanyFax")
        eCompanyFax.InnerText = CompanyFax
        Dim eYEF As Xml.XmlElement = xmlDoc.CreateElement("YEF")
        eYEF.InnerText = YEF.ToString
        rootNode.AppendChild(UserNode)
        ' The order of these appends fixes indices 0 to 12, with Name at 0 and YEF at 12.
        UserNode.AppendChild(eName)
        UserNode.AppendChild(eDepartment)
        UserNode.AppendChild(eExtension)
        UserNode.AppendChild(eFax)
        UserNode.AppendChild(eCompany1)
        UserNode.AppendChild(eCompany2)
        UserNode.AppendChild(eStreet)
        UserNode.AppendChild(eCountry)
        UserNode.AppendChild(eCity)
        UserNode.AppendChild(eState)
        UserNode.AppendChild(ePhone)
        UserNode.AppendChild(eCompanyFax)
        UserNode.AppendChild(eYEF)


        ' The parameter holds the full file path, not a folder, and Save overwrites any file
        ' already there.
        xmlDoc.Save(currentPath)
    End Sub

    Public Sub UpdateNode(ByVal currentPath As String)
        Dim Xdoc As New System.Xml.XmlDocument
        Xdoc.XmlResolver = Nothing
        Dim nodeList As Xml.XmlNodeList
        Xdoc.Load(currentPath)
        ' Only the existing elements are rewritten and none are added. A User node with fewer than
        ' 13 children makes the missing Item return Nothing, so the assignment throws.
        nodeList = Xdoc.SelectSingleNode("/Data/User").ChildNodes

        nodeList.Item(0).InnerText = Name
        nodeList.Item(1).InnerText = Department
        nodeList.Item(2).InnerText = Extension
        nodeList.Item(3).InnerText = Fax
        nodeList.Item(4).InnerText = Company1
        nodeList.Item(5).InnerText = Company2
        nodeList.Item(6).InnerText = Street
        nodeList.Item(7).InnerText = Country
        nodeList.Item(8).InnerText = City
        nodeList.Item(9).InnerText = State
        nodeList.Item(10).InnerText = Phone
        nodeList.Item(11).InnerText = CompanyFax
        nodeList.Item(12).InnerText = YEF.ToString
        Xdoc.Save(currentPath)
    End Sub
    Public Function GetCurrentPath() As String
        Dim currentPath As String = String.Empty
        Try
            ' CodeBase is a file URI, and LocalPath turns it into a filesystem path. If this
            ' fails, the empty result makes Path.Combine return just "DataFile.xml", which
            ' resolves against the current working directory.
            currentPath = System.IO.Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly().CodeBase).LocalPath)
        Catch ex As Exception

        End Try

        Return currentPath
    End Function
End Module
