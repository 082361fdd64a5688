Public Class frm_gamedir
    Dim old_dir As String
    Private WithEvents bw_move As System.ComponentModel.BackgroundWorker
    Dim FB_Dir As FolderBrowserDialog
    Dim game_dir As String

    ''' <summary>
    ''' Initialize The Class, Load the Settings and Prepare the BW_Move worker
    ''' </summary>
    ''' <param name="Needed">By Setting True, the Cancel Button is disabled</param>
    ''' <remarks></remarks>
    Public Sub New(Optional Needed As Boolean = False)
        InitializeComponent()
        ' Reload discards unsaved in-memory changes, so the textbox shows the last saved folder.
        My.Settings.Reload()
        tbx_gamedir.Text = My.Settings.Gamedir
        GameDir_FB.SelectedPath = My.Settings.Gamedir
        old_dir = My.Settings.Gamedir
        bw_move = New System.ComponentModel.BackgroundWorker
        ' The form has no control box, so with Cancel disabled the window only closes after the
        ' move finishes.
        If Needed = True Then
            bnt_cancel.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Let the user choose the Game Directory and show it in the Textbox
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bnt_browse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnt_browse.Click
        If GameDir_FB.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A cancelled dialog leaves the textbox unchanged.
            tbx_gamedir.Text = GameDir_FB.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Validate and Save the New Gamedir for LANVANIA Launcher, Prepare the Folder and call the BW_Move worker to move game files
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bnt_submit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnt_submit.Click

        'A second OK while the files are moving waits for the first
        If bw_move.IsBusy Then Exit Sub

        'Validate That the Given String isn't Empty
        If Not tbx_gamedir.Text = "" Then

            'Validate the Targeted Folder is Not in Launcher Directory or Program Files
            If Not tbx_gamedir.Text.Contains(My.Application.Info.DirectoryPath) And Not tbx_gamedir.Text.Contains(My.Computer.FileSystem.SpecialDirectories.ProgramFiles) Then
                ' The setting is saved before RunWorkerAsync because bw_move_DoWork reads the
                ' target from My.Settings.Gamedir, not from the textbox.
                My.Settings.Gamedir = tbx_gamedir.Text
                My.Settings.Save()

                'Show Waiting Image
                pbx_wait.Visible = True
                bw_move.RunWorkerAsync()
            Else

                'Inform User that this Directory can't be Used
                MsgBox("You can't install Game Files in this Directory", MsgBoxStyle.Critical, "Access Denied")

            End If
        Else

            'Inform user, that the path isn't Valid
            MsgBox("You need to define a valid path", MsgBoxStyle.Exclamation, "Invalid Path")

        End If
    End Sub

    ''' <summary>
    ''' Load the Default Gamedir in The textbox
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bnt_default_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bnt_default.Click
        ' This only fills the textbox. Nothing is saved or moved until OK is pressed.
        tbx_gamedir.Text = "C:\ProgramData\Stargate-Network"
    End Sub

    ''' <summary>
    ''' Close The Window
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bnt_cancel_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles bnt_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Create the new Directory if Needed, move the Gamefiles to it if needed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bw_move_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_move.DoWork

        'Move Files, If there were already any
        If IO.Directory.Exists(old_dir) And Not old_dir = My.Settings.Gamedir Then
            ' Moves the whole previous folder to the new path, into it when it exists already, as
            ' a folder chosen with Browse does. It is skipped when there is no earlier folder or
            ' it is the same one.
            My.Computer.FileSystem.MoveDirectory(old_dir, My.Settings.Gamedir, True)

        'Else Create New Directory
        ElseIf Not IO.Directory.Exists(My.Settings.Gamedir) Then
            IO.Directory.CreateDirectory(My.Settings.Gamedir)
        End If

    End Sub

    ''' <summary>
    ''' Close the Window
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bw_move_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_move.RunWorkerCompleted
        ' This runs on the thread that called RunWorkerAsync, the UI thread, so the form can be
        ' closed here. After a failed move the files are still in the earlier folder, so the
        ' setting goes back to it and the window stays open.
        If e.Error IsNot Nothing Then
            My.Settings.Gamedir = old_dir
            My.Settings.Save()
            pbx_wait.Visible = False
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "Error")
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Open up a FolderBrowser to let user choose the Game Directory
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bw_folder_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_folder.DoWork
        Try
            FB_Dir = New FolderBrowserDialog()
            FB_Dir.RootFolder = Environment.SpecialFolder.DesktopDirectory
            FB_Dir.ShowNewFolderButton = True
            Dim result = FB_Dir.ShowDialog
            If result = Windows.Forms.DialogResult.OK Then
                game_dir = FB_Dir.SelectedPath
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Show The New Selected Folder in the Textbox
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bw_folder_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_folder.RunWorkerCompleted
        ' If the dialog was cancelled, game_dir keeps its earlier value. Before any selection that
        ' value is Nothing, which empties the textbox.
        tbx_gamedir.Text = game_dir
    End Sub
End Class
