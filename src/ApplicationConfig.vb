' Loads branding details for one selected OEM entry from an XML file beside the executing assembly
' into module-level fields, and offers an image-resizing helper. ReadDetailsFromApplicationConfig
' first resets the fields to empty strings and the version to a default. It then overwrites them
' only when the file exists and an OEM element's id matches the CurrentActiveOEM value. Any
' exception is shown in a message box, and fields already read keep their values.
Imports System.Reflection
Imports System.IO
Imports System.Xml

Module ApplicationConfig

	Public Title As String
	Public Description As String
	Public AssemblyName As String
	Public CompanyName As String
	Public ProductName As String
	Public Copyright As String
	Public TradeMark As String
	Public LogoPath As String
	Public CompanyLogoPath As String
	Public Address As String
	Public ContactDetails As String
	Public Version As System.Version

	Public Sub ReadDetailsFromApplicationConfig()
		Try
			Title = ""
			Description = ""
			AssemblyName = ""
			CompanyName = ""
			ProductName = ""
			Copyright = ""
			TradeMark = ""
			LogoPath = ""
			CompanyLogoPath = ""
			Address = ""
			ContactDetails = ""
			' This default stays when the file is missing, no OEM id matches, or the matching
			' entry's Version is empty.
			Version = System.Version.Parse("1.12.0.0")

			' ApplicationConfigFile.xml is read from the folder of the executing assembly
			Dim tempFolder As String = Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly().CodeBase()).LocalPath)
			Dim tempFilePath As String = Path.Combine(tempFolder, "ApplicationConfigFile.xml")
			If File.Exists(tempFilePath) Then
				Using XMLReader As XmlTextReader = New XmlTextReader(tempFilePath)
				XMLReader.XmlResolver = Nothing
				XMLReader.WhitespaceHandling = WhitespaceHandling.None
				' These three reads must leave the reader on CurrentActiveOEM, or
				' ReadElementString throws.
				XMLReader.Read()
				XMLReader.Read()
				XMLReader.Read()

				Dim myOEM As String
				myOEM = XMLReader.ReadElementString("CurrentActiveOEM").Trim()
				While Not XMLReader.EOF
					Select Case XMLReader.NodeType
						Case XmlNodeType.Element
							If XMLReader.Name = "OEM" Then
								Dim OemId As String = XMLReader.GetAttribute("id")
								If OemId = myOEM Then
									' Steps into the OEM element's children, which must appear in
									' exactly this order because each ReadElementString throws on
									' a differently named element.
									XMLReader.Read()
									Title = XMLReader.ReadElementString("Title").Trim()
									Description = XMLReader.ReadElementString("Description").Trim()
									CompanyName = XMLReader.ReadElementString("CompanyName").Trim()
									ProductName = XMLReader.ReadElementString("ProductName").Trim()
									Copyright = XMLReader.ReadElementString("Copyright").Trim()
									TradeMark = XMLReader.ReadElementString("TradeMark").Trim()
									LogoPath = XMLReader.ReadElementString("LogoPath").Trim()
									CompanyLogoPath = XMLReader.ReadElementString("CompanyLogoPath").Trim()
									Address = XMLReader.ReadElementString("Address").Trim()
									ContactDetails = XMLReader.ReadElementString("ContactDetails").Trim()

									Dim ver As String
									ver = XMLReader.ReadElementString("Version").Trim()
									' An empty Version keeps the default instead of making
									' Version.Parse throw.
									If String.IsNullOrEmpty(ver) Then
										Exit While
									End If
									Version = System.Version.Parse(ver)
									Exit While
								Else
									' Skips the non-matching OEM subtree; with no further OEM
									' sibling, the loop ends and the defaults remain.
									If Not XMLReader.ReadToNextSibling("OEM") Then
										Exit While
									End If
								End If
							Else
								XMLReader.Read()
							End If
						Case Else
							XMLReader.Read()
					End Select
				End While
				End Using
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub

	Public Function ResizeImage(ByVal img As Image, ByVal width As Integer, ByVal height As Integer) As Image
		Dim gr_dest As Graphics
		Dim img_src As New Bitmap(img)
		Dim bmp2 As New Bitmap(width, height)

		gr_dest = Graphics.FromImage(bmp2)
		' The destination rectangle is one pixel wider and taller than the bitmap, so a 100x50
		' target is drawn into 101x51.
		gr_dest.DrawImage(img_src, 0, 0, bmp2.Width + 1, bmp2.Height + 1)

		gr_dest.Dispose()
		img_src.Dispose()

		' The input image is not disposed; the caller owns and must dispose the returned bitmap.
		Return bmp2
	End Function

End Module
