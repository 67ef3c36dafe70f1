Imports System.IO
Imports Setup = Super_Web_14._1_Setup

''' <summary>
''' The setup wizard, driven through its own forms and default instances. HOME is the test
''' profile folder, so the data folder is its parent's "Super Web".
''' </summary>
<Collection("Windows")>
Public Class SetupTests
    Implements IDisposable

    ''' <summary>
    ''' The program folder inside the profile; the failing-install test puts a file at this path, so
    ''' the constructor removes either a folder or a file here.
    ''' </summary>
    Shared ReadOnly instdir As String = Path.Combine(profile, "Zaltalia Super Web")

    ''' <summary>
    ''' Every test starts as a first install: both folders are removed, and the desktop folder
    ''' exists for the shortcut.
    ''' </summary>
    Sub New()
        For Each folder In {data, instdir}
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Next
        If File.Exists(instdir) Then File.Delete(instdir)
        Directory.CreateDirectory(Path.Combine(profile, "Desktop"))
    End Sub

    ''' <summary>
    ''' The wizard's default instances are disposed so that the next test gets new forms with their
    ''' timers stopped.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Setup.My.MyProject.Forms.Form4.Dispose()
        Setup.My.MyProject.Forms.Form3.Dispose()
        Setup.My.MyProject.Forms.Form2.Dispose()
    End Sub

    ''' <summary>Install, then the step that Timer1 starts five seconds later, then Timer2's finish.</summary>
    Private Shared Sub Install()
        ' Button1 only starts Timer1; Tick runs its step at once instead of after five seconds,
        ' and that step must have enabled Timer2 before its tick finishes the install.
        Dim page = Setup.My.MyProject.Forms.Form3
        page.Show()
        page.Button1.PerformClick()
        Assert.True(page.Timer1.Enabled)
        Tick(page.Timer1)
        Assert.True(page.Timer2.Enabled)
        Tick(page.Timer2)
    End Sub

    ''' <summary>
    ''' Checks that accepting the read-only licence moves to the install page, and that installing
    ''' hides it, shows the finish page and fills the progress bar.
    ''' </summary>
    <Fact>
    Public Sub WizardGoesFromLicenceToInstallToFinish()
        Dim licence = Setup.My.MyProject.Forms.Form2
        licence.Show()
        Assert.Contains("LICENSE AGREEMENT", licence.TextBox1.Text)
        Assert.True(licence.TextBox1.ReadOnly)
        ' Button1 accepts the licence: the install page is shown and the licence page is hidden.
        licence.Button1.PerformClick()
        Assert.True(Setup.My.MyProject.Forms.Form3.Visible)
        Assert.False(licence.Visible)
        Install()
        Assert.True(Setup.My.MyProject.Forms.Form4.Visible)
        Assert.False(Setup.My.MyProject.Forms.Form3.Visible)
        Assert.Equal(100, Setup.My.MyProject.Forms.Form3.ProgressBar1.Value)
    End Sub

    ''' <summary>
    ''' Checks everything an install leaves behind: the program files, the data files, the desktop
    ''' shortcut and the uninstall key.
    ''' </summary>
    <Fact>
    Public Sub InstallWritesProgramDataShortcutAndUninstallKey()
        Install()
        ' The program and its stand-ins are the browser's own build, not placeholders.
        For Each built In {GetType(The_Web_Browser_Project.MainApplication), GetType(Awesomium.Windows.Forms.WebControl), GetType(Awesomium.Core.FrameEventArgs), GetType(AutocompleteMenuNS.AutocompleteMenu)}
            ' Each installed assembly must match, byte for byte, the one the tests themselves
            ' load.
            Assert.Equal(File.ReadAllBytes(built.Assembly.Location), File.ReadAllBytes(Path.Combine(instdir, Path.GetFileName(built.Assembly.Location))))
        Next
        ' Whatever the installed browser loads, its resources' reader included, is beside it or in the framework.
        Dim installed = Reflection.Assembly.ReflectionOnlyLoadFrom(Path.Combine(instdir, "Zaltalia Super Web.exe"))
        For Each needed In installed.GetReferencedAssemblies()
            ' Each reference of the installed program must be mscorlib, a dll in the program
            ' folder, or an assembly in the global cache; the assembly name is the failure
            ' message.
            Assert.True(needed.Name = "mscorlib" OrElse File.Exists(Path.Combine(instdir, needed.Name & ".dll")) OrElse Reflection.Assembly.ReflectionOnlyLoad(needed.FullName).GlobalAssemblyCache, needed.Name)
        Next
        For Each name In installed.GetManifestResourceNames()
            ' Each embedded resource must read as a non-empty resource set, so its reader is
            ' available to the installed program.
            Assert.NotEmpty(New Resources.ResourceReader(installed.GetManifestResourceStream(name)).Cast(Of DictionaryEntry))
        Next
        Assert.Contains("<name>Awesomium.Core</name>", File.ReadAllText(Path.Combine(instdir, "Awesomium.Core.xml")))
        ' The download lists start as empty files, while the bookmark and tab files start with a
        ' single "|".
        For Each name In {"dls_name", "dls_url", "dls_size", "dls_path", "dls_started"}
            Assert.Equal("", File.ReadAllText(Path.Combine(data, name & ".ini")))
        Next
        For Each name In {"bookmarks", "bookmarks_ttls", "savedTabs"}
            Assert.Equal("|", File.ReadAllText(Path.Combine(data, name & ".ini")))
        Next
        Assert.Equal("", File.ReadAllText(Path.Combine(data, "history.ini")))
        Assert.StartsWith("0=www.google.com" & vbCrLf, File.ReadAllText(Path.Combine(data, "topSites.ini")))
        ' The names file has eight slots, keyed 0 to 7, and the last one is empty.
        Assert.EndsWith(vbCrLf & "7=", File.ReadAllText(Path.Combine(data, "topSites_names.ini")))
        Assert.Contains("<title>New Tab</title>", File.ReadAllText(Path.Combine(data, "new_tab.html")))
        Assert.Contains("<title>Browsing in Private Mode</title>", File.ReadAllText(Path.Combine(data, "private_mode_browsing.html")))
        ' The shortcut is a text desktop entry that runs the installed program through mono with
        ' MONO_IOMAP set.
        Assert.Contains("Exec=env MONO_IOMAP=all mono """ & instdir & "/Zaltalia Super Web.exe""", File.ReadAllText(Path.Combine(profile, "Desktop", "Zaltalia Super Web.lnk")))
        Assert.Equal("16.5.0", Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "DisplayVersion", Nothing))
    End Sub

    ''' <summary>
    ''' Checks that installing over an existing data folder keeps the user's top sites but writes a
    ''' fresh private-mode page.
    ''' </summary>
    <Fact>
    Public Sub ReinstallKeepsDataFilesButRewritesPrivatePage()
        Directory.CreateDirectory(data)
        File.WriteAllText(Path.Combine(data, "topSites.ini"), "0=www.example.com")
        File.WriteAllText(Path.Combine(data, "private_mode_browsing.html"), "old")
        Install()
        Assert.Equal("0=www.example.com", File.ReadAllText(Path.Combine(data, "topSites.ini")))
        Assert.Contains("Browsing in Private Mode", File.ReadAllText(Path.Combine(data, "private_mode_browsing.html")))
    End Sub

    <Fact>
    Public Sub FailingProgramCopyIsReportedAndSetupDoesNotFinish()
        ' A file where the program folder should be makes the copies fail.
        File.WriteAllText(instdir, "")
        ' Here the install step fails, because a file sits where the program folder should be.
        Dim page = Setup.My.MyProject.Forms.Form3
        page.Show()
        page.Button1.PerformClick()
        ' The error box is modal and blocks until answered, so the tick runs inside
        ' AnswerMessageBox, which clicks OK and returns its text.
        Assert.StartsWith("Super Web could not be installed", AnswerMessageBox(DialogResult.OK, Sub() Tick(page.Timer1)))
        ' After the failure Timer2 is not started, Button3 is shown and the finish page never
        ' appears.
        Assert.False(page.Timer2.Enabled)
        Assert.True(page.Button3.Visible)
        Assert.False(Setup.My.MyProject.Forms.Form4.Visible)
    End Sub
End Class
