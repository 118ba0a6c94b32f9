Imports System.IO

''' <summary>
''' The splash screen reads ApplicationConfigFile.xml from the program's folder; the main window
''' takes its title from it.
''' </summary>
Public Class BrandingTests
    Implements IDisposable

    ''' <summary>
    ''' The path is built from the folder of Form1's assembly, so the tests edit the same
    ''' configuration file that the program reads beside its executable.
    ''' </summary>
    Private ReadOnly ConfigFile As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath), "ApplicationConfigFile.xml")
    ''' <summary>
    ''' The file as it stands before each test is read when the class is built, so Dispose can put
    ''' it back; a missing file makes construction fail.
    ''' </summary>
    Private ReadOnly Shipped As String = File.ReadAllText(ConfigFile)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Rewriting the saved text also restores the file after WithoutTheFileTheDefaultsStand has
        ' deleted it.
        File.WriteAllText(ConfigFile, Shipped)
    End Sub

    ''' <summary>
    ''' Showing the splash screen runs its load code, which fills the labels; they can still be read
    ''' after Close.
    ''' </summary>
    Private Shared Function ShowSplash() As SplashScreen1
        Dim splash As New SplashScreen1
        splash.Show()
        splash.Close()
        Return splash
    End Function

    Private Shared Function OEM(id As String, title As String, copyright As String, version As String) As String
        Return "<OEM id=""" & id & """><Title>" & title & "</Title><Description /><CompanyName /><ProductName />" &
               "<Copyright>" & copyright & "</Copyright><TradeMark /><LogoPath /><CompanyLogoPath /><Address />" &
               "<ContactDetails /><Version>" & version & "</Version></OEM>"
    End Function

    <Fact>
    Public Sub TheActiveOemBrandsTheSplashScreenAndTheMainWindow()
        ' The spaces around "second" must not matter: the second OEM entry wins over the first,
        ' and its version 2.5 is expected as "Version 2.05".
        File.WriteAllText(ConfigFile, "<?xml version=""1.0""?><Config><CurrentActiveOEM> second </CurrentActiveOEM>" &
                          OEM("first", "First Title", "First Copyright", "3.1") &
                          OEM("second", "Second Title", "Second Copyright", "2.5") & "</Config>")
        Dim splash = ShowSplash()
        Assert.Equal("Second Title", splash.ApplicationTitle.Text)
        Assert.Equal("Version 2.05", splash.Version.Text)
        Assert.Equal("Second Copyright", splash.Copyright.Text)

        Dim main = Global.WindowsApplication1.My.MyProject.Forms.Form1
        main.Show()
        Assert.Equal("Second Title", main.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub WithoutTheFileTheDefaultsStand()
        ' With no file, the labels keep their built-in values.
        File.Delete(ConfigFile)
        Dim splash = ShowSplash()
        Assert.Equal("WindowsApplication1", splash.ApplicationTitle.Text)
        Assert.Equal("Version 1.12", splash.Version.Text)
        Assert.Equal("", splash.Copyright.Text)
    End Sub
End Class
