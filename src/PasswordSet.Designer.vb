<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordSet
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.L_AncienPassword = New System.Windows.Forms.Label
        Me.TB_AncienPassword = New System.Windows.Forms.TextBox
        Me.L_NewPassword = New System.Windows.Forms.Label
        Me.TB_NewPassword = New System.Windows.Forms.TextBox
        Me.L_Confirmation = New System.Windows.Forms.Label
        Me.TB_Confirmation = New System.Windows.Forms.TextBox
        Me.Bt_Valider = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 90)
        Me.Panel1.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(91, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Saisissez deux fois votre nouveau mot de passe."
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.AutoSize = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(90, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(114, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Définir le mot de passe"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.lock
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(20, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(60, 60)
        Me.Panel2.TabIndex = 3
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(416, 16)
        Me.Panel21.TabIndex = 80
        '
        'L_AncienPassword
        '
        Me.L_AncienPassword.AutoSize = True
        Me.L_AncienPassword.ForeColor = System.Drawing.Color.DimGray
        Me.L_AncienPassword.Location = New System.Drawing.Point(12, 109)
        Me.L_AncienPassword.Name = "L_AncienPassword"
        Me.L_AncienPassword.TabIndex = 10
        Me.L_AncienPassword.Text = "Mot de passe actuel:"
        '
        'TB_AncienPassword
        '
        Me.TB_AncienPassword.Location = New System.Drawing.Point(150, 106)
        Me.TB_AncienPassword.Name = "TB_AncienPassword"
        Me.TB_AncienPassword.Size = New System.Drawing.Size(235, 20)
        Me.TB_AncienPassword.TabIndex = 0
        Me.TB_AncienPassword.UseSystemPasswordChar = True
        '
        'L_NewPassword
        '
        Me.L_NewPassword.AutoSize = True
        Me.L_NewPassword.ForeColor = System.Drawing.Color.DimGray
        Me.L_NewPassword.Location = New System.Drawing.Point(12, 137)
        Me.L_NewPassword.Name = "L_NewPassword"
        Me.L_NewPassword.TabIndex = 11
        Me.L_NewPassword.Text = "Nouveau mot de passe:"
        '
        'TB_NewPassword
        '
        Me.TB_NewPassword.Location = New System.Drawing.Point(150, 134)
        Me.TB_NewPassword.Name = "TB_NewPassword"
        Me.TB_NewPassword.Size = New System.Drawing.Size(235, 20)
        Me.TB_NewPassword.TabIndex = 1
        Me.TB_NewPassword.UseSystemPasswordChar = True
        '
        'L_Confirmation
        '
        Me.L_Confirmation.AutoSize = True
        Me.L_Confirmation.ForeColor = System.Drawing.Color.DimGray
        Me.L_Confirmation.Location = New System.Drawing.Point(12, 165)
        Me.L_Confirmation.Name = "L_Confirmation"
        Me.L_Confirmation.TabIndex = 12
        Me.L_Confirmation.Text = "Confirmation:"
        '
        'TB_Confirmation
        '
        Me.TB_Confirmation.Location = New System.Drawing.Point(150, 162)
        Me.TB_Confirmation.Name = "TB_Confirmation"
        Me.TB_Confirmation.Size = New System.Drawing.Size(235, 20)
        Me.TB_Confirmation.TabIndex = 2
        Me.TB_Confirmation.UseSystemPasswordChar = True
        '
        'Bt_Valider
        '
        Me.Bt_Valider.Image = My.Resources.Resources.tick1
        Me.Bt_Valider.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Valider.Location = New System.Drawing.Point(293, 192)
        Me.Bt_Valider.Name = "Bt_Valider"
        Me.Bt_Valider.Size = New System.Drawing.Size(92, 23)
        Me.Bt_Valider.TabIndex = 3
        Me.Bt_Valider.Text = "     Valider"
        Me.Bt_Valider.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-6, 229)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(412, 22)
        Me.Panel3.TabIndex = 26
        '
        'PasswordGet
        '
        Me.AcceptButton = Me.Bt_Valider
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 250)
        Me.Controls.Add(Me.Bt_Valider)
        Me.Controls.Add(Me.TB_AncienPassword)
        Me.Controls.Add(Me.L_AncienPassword)
        Me.Controls.Add(Me.TB_NewPassword)
        Me.Controls.Add(Me.L_NewPassword)
        Me.Controls.Add(Me.TB_Confirmation)
        Me.Controls.Add(Me.L_Confirmation)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PasswordSet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Définir le mot de passe"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents L_AncienPassword As System.Windows.Forms.Label
    Friend WithEvents TB_AncienPassword As System.Windows.Forms.TextBox
    Friend WithEvents L_NewPassword As System.Windows.Forms.Label
    Friend WithEvents TB_NewPassword As System.Windows.Forms.TextBox
    Friend WithEvents L_Confirmation As System.Windows.Forms.Label
    Friend WithEvents TB_Confirmation As System.Windows.Forms.TextBox
    Friend WithEvents Bt_Valider As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
