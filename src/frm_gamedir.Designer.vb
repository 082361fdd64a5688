<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gamedir
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bnt_browse = New System.Windows.Forms.Button()
        Me.tbx_gamedir = New System.Windows.Forms.TextBox()
        Me.bnt_submit = New System.Windows.Forms.Button()
        Me.GameDir_FB = New System.Windows.Forms.FolderBrowserDialog()
        Me.pbx_wait = New System.Windows.Forms.PictureBox()
        Me.bnt_cancel = New System.Windows.Forms.Button()
        Me.bw_folder = New System.ComponentModel.BackgroundWorker()
        Me.bnt_default = New System.Windows.Forms.Button()
        CType(Me.pbx_wait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bnt_browse
        '
        Me.bnt_browse.Location = New System.Drawing.Point(410, 32)
        Me.bnt_browse.Name = "bnt_browse"
        Me.bnt_browse.Size = New System.Drawing.Size(75, 23)
        Me.bnt_browse.TabIndex = 2
        Me.bnt_browse.Text = "Browse"
        Me.bnt_browse.UseVisualStyleBackColor = True
        '
        'tbx_gamedir
        '
        Me.tbx_gamedir.Location = New System.Drawing.Point(12, 32)
        Me.tbx_gamedir.Name = "tbx_gamedir"
        Me.tbx_gamedir.Size = New System.Drawing.Size(392, 20)
        Me.tbx_gamedir.TabIndex = 1
        '
        'bnt_submit
        '
        Me.bnt_submit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bnt_submit.Location = New System.Drawing.Point(284, 74)
        Me.bnt_submit.Name = "bnt_submit"
        Me.bnt_submit.Size = New System.Drawing.Size(75, 23)
        Me.bnt_submit.TabIndex = 3
        Me.bnt_submit.Text = "OK"
        Me.bnt_submit.UseVisualStyleBackColor = True
        '
        'pbx_wait
        '
        Me.pbx_wait.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_wait.Image = My.Resources.Resources.load
        Me.pbx_wait.Location = New System.Drawing.Point(250, 71)
        Me.pbx_wait.Name = "pbx_wait"
        Me.pbx_wait.Size = New System.Drawing.Size(28, 26)
        Me.pbx_wait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_wait.TabIndex = 3
        Me.pbx_wait.TabStop = False
        Me.pbx_wait.Visible = False
        '
        'bnt_cancel
        '
        Me.bnt_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bnt_cancel.Location = New System.Drawing.Point(428, 74)
        Me.bnt_cancel.Name = "bnt_cancel"
        Me.bnt_cancel.Size = New System.Drawing.Size(57, 23)
        Me.bnt_cancel.TabIndex = 5
        Me.bnt_cancel.Text = "Cancel"
        Me.bnt_cancel.UseVisualStyleBackColor = True
        '
        'bw_folder
        '
        '
        'bnt_default
        '
        Me.bnt_default.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bnt_default.Location = New System.Drawing.Point(365, 74)
        Me.bnt_default.Name = "bnt_default"
        Me.bnt_default.Size = New System.Drawing.Size(57, 23)
        Me.bnt_default.TabIndex = 4
        Me.bnt_default.Text = "Default"
        Me.bnt_default.UseVisualStyleBackColor = True
        '
        'frm_gamedir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 109)
        Me.ControlBox = False
        Me.Controls.Add(Me.bnt_default)
        Me.Controls.Add(Me.bnt_cancel)
        Me.Controls.Add(Me.pbx_wait)
        Me.Controls.Add(Me.bnt_submit)
        Me.Controls.Add(Me.tbx_gamedir)
        Me.Controls.Add(Me.bnt_browse)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_gamedir"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game Directory"
        CType(Me.pbx_wait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bnt_browse As Button
    Friend WithEvents tbx_gamedir As TextBox
    Friend WithEvents bnt_submit As Button
    Friend WithEvents GameDir_FB As FolderBrowserDialog
    Friend WithEvents pbx_wait As PictureBox
    Friend WithEvents bnt_cancel As Button
    Friend WithEvents bw_folder As System.ComponentModel.BackgroundWorker
    Friend WithEvents bnt_default As Button
End Class
