<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MiseAJour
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MiseAJour))
        Me.Label2 = New System.Windows.Forms.Label
        Me.TV_ChangeLog = New System.Windows.Forms.TreeView
        Me.Label3 = New System.Windows.Forms.Label
        Me.L_NouvelleVersionNumber = New System.Windows.Forms.Label
        Me.P_InfoDownloadMAJ = New System.Windows.Forms.Panel
        Me.PB_Progress = New System.Windows.Forms.ProgressBar
        Me.L_InformationMessage = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Bt_Annuler = New System.Windows.Forms.Button
        Me.Bt_Telecharger = New System.Windows.Forms.Button
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.P_InfoDownloadMAJ.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(118, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(431, 26)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Une mise à jour de DivX Manager est disponible au téléchargement." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Les mises à jour sont toutes importantes" & _
            " en raison des dernières améliorations et correctifs."
        '
        'TV_ChangeLog
        '
        Me.TV_ChangeLog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TV_ChangeLog.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TV_ChangeLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TV_ChangeLog.Indent = 15
        Me.TV_ChangeLog.ItemHeight = 20
        Me.TV_ChangeLog.Location = New System.Drawing.Point(20, 128)
        Me.TV_ChangeLog.Name = "TV_ChangeLog"
        Me.TV_ChangeLog.ShowLines = False
        Me.TV_ChangeLog.ShowRootLines = False
        Me.TV_ChangeLog.Size = New System.Drawing.Size(570, 20)
        Me.TV_ChangeLog.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Nouveautés de la version "
        '
        'L_NouvelleVersionNumber
        '
        Me.L_NouvelleVersionNumber.AutoSize = True
        Me.L_NouvelleVersionNumber.ForeColor = System.Drawing.Color.Green
        Me.L_NouvelleVersionNumber.Location = New System.Drawing.Point(137, 109)
        Me.L_NouvelleVersionNumber.Name = "L_NouvelleVersionNumber"
        Me.L_NouvelleVersionNumber.Size = New System.Drawing.Size(31, 13)
        Me.L_NouvelleVersionNumber.TabIndex = 34
        Me.L_NouvelleVersionNumber.Text = "3.5.6"
        '
        'P_InfoDownloadMAJ
        '
        Me.P_InfoDownloadMAJ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.P_InfoDownloadMAJ.Controls.Add(Me.PB_Progress)
        Me.P_InfoDownloadMAJ.Controls.Add(Me.L_InformationMessage)
        Me.P_InfoDownloadMAJ.Location = New System.Drawing.Point(8, 96)
        Me.P_InfoDownloadMAJ.Name = "P_InfoDownloadMAJ"
        Me.P_InfoDownloadMAJ.Size = New System.Drawing.Size(588, 58)
        Me.P_InfoDownloadMAJ.TabIndex = 35
        '
        'PB_Progress
        '
        Me.PB_Progress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB_Progress.Location = New System.Drawing.Point(7, 28)
        Me.PB_Progress.Name = "PB_Progress"
        Me.PB_Progress.Size = New System.Drawing.Size(573, 15)
        Me.PB_Progress.Step = 1
        Me.PB_Progress.TabIndex = 14
        '
        'L_InformationMessage
        '
        Me.L_InformationMessage.AutoSize = True
        Me.L_InformationMessage.BackColor = System.Drawing.Color.Transparent
        Me.L_InformationMessage.ForeColor = System.Drawing.Color.Black
        Me.L_InformationMessage.Location = New System.Drawing.Point(4, 7)
        Me.L_InformationMessage.Name = "L_InformationMessage"
        Me.L_InformationMessage.Size = New System.Drawing.Size(216, 13)
        Me.L_InformationMessage.TabIndex = 13
        Me.L_InformationMessage.Text = "Téléchargement de la mise à jour en cours..."
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-5, 160)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(611, 23)
        Me.Panel3.TabIndex = 30
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 89)
        Me.Panel1.TabIndex = 28
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_TitreFilm.AutoEllipsis = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(117, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(292, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Mise à jour de DivX Manager disponible"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.box
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Location = New System.Drawing.Point(-3, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(105, 63)
        Me.Panel2.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.reboot
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(37, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(105, 63)
        Me.Panel5.TabIndex = 4
        '
        'Bt_Annuler
        '
        Me.Bt_Annuler.Image = Global.DivX_Manager.My.Resources.Resources.quitter_small
        Me.Bt_Annuler.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Annuler.Location = New System.Drawing.Point(505, 103)
        Me.Bt_Annuler.Name = "Bt_Annuler"
        Me.Bt_Annuler.Size = New System.Drawing.Size(83, 24)
        Me.Bt_Annuler.TabIndex = 1
        Me.Bt_Annuler.Text = "       Annuler"
        Me.Bt_Annuler.UseVisualStyleBackColor = True
        '
        'Bt_Telecharger
        '
        Me.Bt_Telecharger.Image = Global.DivX_Manager.My.Resources.Resources.tick1
        Me.Bt_Telecharger.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Telecharger.Location = New System.Drawing.Point(396, 103)
        Me.Bt_Telecharger.Name = "Bt_Telecharger"
        Me.Bt_Telecharger.Size = New System.Drawing.Size(103, 24)
        Me.Bt_Telecharger.TabIndex = 0
        Me.Bt_Telecharger.Text = "      Telecharger"
        Me.Bt_Telecharger.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-6, 75)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(614, 16)
        Me.Panel21.TabIndex = 80
        '
        'MiseAJour
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(602, 182)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.P_InfoDownloadMAJ)
        Me.Controls.Add(Me.L_NouvelleVersionNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TV_ChangeLog)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Bt_Annuler)
        Me.Controls.Add(Me.Bt_Telecharger)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MiseAJour"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mise à jour disponible"
        Me.P_InfoDownloadMAJ.ResumeLayout(False)
        Me.P_InfoDownloadMAJ.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents TV_ChangeLog As System.Windows.Forms.TreeView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents L_NouvelleVersionNumber As System.Windows.Forms.Label
    Friend WithEvents Bt_Telecharger As System.Windows.Forms.Button
    Friend WithEvents Bt_Annuler As System.Windows.Forms.Button
    Friend WithEvents P_InfoDownloadMAJ As System.Windows.Forms.Panel
    Friend WithEvents PB_Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents L_InformationMessage As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
