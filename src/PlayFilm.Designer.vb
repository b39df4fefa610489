<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlayFilm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlayFilm))
        Me.P_FondAfficheFilm = New System.Windows.Forms.Panel
        Me.Bt_Valider = New System.Windows.Forms.Button
        Me.CB_EtatLecture = New System.Windows.Forms.ComboBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.P_EtatLectureIcone = New System.Windows.Forms.Panel
        Me.P_Note5 = New System.Windows.Forms.Panel
        Me.P_Note4 = New System.Windows.Forms.Panel
        Me.P_Note3 = New System.Windows.Forms.Panel
        Me.P_Note2 = New System.Windows.Forms.Panel
        Me.P_Note1 = New System.Windows.Forms.Panel
        Me.P_JaquetteInfoRapideFilm = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.P_ImageEncrier = New System.Windows.Forms.Panel
        Me.TB_Commentaires = New System.Windows.Forms.TextBox
        Me.Timer_ElapsedTimeSincePlay = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.P_FondAfficheFilm.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_FondAfficheFilm
        '
        Me.P_FondAfficheFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_FondAfficheFilm.BackColor = System.Drawing.Color.Transparent
        Me.P_FondAfficheFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_FondAfficheFilm.Controls.Add(Me.Bt_Valider)
        Me.P_FondAfficheFilm.Controls.Add(Me.CB_EtatLecture)
        Me.P_FondAfficheFilm.Controls.Add(Me.Panel21)
        Me.P_FondAfficheFilm.Controls.Add(Me.P_EtatLectureIcone)
        Me.P_FondAfficheFilm.Controls.Add(Me.P_Note5)
        Me.P_FondAfficheFilm.Controls.Add(Me.P_Note4)
        Me.P_FondAfficheFilm.Controls.Add(Me.P_Note3)
        Me.P_FondAfficheFilm.Controls.Add(Me.P_Note2)
        Me.P_FondAfficheFilm.Controls.Add(Me.P_Note1)
        Me.P_FondAfficheFilm.Controls.Add(Me.P_JaquetteInfoRapideFilm)
        Me.P_FondAfficheFilm.Controls.Add(Me.Panel4)
        Me.P_FondAfficheFilm.Location = New System.Drawing.Point(-4, 84)
        Me.P_FondAfficheFilm.Name = "P_FondAfficheFilm"
        Me.P_FondAfficheFilm.Size = New System.Drawing.Size(497, 636)
        Me.P_FondAfficheFilm.TabIndex = 23
        '
        'Bt_Valider
        '
        Me.Bt_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Valider.BackgroundImage = My.Resources.Resources.tick1
        Me.Bt_Valider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bt_Valider.Location = New System.Drawing.Point(452, 180)
        Me.Bt_Valider.Name = "Bt_Valider"
        Me.Bt_Valider.Size = New System.Drawing.Size(26, 23)
        Me.Bt_Valider.TabIndex = 3
        Me.Bt_Valider.UseVisualStyleBackColor = True
        '
        'CB_EtatLecture
        '
        Me.CB_EtatLecture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_EtatLecture.FormattingEnabled = True
        Me.CB_EtatLecture.Items.AddRange(New Object() {"J'ai regardé ce film en entier", "Je n'ai pas terminé de le regarder", "J'ai seulement regardé un extrait", "Ce film est à revoir absolument !"})
        Me.CB_EtatLecture.Location = New System.Drawing.Point(230, 181)
        Me.CB_EtatLecture.Name = "CB_EtatLecture"
        Me.CB_EtatLecture.Size = New System.Drawing.Size(216, 21)
        Me.CB_EtatLecture.TabIndex = 2
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-7, -8)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(524, 16)
        Me.Panel21.TabIndex = 80
        '
        'P_EtatLectureIcone
        '
        Me.P_EtatLectureIcone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_EtatLectureIcone.BackColor = System.Drawing.Color.Transparent
        Me.P_EtatLectureIcone.BackgroundImage = My.Resources.Resources.BouttonGreen
        Me.P_EtatLectureIcone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_EtatLectureIcone.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_EtatLectureIcone.Location = New System.Drawing.Point(207, 182)
        Me.P_EtatLectureIcone.Name = "P_EtatLectureIcone"
        Me.P_EtatLectureIcone.Size = New System.Drawing.Size(20, 20)
        Me.P_EtatLectureIcone.TabIndex = 34
        '
        'P_Note5
        '
        Me.P_Note5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note5.Location = New System.Drawing.Point(141, 181)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 33
        '
        'P_Note4
        '
        Me.P_Note4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note4.Location = New System.Drawing.Point(115, 181)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 32
        '
        'P_Note3
        '
        Me.P_Note3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note3.Location = New System.Drawing.Point(89, 181)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 31
        '
        'P_Note2
        '
        Me.P_Note2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note2.Location = New System.Drawing.Point(63, 181)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 30
        '
        'P_Note1
        '
        Me.P_Note1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note1.Location = New System.Drawing.Point(37, 181)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 29
        '
        'P_JaquetteInfoRapideFilm
        '
        Me.P_JaquetteInfoRapideFilm.BackColor = System.Drawing.Color.Transparent
        Me.P_JaquetteInfoRapideFilm.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_JaquetteInfoRapideFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_JaquetteInfoRapideFilm.Location = New System.Drawing.Point(19, 24)
        Me.P_JaquetteInfoRapideFilm.Name = "P_JaquetteInfoRapideFilm"
        Me.P_JaquetteInfoRapideFilm.Size = New System.Drawing.Size(157, 162)
        Me.P_JaquetteInfoRapideFilm.TabIndex = 28
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.FondJaquetteDVD
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.P_ImageEncrier)
        Me.Panel4.Controls.Add(Me.TB_Commentaires)
        Me.Panel4.Location = New System.Drawing.Point(199, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(298, 168)
        Me.Panel4.TabIndex = 40
        '
        'P_ImageEncrier
        '
        Me.P_ImageEncrier.BackColor = System.Drawing.Color.Transparent
        Me.P_ImageEncrier.BackgroundImage = My.Resources.Resources.EncreSmall
        Me.P_ImageEncrier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_ImageEncrier.Location = New System.Drawing.Point(235, 100)
        Me.P_ImageEncrier.Name = "P_ImageEncrier"
        Me.P_ImageEncrier.Size = New System.Drawing.Size(51, 51)
        Me.P_ImageEncrier.TabIndex = 41
        '
        'TB_Commentaires
        '
        Me.TB_Commentaires.AcceptsReturn = True
        Me.TB_Commentaires.BackColor = System.Drawing.Color.White
        Me.TB_Commentaires.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Commentaires.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TB_Commentaires.Location = New System.Drawing.Point(16, 13)
        Me.TB_Commentaires.Multiline = True
        Me.TB_Commentaires.Name = "TB_Commentaires"
        Me.TB_Commentaires.Size = New System.Drawing.Size(254, 131)
        Me.TB_Commentaires.TabIndex = 1
        '
        'Timer_ElapsedTimeSincePlay
        '
        Me.Timer_ElapsedTimeSincePlay.Interval = 60000
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Location = New System.Drawing.Point(-4, 299)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(495, 22)
        Me.Panel2.TabIndex = 21
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(504, 90)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.video
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Location = New System.Drawing.Point(-4, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(98, 70)
        Me.Panel3.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.PlayRond
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(41, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(56, 56)
        Me.Panel5.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(99, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(357, 26)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Veuillez renseigner l'état de lecture du film que vous venez de lancer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cela vous permet de connaitre à" & _
            " tout moment l'état de lecture de vos films."
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_TitreFilm.AutoEllipsis = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(98, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(386, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Vous avez vu "
        '
        'PlayFilm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(488, 320)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.P_FondAfficheFilm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlayFilm"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Etat de lecture du film"
        Me.P_FondAfficheFilm.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents P_FondAfficheFilm As System.Windows.Forms.Panel
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    Friend WithEvents P_JaquetteInfoRapideFilm As System.Windows.Forms.Panel
    Friend WithEvents CB_EtatLecture As System.Windows.Forms.ComboBox
    Friend WithEvents P_EtatLectureIcone As System.Windows.Forms.Panel
    Friend WithEvents TB_Commentaires As System.Windows.Forms.TextBox
    Friend WithEvents Bt_Valider As System.Windows.Forms.Button
    Friend WithEvents Timer_ElapsedTimeSincePlay As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_ImageEncrier As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
