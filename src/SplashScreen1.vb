Imports System.IO

Public NotInheritable Class SplashScreen1
    Private Sub SplashScreen1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ApplicationConfig.ReadDetailsFromApplicationConfig()

        ' An empty title falls back to the assembly name.
        If ApplicationConfig.Title <> "" Then ApplicationTitle.Text = ApplicationConfig.Title Else ApplicationTitle.Text = Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        ' When no file exists at LogoPath, the panel keeps whatever background the designer gave
        ' it.
        If File.Exists(ApplicationConfig.LogoPath) Then
            MainLayoutPanel.BackgroundImage = Image.FromFile(ApplicationConfig.LogoPath)
            ' The logo is scaled only when its size is not exactly 246 wide by 275 high. For
            ' example, a 300×275 image fails the width test and is resized to 246×275.
            If MainLayoutPanel.BackgroundImage.Height <> 275 OrElse MainLayoutPanel.BackgroundImage.Width <> 246 Then
                MainLayoutPanel.BackgroundImage = ApplicationConfig.ResizeImage(MainLayoutPanel.BackgroundImage, 246, 275)
            End If
        End If

        ' Version.Text holds the designer template "Version {0}.{1:00}" and is overwritten here,
        ' e.g. 2 and 5 give "Version 2.05".
        Version.Text = String.Format(Version.Text, ApplicationConfig.Version.Major, ApplicationConfig.Version.Minor)
        Copyright.Text = ApplicationConfig.Copyright
    End Sub

    Private Sub Version_Click(sender As System.Object, e As System.EventArgs) Handles Version.Click

    End Sub

    Private Sub Copyright_Click(sender As System.Object, e As System.EventArgs) Handles Copyright.Click

    End Sub

    Private Sub MainLayoutPanel_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub

End Class
