<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenommageAutomatiqueFilms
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
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RB_ApplyToAllFilms = New System.Windows.Forms.RadioButton
        Me.RB_ApplyToSelectedFilms = New System.Windows.Forms.RadioButton
        Me.Bt_ApercuRenommage = New System.Windows.Forms.Button
        Me.P_ApercuRenommage = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Bt_Retour = New System.Windows.Forms.Button
        Me.Bt_RenommerFilms = New System.Windows.Forms.Button
        Me.LV_Renommage = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Panel1.SuspendLayout()
        Me.P_ApercuRenommage.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(736, 90)
        Me.Panel1.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(91, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(500, 26)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "DivX Manager renomme les fichiers de vos films avec leurs vrais noms." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Les films dont le nom est inconnu ne sont pas renommés."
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
        Me.L_TitreFilm.Text = "Renommage automatique de vos films"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.Crayon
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
        Me.Panel21.Size = New System.Drawing.Size(736, 16)
        Me.Panel21.TabIndex = 80
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-12, 318)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(741, 23)
        Me.Panel3.TabIndex = 26
        '
        'RB_ApplyToAllFilms
        '
        Me.RB_ApplyToAllFilms.AutoSize = True
        Me.RB_ApplyToAllFilms.Checked = True
        Me.RB_ApplyToAllFilms.Location = New System.Drawing.Point(15, 125)
        Me.RB_ApplyToAllFilms.Name = "RB_ApplyToAllFilms"
        Me.RB_ApplyToAllFilms.TabIndex = 1
        Me.RB_ApplyToAllFilms.TabStop = True
        Me.RB_ApplyToAllFilms.Text = "Appliquer à tous les films"
        Me.RB_ApplyToAllFilms.UseVisualStyleBackColor = True
        '
        'RB_ApplyToSelectedFilms
        '
        Me.RB_ApplyToSelectedFilms.AutoSize = True
        Me.RB_ApplyToSelectedFilms.Location = New System.Drawing.Point(15, 148)
        Me.RB_ApplyToSelectedFilms.Name = "RB_ApplyToSelectedFilms"
        Me.RB_ApplyToSelectedFilms.TabIndex = 2
        Me.RB_ApplyToSelectedFilms.Text = "Appliquer aux films sélectionnés"
        Me.RB_ApplyToSelectedFilms.UseVisualStyleBackColor = True
        '
        'Bt_ApercuRenommage
        '
        Me.Bt_ApercuRenommage.Image = My.Resources.Resources.Indicator
        Me.Bt_ApercuRenommage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ApercuRenommage.Location = New System.Drawing.Point(15, 185)
        Me.Bt_ApercuRenommage.Name = "Bt_ApercuRenommage"
        Me.Bt_ApercuRenommage.Size = New System.Drawing.Size(225, 22)
        Me.Bt_ApercuRenommage.TabIndex = 3
        Me.Bt_ApercuRenommage.Text = "     Aperçu du renommage..."
        Me.Bt_ApercuRenommage.UseVisualStyleBackColor = True
        '
        'P_ApercuRenommage
        '
        Me.P_ApercuRenommage.BackColor = System.Drawing.Color.White
        Me.P_ApercuRenommage.Controls.Add(Me.Label6)
        Me.P_ApercuRenommage.Controls.Add(Me.Bt_Retour)
        Me.P_ApercuRenommage.Controls.Add(Me.Bt_RenommerFilms)
        Me.P_ApercuRenommage.Controls.Add(Me.LV_Renommage)
        Me.P_ApercuRenommage.Location = New System.Drawing.Point(-7, 107)
        Me.P_ApercuRenommage.Name = "P_ApercuRenommage"
        Me.P_ApercuRenommage.Size = New System.Drawing.Size(733, 211)
        Me.P_ApercuRenommage.TabIndex = 46
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(18, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Aperçu du renommage de vos films"
        '
        'Bt_Retour
        '
        Me.Bt_Retour.Image = My.Resources.Resources.IndicatorRouge
        Me.Bt_Retour.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Retour.Location = New System.Drawing.Point(449, 13)
        Me.Bt_Retour.Name = "Bt_Retour"
        Me.Bt_Retour.Size = New System.Drawing.Size(76, 22)
        Me.Bt_Retour.TabIndex = 2
        Me.Bt_Retour.Text = "    Retour"
        Me.Bt_Retour.UseVisualStyleBackColor = True
        '
        'Bt_RenommerFilms
        '
        Me.Bt_RenommerFilms.Image = My.Resources.Resources.tick1
        Me.Bt_RenommerFilms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_RenommerFilms.Location = New System.Drawing.Point(534, 13)
        Me.Bt_RenommerFilms.Name = "Bt_RenommerFilms"
        Me.Bt_RenommerFilms.Size = New System.Drawing.Size(176, 22)
        Me.Bt_RenommerFilms.TabIndex = 1
        Me.Bt_RenommerFilms.Text = "     Renommer mes films..."
        Me.Bt_RenommerFilms.UseVisualStyleBackColor = True
        '
        'LV_Renommage
        '
        Me.LV_Renommage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV_Renommage.FullRowSelect = True
        Me.LV_Renommage.GridLines = True
        Me.LV_Renommage.Location = New System.Drawing.Point(22, 47)
        Me.LV_Renommage.Name = "LV_Renommage"
        Me.LV_Renommage.Size = New System.Drawing.Size(688, 150)
        Me.LV_Renommage.TabIndex = 69
        Me.LV_Renommage.UseCompatibleStateImageBehavior = False
        Me.LV_Renommage.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Avant"
        Me.ColumnHeader1.Width = 340
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Après"
        Me.ColumnHeader2.Width = 340
        '
        'RenommageAutomatiqueFilms
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(719, 340)
        Me.Controls.Add(Me.P_ApercuRenommage)
        Me.Controls.Add(Me.Bt_ApercuRenommage)
        Me.Controls.Add(Me.RB_ApplyToSelectedFilms)
        Me.Controls.Add(Me.RB_ApplyToAllFilms)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RenommageAutomatiqueFilms"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Renommage automatique des films"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_ApercuRenommage.ResumeLayout(False)
        Me.P_ApercuRenommage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RB_ApplyToAllFilms As System.Windows.Forms.RadioButton
    Friend WithEvents RB_ApplyToSelectedFilms As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_ApercuRenommage As System.Windows.Forms.Button
    Friend WithEvents P_ApercuRenommage As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Bt_Retour As System.Windows.Forms.Button
    Friend WithEvents Bt_RenommerFilms As System.Windows.Forms.Button
    Friend WithEvents LV_Renommage As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
