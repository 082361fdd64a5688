<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_main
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
        Me.bnt_gamedir = New System.Windows.Forms.Button()
        Me.bnt_about = New System.Windows.Forms.Button()
        Me.bnt_debug = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'bnt_gamedir
        '
        Me.bnt_gamedir.Location = New System.Drawing.Point(12, 12)
        Me.bnt_gamedir.Name = "bnt_gamedir"
        Me.bnt_gamedir.Size = New System.Drawing.Size(110, 23)
        Me.bnt_gamedir.TabIndex = 0
        Me.bnt_gamedir.Text = "Game Directory"
        Me.bnt_gamedir.UseVisualStyleBackColor = True
        '
        'bnt_about
        '
        Me.bnt_about.Location = New System.Drawing.Point(128, 12)
        Me.bnt_about.Name = "bnt_about"
        Me.bnt_about.Size = New System.Drawing.Size(75, 23)
        Me.bnt_about.TabIndex = 1
        Me.bnt_about.Text = "About"
        Me.bnt_about.UseVisualStyleBackColor = True
        '
        'bnt_debug
        '
        Me.bnt_debug.Location = New System.Drawing.Point(209, 12)
        Me.bnt_debug.Name = "bnt_debug"
        Me.bnt_debug.Size = New System.Drawing.Size(75, 23)
        Me.bnt_debug.TabIndex = 2
        Me.bnt_debug.Text = "Debug"
        Me.bnt_debug.UseVisualStyleBackColor = True
        '
        'frm_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(296, 47)
        Me.Controls.Add(Me.bnt_debug)
        Me.Controls.Add(Me.bnt_about)
        Me.Controls.Add(Me.bnt_gamedir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrilaZo"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bnt_gamedir As Button
    Friend WithEvents bnt_about As Button
    Friend WithEvents bnt_debug As Button
End Class
