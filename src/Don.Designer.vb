<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Don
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
        Me.Bt_Fermer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_Message
        '
        Me.L_Message.ForeColor = System.Drawing.Color.DimGray
        Me.L_Message.Location = New System.Drawing.Point(12, 12)
        Me.L_Message.Name = "L_Message"
        Me.L_Message.Size = New System.Drawing.Size(376, 60)
        Me.L_Message.TabIndex = 0
        Me.L_Message.Text = "DivX Manager est gratuit. Si vous l'appréciez, vous pouvez soutenir son développement en faisant un don. Merci !"
        '
        'Bt_Fermer
        '
        Me.Bt_Fermer.Location = New System.Drawing.Point(313, 80)
        Me.Bt_Fermer.Name = "Bt_Fermer"
        Me.Bt_Fermer.Size = New System.Drawing.Size(75, 23)
        Me.Bt_Fermer.TabIndex = 1
        Me.Bt_Fermer.Text = "Fermer"
        Me.Bt_Fermer.UseVisualStyleBackColor = True
        '
        'Don
        '
        Me.AcceptButton = Me.Bt_Fermer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 115)
        Me.Controls.Add(Me.Bt_Fermer)
        Me.Controls.Add(Me.L_Message)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Don"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Je vous soutiens : faire un don"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_Message As System.Windows.Forms.Label
    Friend WithEvents Bt_Fermer As System.Windows.Forms.Button
End Class
