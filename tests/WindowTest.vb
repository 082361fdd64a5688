<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts and ends with the settings at their defaults, and closes the windows it
''' opened; its folder is removed.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Friend ReadOnly Settings As BrilaZo.MySettings = BrilaZo.MySettings.Default
    Protected ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        ResetSettings()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        ResetSettings()
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Saves the defaults of the settings that the tests change, so that none leaks into the next
    ''' test.
    ''' </summary>
    Private Sub ResetSettings()
        Settings.Gamedir = ""
        Settings.FirstLaunch = False
        Settings.Uid = ""
        Settings.Save()
    End Sub

    ''' <summary>
    ''' Handles the UI thread's messages until pDone holds, ten seconds at most.
    ''' </summary>
    Protected Shared Sub PumpUntil(ByVal pDone As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(10)
        While Not pDone() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(pDone())
    End Sub

    ''' <summary>
    ''' Runs pOpen and hands the modal window that it opens, a dialog or a message box that waits
    ''' for a click, to pAction from a timer on the UI thread. Returns that window.
    ''' </summary>
    Protected Shared Function OnModal(ByVal pAction As Action(Of Form), ByVal pOpen As Action) As Form
        Dim modal As Form = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   modal = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                   If modal IsNot Nothing Then
                                       timer.Stop()
                                       pAction(modal)
                                   End If
                               End Sub
        timer.Start()
        pOpen()
        PumpUntil(Function() modal IsNot Nothing)
        timer.Dispose()
        Return modal
    End Function

    ''' <summary>
    ''' Starts the main window with pArgs and a saved game folder, so it asks for none.
    ''' </summary>
    Friend Function ShowMain(ParamArray pArgs As String()) As BrilaZo.frm_main
        Settings.Gamedir = Folder
        Settings.Save()
        Dim main As New BrilaZo.frm_main(pArgs)
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Opens the debug window through the main window's Debug button.
    ''' </summary>
    Friend Shared Function OpenDebug(ByVal pMain As BrilaZo.frm_main) As BrilaZo.frm_debug
        pMain.bnt_debug.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of BrilaZo.frm_debug)().Last()
    End Function

End Class
