Public Class frm_load

    Public Sub New()
        InitializeComponent()
        lbl_loading.Content = My.Resources.Lang.lng_load.loading
    End Sub

    ''' <summary>
    ''' With the argument update the update window takes over, which reads the other arguments
    ''' itself. Else the main window runs until it is closed, and the application ends with it.
    ''' </summary>
    Private Sub frm_load_ContentRendered(sender As Object, e As EventArgs) Handles Me.ContentRendered
        If Application.CommandLineArgs.Contains("update") Then
            Dim update As New frm_update()
            update.Show()
            Me.Close()
        Else
            Me.Hide()
            Using main As New frm_main(Application.CommandLineArgs)
                main.ShowDialog()
            End Using
            My.Application.Shutdown()
        End If
    End Sub

End Class
