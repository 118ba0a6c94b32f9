Imports System.Globalization
Imports System.Threading

''' <summary>
''' Reads the branding and opens the program's own default instance of Form1, as My.Application
''' does, and closes it after the test. Numbers are written and read in the invariant culture.
''' </summary>
Public MustInherit Class MainWindowTest
    Implements IDisposable

    Protected ReadOnly Main As Form1

    Protected Sub New()
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        ' The splash screen reads the branding before the main window opens.
        ApplicationConfig.ReadDetailsFromApplicationConfig()
        Main = Global.WindowsApplication1.My.MyProject.Forms.Form1
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    Protected Shared Sub Choose(list As ComboBox, text As String)
        list.SelectedIndex = list.Items.IndexOf(text)
    End Sub

    ''' <summary>
    ''' Runs open, and answer on the modal dialog that open shows, from a timer of the dialog's
    ''' message loop. A failure closes the dialog and is thrown once open returns.
    ''' </summary>
    Protected Shared Sub OnModal(open As Action, answer As Action(Of Form))
        Dim failure As Exception = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                timer.Stop()
                Try
                    answer(dialog)
                Catch ex As Exception
                    failure = ex
                    dialog.Close()
                End Try
            End Sub
        timer.Start()
        open()
        timer.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>A label shows its value with two decimals.</summary>
    Protected Shared Sub AssertShows(expected As Double, label As Label)
        Assert.InRange(CDbl(label.Text), expected - 0.0051, expected + 0.0051)
    End Sub
End Class
