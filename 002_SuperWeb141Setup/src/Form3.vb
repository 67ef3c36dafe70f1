' Runs a setup wizard: loading hides the progress display and Form2, the install button swaps the
' prompt for a progress bar and starts Timer1, and Timer1's tick does the whole installation in
' one pass. That tick unpacks embedded resources into an install folder under My Documents and
' registers an uninstall entry under HKEY_LOCAL_MACHINE. It then seeds data files in a "Super Web"
' folder beside My Documents, creates a desktop shortcut and tries to pin it, and copies an
' updater into the Startup folder. Timer2 then fills the bar and shows Form4. The registry values
' and the shortcut are all built from instdir, so their paths agree with the copied files.
Imports System.IO
Public Class Form3

    ''' <summary>
    ''' Install folder, typed as Object because it has no As clause; the copied files, DisplayIcon,
    ''' UninstallString and the shortcut target are all built from it.
    ''' </summary>
    Public instdir = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Zaltalia Super Web"
    Public shrtcut = My.Computer.FileSystem.SpecialDirectories.Desktop + "\Zaltalia Super Web"
    ''' <summary>
    ''' A WScript.Shell instance is created when the form is constructed; Timer1_Tick assigns a new
    ''' one before building the shortcut.
    ''' </summary>
    Dim wsh = CreateObject("WScript.Shell")
    ''' <summary>
    ''' Untyped Object fields for late-bound COM objects used by the shortcut and taskbar steps;
    ''' their member calls compile only while Option Strict is off.
    ''' </summary>
    Dim MyShortcut, DesktopPath, ShellApp, FSO, Desktop

    ''' <summary>
    ''' Only the intro controls show at first; the status label and bar appear once Button1 starts
    ''' the install, and Form2's default instance is hidden.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        info.Visible = False
        ProgressBar1.Visible = False
        Form2.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the prompt, Button2 and Cancel so the user cannot click them mid-install, then hands
    ''' the work to Timer1 so this handler returns and the new layout can paint first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.Visible = False
        Label4.Visible = False
        info.Visible = True
        Button2.Visible = False
        Label2.Visible = False
        Button3.Visible = False
        ProgressBar1.Visible = True
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, so no other form's closing events run.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        End
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Click on the install button to continue with the installation of Super Web on your device", MsgBoxStyle.Information)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Raising the interval to 100,000,000 ms (about 27.8 hours) keeps Timer1 from ticking
        ' again during this long handler, even while DoEvents pumps messages; Timer1 is never
        ' disabled, so the tick would run again after that interval.
        Timer1.Interval = 100000000
        ' Processes pending messages so the controls shown and hidden by Button1 repaint before
        ' the blocking file writes start.
        Application.DoEvents()
        ProgressBar1.Value = 10
        info.Text = "Preparing Files"
        ' An exception here skips the remaining copies in this block; setup reports it and stops,
        ' with Cancel shown again to leave.
        Try
            ' CreateDirectory does nothing when the folder exists, and each WriteAllBytes passes
            ' append False, so a reinstall overwrites every binary in place.
            My.Computer.FileSystem.CreateDirectory(instdir)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\avcodec-53.dll", My.Resources.avcodec_53, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\avformat-53.dll", My.Resources.avformat_53, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\avutil-51.dll", My.Resources.avutil_51, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\Awesomium.Core.dll", My.Resources.Awesomium_Core, False)
            ' The .xml resources are strings, not byte arrays, so they go through WriteAllText
            ' instead of WriteAllBytes.
            My.Computer.FileSystem.WriteAllText(instdir + "\Awesomium.Core.xml", My.Resources.Awesomium_Core1, False)
            ProgressBar1.Value = 20
            My.Computer.FileSystem.WriteAllBytes(instdir + "\awesomium.dll", My.Resources.awesomium, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\Awesomium.Windows.Controls.dll", My.Resources.Awesomium_Windows_Controls, False)
            My.Computer.FileSystem.WriteAllText(instdir + "\Awesomium.Windows.Controls.xml", My.Resources.Awesomium_Windows_Controls1, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\Awesomium.Windows.Forms.dll", My.Resources.Awesomium_Windows_Forms, False)
            My.Computer.FileSystem.WriteAllText(instdir + "\Awesomium.Windows.Forms.xml", My.Resources.Awesomium_Windows_Forms1, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\awesomium_pak_utility.exe", My.Resources.awesomium_pak_utility, False)
            ' Two files are written from two separate resources: one with no extension and one
            ' ending in .exe.
            My.Computer.FileSystem.WriteAllBytes(instdir + "\awesomium_process", My.Resources.awesomium_process, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\awesomium_process.exe", My.Resources.awesomium_process1, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\AutocompleteMenu.dll", My.Resources.AutocompleteMenu, False)
            info.Text = "Writing .dll files "
            ProgressBar1.Value = 25
            ' This file name must match DisplayIcon, UninstallString and the shortcut target
            ' written below.
            My.Computer.FileSystem.WriteAllBytes(instdir + "\Zaltalia Super Web.exe", My.Resources.Zaltalia_Super_Web, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\uninstall.exe", My.Resources.uninstall, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\icudt.dll", My.Resources.icudt, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\inspector.pak", My.Resources.inspector, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\libEGL.dll", My.Resources.libEGL, False)
            My.Computer.FileSystem.WriteAllBytes(instdir + "\libGLESv2.dll", My.Resources.libGLESv2, False)
            info.Text = "Loading registry"
            ProgressBar1.Value = 45
        Catch ex As Exception
            MsgBox("Super Web could not be installed: " & ex.Message, MsgBoxStyle.Critical)
            Button3.Visible = True
            Exit Sub
        End Try

        Try
            ' Writing under HKEY_LOCAL_MACHINE needs administrator rights; the empty Catch lets
            ' setup go on with no uninstall entry when any of these writes fails. CreateSubKey
            ' returns an open key, closed at once, and each value is then set by full path.
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web").Close()
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "DisplayName", "Zaltalia Super Web")
            ' The ",0" suffix picks the first icon stored in the executable.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "DisplayIcon", instdir + "\Zaltalia Super Web.exe,0")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "DisplayVersion", "16.5.0")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "HelpLink", "http://www.superweb.example/help")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "Publisher", "Zaltalia")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "UninstallString", """" + instdir + "\uninstall.exe""")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Zaltalia Super Web", "URLInfoAbout", "http://www.superweb.example")
        Catch ex As Exception
        End Try
        info.Text = "Copying user files"
        ProgressBar1.Value = 55

        ' GetParentPath strips the last folder from My Documents, so C:\Users\name\Documents gives
        ' C:\Users\name and the data folder becomes C:\Users\name\Super Web.
        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web") = False Then
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web")
        End If

        ' Each data file is written only when it is absent, so a reinstall keeps the user's
        ' existing downloads, history and top-site lists. The top-site lists are written in ASCII,
        ' with no byte order mark, since TopSites reads them back with FileOpen.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_name.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_name.ini", "", False)
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_url.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_url.ini", "", False)
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_size.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_size.ini", "", False)
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_path.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_path.ini", "", False)
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_started.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\dls_started.ini", "", False)
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\history.ini") = False Then
            ' The history file starts from an embedded resource, not from an empty file as the
            ' download lists do.
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\history.ini", My.Resources.history, False)
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\topSites.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\topSites.ini", My.Resources.topSites, False, System.Text.Encoding.ASCII)
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\topSites_names.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\topSites_names.ini", My.Resources.topSites_names, False, System.Text.Encoding.ASCII)
        End If
        info.Text = "Setting up system restore point"
        ProgressBar1.Value = 65


        ' Bookmarks, their titles and saved tabs each start as a single "|" in ASCII. The bar
        ' moves to 80, 85 or 89 only when a file is actually created, so on a reinstall it jumps
        ' from 65 to 90.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\bookmarks.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\bookmarks.ini", "|", False, System.Text.Encoding.ASCII)
            ProgressBar1.Value = 80
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\bookmarks_ttls.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\bookmarks_ttls.ini", "|", False, System.Text.Encoding.ASCII)
            ProgressBar1.Value = 85
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\savedTabs.ini") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\savedTabs.ini", "|", False, System.Text.Encoding.ASCII)
            ProgressBar1.Value = 89
        End If
        info.Text = "Creating shortcuts"
        ProgressBar1.Value = 90
        Try
            ' CreateShortcut only builds the object in memory; the .lnk is written, replacing any
            ' existing one, when Save runs. Any COM failure is swallowed and setup goes on without
            ' a shortcut.
            wsh = CreateObject("WScript.Shell")
            DesktopPath = wsh.SpecialFolders("Desktop")
            MyShortcut = wsh.CreateShortcut(DesktopPath & "\Zaltalia Super Web.lnk")
            ' ExpandEnvironmentStrings returns the path unchanged unless it contains %variable%
            ' tokens.
            MyShortcut.TargetPath = wsh.ExpandEnvironmentStrings(instdir + "\Zaltalia Super Web.exe")
            MyShortcut.WindowStyle = 4
            MyShortcut.IconLocation = instdir + "\Zaltalia Super Web.exe,0"
            MyShortcut.Save()
        Catch ex As Exception
        End Try
        ' new_tab.html is kept if it already exists, while private_mode_browsing.html below is
        ' overwritten on every install.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\new_tab.html") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\new_tab.html", My.Resources.new_tab, False)
        End If
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Super Web\private_mode_browsing.html", My.Resources.private_mode_browsing, False)
        info.Text = "Finishing installation"
        ProgressBar1.Value = 95
        ShellApp = CreateObject("Shell.Application")
        FSO = CreateObject("Scripting.FileSystemObject")
        ' This desktop folder comes from .NET, while the shortcut used WScript's "Desktop"; both
        ' normally resolve to the same folder.
        Desktop = ShellApp.NameSpace(My.Computer.FileSystem.SpecialDirectories.Desktop)
        Try
            Dim FileName = Desktop.Self.Path + "\Zaltalia Super Web.lnk"
            ' Pinning is tried only when the shortcut file exists, so it depends on the shortcut
            ' step having succeeded. The item name is compared without the .lnk extension. The
            ' verb text, including its & accelerator, must match exactly; verb names are
            ' localized, so on other UI languages no verb matches and nothing is pinned.
            If FSO.FileExists(FileName) Then
                For Each objItem In Desktop.Items
                    If objItem.Name = "Zaltalia Super Web" Then
                        For Each objVerb In objItem.Verbs
                            If objVerb.Name = "Pin to Tas&kbar" Then objVerb.DoIt()
                        Next
                    End If
                Next
            End If
            FSO = Nothing
            ShellApp = Nothing
        Catch : End Try
        ' Timer2 ticks on the UI thread, so it cannot fire until this handler returns, and the
        ' updater copy below always runs before Form4 appears.
        Timer2.Enabled = True
        Try
            ' A file in the current user's Startup folder is launched by Windows at each logon.
            ' The path is built from %UserProfile%, and the file is overwritten on each install; a
            ' failure is ignored.
            My.Computer.FileSystem.WriteAllBytes(Environment.GetEnvironmentVariable("UserProfile") + "\AppData\Roaming\Microsoft\Windows\Start Menu\Programs\Startup\Zaltalia Super Web Updater.exe", My.Resources.Super_Web_Updater, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs once: it disables itself on its first tick, completes the bar, and shows Form4's
    ''' default instance without closing this form.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ProgressBar1.Value = 100
        Timer2.Enabled = False
        Form4.Visible = True

    End Sub

    Private Sub info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles info.Click

    End Sub

End Class
