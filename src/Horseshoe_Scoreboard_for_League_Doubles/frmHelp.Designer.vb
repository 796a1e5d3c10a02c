Namespace Horseshoe_Scoreboard_for_League_Doubles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Me.lblKeys = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblKeys
        '
        Me.lblKeys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKeys.Location = New System.Drawing.Point(0, 0)
        Me.lblKeys.Name = "lblKeys"
        Me.lblKeys.Padding = New System.Windows.Forms.Padding(10)
        Me.lblKeys.Size = New System.Drawing.Size(300, 320)
        Me.lblKeys.TabIndex = 0
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 320)
        Me.Controls.Add(Me.lblKeys)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Help - Horseshoe Scoreboard for League Doubles"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblKeys As System.Windows.Forms.Label

End Class
End Namespace
