Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices
Imports LANNOREL

''' <summary>
''' Runs the program's own start path (Me_Startup: isComplete, isBadSystem, IsUpdate, SetSettings and
''' the splash progress) on the composants folder shipped beside the tests, under the stand-in host.
''' </summary>
Public Class StartTests
    ' The program reads its data folder beside its own exe (Application.StartupPath, here the test
    ' host's folder): it is linked there to the composants folder the build copies beside the tests.
    Friend Shared ReadOnly Composants As String = Path.Combine(Application.StartupPath, "composants")
    Friend Shared ReadOnly Run As String = Environment.GetEnvironmentVariable("WINHOST_RUN")

    ' The main form after the start path ran on a system of the given culture.
    Friend Shared Function Start(culture As String) As mForm
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(culture)
        Directory.CreateDirectory(Run & "/answers")
        If File.Exists(Run & "/www/www.google.fr/index.html") Then File.Delete(Run & "/www/www.google.fr/index.html")
        File.WriteAllLines(Run & "/answers/Get-AppxPackage.txt", {"", "Name", "----", "Microsoft.BingWeather", "MicrosoftWindows.Client.WebExperience", "Microsoft.ZuneMusic"})
        Process.Start("ln", "-sfnT """ & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "composants") & """ """ & Composants & """").WaitForExit()
        For Each folder As String In {"hosts", "firewall", "Modules", "sfx", "Chocolatey"}
            Directory.CreateDirectory(Path.Combine(Composants, folder))
        Next
        Global.LANNOREL.My.MyProject.Forms.mForm = Nothing
        Global.LANNOREL.My.MyProject.Forms.splashForm = Nothing
        Global.LANNOREL.My.MyProject.Forms.mFormAddHosts = Nothing
        Language.isUpdate = False : Language.noConnexion = False
        Dim app As Object = Activator.CreateInstance(GetType(mForm).Assembly.GetType("LANNOREL.My.MyApplication"), True)
        Dim e As New StartupEventArgs(New ReadOnlyCollection(Of String)(New String() {}))
        app.GetType().GetMethod("Me_Startup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, {app, e})
        Assert.False(e.Cancel)
        Return Global.LANNOREL.My.MyProject.Forms.mForm
    End Function

    <Theory>
    <InlineData("en-US", "General|Functions|Other|Chocolatey|Apps", "Select all")>
    <InlineData("fr-FR", "Général|Fonctions|Autre|Chocolatey|Apps", "Sélectionner tout")>
    Public Sub StartShowsTheTabsInTheSystemLanguageWithTheAppList(culture As String, tabs As String, selectAll As String)
        Dim f As mForm = Start(culture)
        Assert.Equal(tabs, String.Join("|", f.tCtrlMain.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text)))
        Assert.Equal(selectAll, f.tCtrlMain8_btnSelectAll.Text)
        Assert.Contains("Microsoft.ZuneMusic", f.tCtrlMain8W10Apps_chklbxMAW10.Items.Cast(Of String)())
        Assert.Equal("2", Global.LANNOREL.My.MyProject.Forms.splashForm.lblnbrWarng.Text) ' restore and network warnings
    End Sub
End Class
