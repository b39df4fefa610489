<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressDialog
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_Message = New System.Windows.Forms.Label
        Me.PB_Wait = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'L_Message
        '
        Me.L_Message.ForeColor = System.Drawing.Color.DimGray
        Me.L_Message.Location = New System.Drawing.Point(12, 12)
        Me.L_Message.Name = "L_Message"
        Me.L_Message.Size = New System.Drawing.Size(376, 36)
        Me.L_Message.TabIndex = 0
        Me.L_Message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_Wait
        '
        Me.PB_Wait.Location = New System.Drawing.Point(12, 56)
        Me.PB_Wait.MarqueeAnimationSpeed = 30
        Me.PB_Wait.Name = "PB_Wait"
        Me.PB_Wait.Size = New System.Drawing.Size(376, 18)
        Me.PB_Wait.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.PB_Wait.TabIndex = 1
        '
        'ProgressDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 88)
        Me.ControlBox = False
        Me.Controls.Add(Me.PB_Wait)
        Me.Controls.Add(Me.L_Message)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ProgressDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Veuillez patienter..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_Message As System.Windows.Forms.Label
    Friend WithEvents PB_Wait As System.Windows.Forms.ProgressBar
End Class
