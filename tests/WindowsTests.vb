''' <summary>
''' Drives the launcher's Windows Forms windows through their buttons, the way a user would: the
''' main window, the debug window's log tabs and Settings tab, the game folder dialog and the about
''' box. Every class inherits WindowTest, so each test starts with default settings and a fresh
''' temporary Folder, and its windows are closed afterwards. Dialogs and message boxes that block
''' their caller are answered through OnModal, and work that finishes later is awaited with
''' PumpUntil, which keeps handling the UI thread's messages meanwhile.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Public Sub FirstStart_AsksForAGameFolder_WithoutCancel()
        ' The reset settings leave Gamedir empty, so Shown opens the game folder dialog modally;
        ' main.Show is therefore the opener that OnModal waits on.
        Dim main As New BrilaZo.frm_main({})
        Dim dialog = OnModal(Sub(d) d.Close(), AddressOf main.Show)
        Assert.False(DirectCast(dialog, BrilaZo.frm_gamedir).bnt_cancel.Enabled)
    End Sub

    <Fact>
    Public Sub GameDirectoryAndAboutButtons_OpenTheirWindows()
        Dim main = ShowMain()
        ' ShowMain saves a folder first, so no first-start dialog appears, and the dialog opened
        ' from the button keeps Cancel enabled.
        Dim gamedir = OnModal(Sub(d) d.Close(), AddressOf main.bnt_gamedir.PerformClick)
        Assert.True(DirectCast(gamedir, BrilaZo.frm_gamedir).bnt_cancel.Enabled)
        Assert.IsType(Of BrilaZo.frm_about)(OnModal(Sub(d) d.Close(), AddressOf main.bnt_about.PerformClick))
    End Sub

    <Theory>
    <InlineData("debug", True)>
    <InlineData("beta", False)>
    Public Sub DebugButton_ShowsTheDebugWindow_WithSettingsOnlyForDebug(ByVal pArg As String, ByVal pAdmin As Boolean)
        Dim debug = OpenDebug(ShowMain(pArg))
        Assert.True(debug.Visible)
        ' The Settings tab is present only when the word debug is among the arguments; any other
        ' word, such as beta, removes it.
        Assert.Equal(pAdmin, debug.tc_debug.TabPages.Contains(debug.tp_settings))
    End Sub

End Class

Public Class DebugLogTests
    Inherits WindowTest

    ''' <summary>
    ''' The separator the network, serial and update tabs put between entries.
    ''' </summary>
    Private Const Line As String = "----------------------------------"

    <Fact>
    Public Sub EachLog_FromAWorkerThread_AppendsWithItsSeparator_AndMirrorsIntoMain()
        Dim main = ShowMain()
        Dim debug = OpenDebug(main)
        ' Mono gives a box its window on the first thread that writes to it: here, as on Windows,
        ' the UI thread's.
        Dim boxes = {debug.rtbx_log, debug.rtbx_net_debug, debug.rtbx_serial, debug.rtbx_update, debug.rtbx_gameInfos}
        ' Reading Handle creates each box's window here, on the UI thread, before the worker
        ' writes to it.
        Assert.DoesNotContain(IntPtr.Zero, boxes.Select(Function(b) b.Handle))
        ' Writing from another thread makes the debug window hand each line over to the UI thread.
        Dim worker As New Threading.Thread(Sub()
                                               For Each entry In {"a", "b"}
                                                   debug.Log(entry)
                                                   debug.Network(entry)
                                                   debug.Serialised(entry)
                                                   debug.Updater(entry)
                                                   debug.GameInfos(entry)
                                               Next
                                           End Sub)
        worker.Start()
        ' A worker waiting on an invoke needs the UI thread to handle messages, so the pump is
        ' what lets it finish.
        PumpUntil(Function() Not worker.IsAlive)
        Dim plain = Lines("a", "b")
        Dim separated = Lines("a", Line, "b")
        ' Log and game info entries follow each other plainly; the other three tabs put the
        ' separator between entries, giving a, separator, b, with none before the first entry.
        Assert.Equal({plain, separated, separated, separated, plain},
                     {Lines(debug.rtbx_log.Text), Lines(debug.rtbx_net_debug.Text), Lines(debug.rtbx_serial.Text), Lines(debug.rtbx_update.Text), Lines(debug.rtbx_gameInfos.Text)})
        ' The same text is kept in the main window's fields.
        Assert.Equal({plain, separated, separated, separated, plain},
                     {Lines(main.c_logs_log), Lines(main.c_logs_network), Lines(main.c_logs_serial), Lines(main.c_logs_update), Lines(main.c_logs_game)})
    End Sub

    <Fact>
    Public Sub DebugButton_AfterTheWindowWasClosed_ShowsANewOneWithTheEarlierEntries()
        Dim main = ShowMain()
        Dim first = OpenDebug(main)
        first.Log("log")
        first.Network("network")
        first.Serialised("serial")
        first.Updater("update")
        first.GameInfos("game")
        ' Closing disposes the first window, so the Debug button has to build a second one.
        first.Close()
        Dim second = OpenDebug(main)
        Assert.NotSame(first, second)
        ' The new window is filled from the main window's fields, and a single entry carries no
        ' separator.
        Assert.Equal({"log", "network", "serial", "update", "game"},
                     {second.rtbx_log.Text, second.rtbx_net_debug.Text, second.rtbx_serial.Text, second.rtbx_update.Text, second.rtbx_gameInfos.Text})
    End Sub

    ''' <summary>
    ''' A text box may give its lines back with another line break than the one written.
    ''' </summary>
    Private Shared Function Lines(ParamArray pText As String()) As String
        ' Joins with line feeds and drops carriage returns, so both sides compare equal whatever
        ' line break the box uses.
        Return String.Join(vbLf, pText).Replace(vbCr, "")
    End Function

End Class

Public Class DebugSettingsTests
    Inherits WindowTest

    <Fact>
    Public Sub Load_ShowsTheSettings_AndChangesAreSaved()
        ' These are set without Save; the window reads the shared Default instance, which the
        ' expected values 0 for True and the typed Uid confirm.
        Settings.FirstLaunch = True
        Settings.Uid = "uid-1"
        Dim debug = OpenDebug(ShowMain("debug"))
        Assert.Equal(0, debug.cbx_first.SelectedIndex)
        Assert.Equal("uid-1", debug.tbx_unid.Text)
        debug.cbx_first.SelectedIndex = 1
        debug.tbx_unid.Text = "uid-2"
        ' Reload discards unsaved values, so these checks pass only if each edit in the window was
        ' saved at once.
        Settings.Reload()
        Assert.False(Settings.FirstLaunch)
        Assert.Equal("uid-2", Settings.Uid)
    End Sub

    <Fact>
    Public Sub Refresh_ReadsTheSavedSettingsBack()
        Dim debug = OpenDebug(ShowMain("debug"))
        ' The reset left FirstLaunch False, which shows as index 1.
        Assert.Equal(1, debug.cbx_first.SelectedIndex)
        Settings.FirstLaunch = True
        Settings.Uid = "uid-3"
        Settings.Save()
        ' Refresh must read the values saved above, replacing what the window showed.
        debug.bnt_refresh.PerformClick()
        Assert.Equal(0, debug.cbx_first.SelectedIndex)
        Assert.Equal("uid-3", debug.tbx_unid.Text)
    End Sub

    <Theory>
    <InlineData("Yes", False)>
    <InlineData("No", True)>
    Public Sub Clear_DeletesTheSrcFolderOnlyAfterYes(ByVal pAnswer As String, ByVal pKept As Boolean)
        ' ShowMain saves Folder as the game folder; Src holds a subfolder, so deleting it must
        ' remove its contents too.
        Dim src = IO.Path.Combine(Folder, "Src")
        IO.Directory.CreateDirectory(IO.Path.Combine(src, "Maps"))
        Dim debug = OpenDebug(ShowMain("debug"))
        ' Clicks the confirm box's button whose text is pAnswer; only Yes deletes Src.
        Dim box = OnModal(Sub(b) b.Controls.OfType(Of Button)().First(Function(c) c.Text = pAnswer).PerformClick(),
                          AddressOf debug.bnt_clear.PerformClick)
        Assert.Equal("Deleting", box.Text)
        Assert.Equal(pKept, IO.Directory.Exists(src))
    End Sub

End Class

Public Class GameDirectoryTests
    Inherits WindowTest

    <Fact>
    Public Sub Ok_WithNoEarlierFolder_SavesTheSettingAndCreatesTheFolder()
        ' Game does not exist yet, so OK has to create it.
        Dim target = IO.Path.Combine(Folder, "Game")
        Submit(target)
        Settings.Reload()
        Assert.Equal(target, Settings.Gamedir)
        Assert.True(IO.Directory.Exists(target))
    End Sub

    ''' <summary>
    ''' New does not exist yet; Existing does, as a folder chosen with Browse; Old is the same folder.
    ''' </summary>
    <Theory>
    <InlineData("New")>
    <InlineData("Existing")>
    <InlineData("Old")>
    Public Sub Ok_MovesTheEarlierFolderWithItsFiles(ByVal pTarget As String)
        Dim old = SaveEarlierFolder()
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "Existing"))
        Dim target = IO.Path.Combine(Folder, pTarget)
        Submit(target)
        Assert.Equal("saved", IO.File.ReadAllText(IO.Path.Combine(target, "game.ini")))
        ' When the target is the old folder itself, it stays; otherwise the old folder is gone
        ' after its file moved.
        Assert.Equal(target = old, IO.Directory.Exists(old))
    End Sub

    <Fact>
    Public Sub Ok_WhenTheMoveFails_ShowsTheErrorAndKeepsTheEarlierFolder()
        Dim old = SaveEarlierFolder()
        ' A folder cannot move inside itself, so this target makes the move fail.
        Dim gamedir = ShowGamedir(IO.Path.Combine(old, "Inside"))
        Dim box = OnModal(Sub(b) b.Close(), AddressOf gamedir.bnt_submit.PerformClick)
        Assert.Equal("Error", box.Text)
        ' The dialog stays open and the saved folder is unchanged.
        Assert.True(gamedir.Visible)
        Settings.Reload()
        Assert.Equal(old, Settings.Gamedir)
        Assert.True(IO.File.Exists(IO.Path.Combine(old, "game.ini")))
    End Sub

    <Theory>
    <InlineData(False, "Invalid Path")>
    <InlineData(True, "Access Denied")>
    Public Sub Ok_RefusesAnEmptyPathAndTheLauncherFolder(ByVal pInLauncher As Boolean, ByVal pCaption As String)
        ' The launcher folder is where the assembly lies; a target under it is refused with Access
        ' Denied, and an empty path with Invalid Path.
        Dim launcher = IO.Path.GetDirectoryName(GetType(BrilaZo.frm_gamedir).Assembly.Location)
        Dim gamedir = ShowGamedir(If(pInLauncher, IO.Path.Combine(launcher, "Game"), ""))
        Dim box = OnModal(Sub(b) b.Close(), AddressOf gamedir.bnt_submit.PerformClick)
        Assert.Equal(pCaption, box.Text)
        Assert.True(gamedir.Visible)
        Settings.Reload()
        Assert.Equal("", Settings.Gamedir)
    End Sub

    <Fact>
    Public Sub Default_FillsTheBoxWithoutSaving()
        Dim gamedir = ShowGamedir("")
        gamedir.bnt_default.PerformClick()
        ' Default only fills the box; nothing is saved until OK.
        Assert.Equal("C:\ProgramData\Stargate-Network", gamedir.tbx_gamedir.Text)
        Assert.Equal("", Settings.Gamedir)
    End Sub

    ''' <summary>
    ''' Saves a game folder that holds one file, and returns it.
    ''' </summary>
    Private Function SaveEarlierFolder() As String
        Dim old = IO.Path.Combine(Folder, "Old")
        IO.Directory.CreateDirectory(old)
        IO.File.WriteAllText(IO.Path.Combine(old, "game.ini"), "saved")
        Settings.Gamedir = old
        Settings.Save()
        Return old
    End Function

    Private Shared Function ShowGamedir(ByVal pPath As String) As BrilaZo.frm_gamedir
        Dim gamedir As New BrilaZo.frm_gamedir()
        gamedir.Show()
        gamedir.tbx_gamedir.Text = pPath
        Return gamedir
    End Function

    ''' <summary>
    ''' Presses OK with pPath and waits until the window closes, once its folder work is done.
    ''' </summary>
    Private Shared Sub Submit(ByVal pPath As String)
        Dim gamedir = ShowGamedir(pPath)
        gamedir.bnt_submit.PerformClick()
        ' Fails after ten seconds if the window is still visible.
        PumpUntil(Function() Not gamedir.Visible)
    End Sub

End Class

Public Class AboutTests
    Inherits WindowTest

    <Fact>
    Public Sub Load_ShowsTheLauncherVersionAndThisYear()
        Dim about As New BrilaZo.frm_about()
        about.Show()
        Assert.Equal("Launcher version : " & GetType(BrilaZo.frm_about).Assembly.GetName().Version.ToString(), about.lbl_version.Text)
        Assert.StartsWith(Today.Year & " ", about.lbl_copyright.Text)
    End Sub

End Class
