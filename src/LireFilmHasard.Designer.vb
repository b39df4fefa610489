<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LireFilmHasard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LireFilmHasard))
        Me.P_FondAffiche = New System.Windows.Forms.Panel()
        Me.L_DureeFilm = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Bt_PlayFilm = New System.Windows.Forms.Button()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Bt_ActualiseFilms = New System.Windows.Forms.Button()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.PB_JaquetteFilm = New System.Windows.Forms.PictureBox()
        Me.L_ActeursFilm = New System.Windows.Forms.Label()
        Me.L_RealisateurFilm = New System.Windows.Forms.Label()
        Me.L_AnneeFilm = New System.Windows.Forms.Label()
        Me.P_Note5 = New System.Windows.Forms.Panel()
        Me.P_Note4 = New System.Windows.Forms.Panel()
        Me.P_Note3 = New System.Windows.Forms.Panel()
        Me.P_Note2 = New System.Windows.Forms.Panel()
        Me.P_Note1 = New System.Windows.Forms.Panel()
        Me.L_GenreFilm = New System.Windows.Forms.Label()
        Me.L_NomFilm = New System.Windows.Forms.Label()
        Me.BW_ShowJaquette = New System.ComponentModel.BackgroundWorker()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.L_TitreFilm = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.P_FondAffiche.SuspendLayout()
        CType(Me.PB_JaquetteFilm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_FondAffiche
        '
        Me.P_FondAffiche.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_FondAffiche.Controls.Add(Me.L_DureeFilm)
        Me.P_FondAffiche.Controls.Add(Me.Panel31)
        Me.P_FondAffiche.Controls.Add(Me.Bt_PlayFilm)
        Me.P_FondAffiche.Controls.Add(Me.Panel25)
        Me.P_FondAffiche.Controls.Add(Me.Panel21)
        Me.P_FondAffiche.Controls.Add(Me.Bt_ActualiseFilms)
        Me.P_FondAffiche.Controls.Add(Me.Panel26)
        Me.P_FondAffiche.Controls.Add(Me.Panel28)
        Me.P_FondAffiche.Controls.Add(Me.Panel30)
        Me.P_FondAffiche.Controls.Add(Me.PB_JaquetteFilm)
        Me.P_FondAffiche.Controls.Add(Me.L_ActeursFilm)
        Me.P_FondAffiche.Controls.Add(Me.L_RealisateurFilm)
        Me.P_FondAffiche.Controls.Add(Me.L_AnneeFilm)
        Me.P_FondAffiche.Controls.Add(Me.P_Note5)
        Me.P_FondAffiche.Controls.Add(Me.P_Note4)
        Me.P_FondAffiche.Controls.Add(Me.P_Note3)
        Me.P_FondAffiche.Controls.Add(Me.P_Note2)
        Me.P_FondAffiche.Controls.Add(Me.P_Note1)
        Me.P_FondAffiche.Controls.Add(Me.L_GenreFilm)
        Me.P_FondAffiche.Controls.Add(Me.L_NomFilm)
        Me.P_FondAffiche.Location = New System.Drawing.Point(-6, 86)
        Me.P_FondAffiche.Name = "P_FondAffiche"
        Me.P_FondAffiche.Size = New System.Drawing.Size(629, 837)
        Me.P_FondAffiche.TabIndex = 46
        '
        'L_DureeFilm
        '
        Me.L_DureeFilm.AutoEllipsis = True
        Me.L_DureeFilm.AutoSize = True
        Me.L_DureeFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_DureeFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_DureeFilm.Location = New System.Drawing.Point(215, 94)
        Me.L_DureeFilm.Name = "L_DureeFilm"
        Me.L_DureeFilm.Size = New System.Drawing.Size(64, 13)
        Me.L_DureeFilm.TabIndex = 111
        Me.L_DureeFilm.Text = "recherche..."
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Transparent
        Me.Panel31.BackgroundImage = My.Resources.Resources.black_date
        Me.Panel31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel31.Location = New System.Drawing.Point(194, 113)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(15, 15)
        Me.Panel31.TabIndex = 110
        '
        'Bt_PlayFilm
        '
        Me.Bt_PlayFilm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_PlayFilm.BackgroundImage = My.Resources.Resources.PlayRond
        Me.Bt_PlayFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bt_PlayFilm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_PlayFilm.Location = New System.Drawing.Point(582, 16)
        Me.Bt_PlayFilm.Name = "Bt_PlayFilm"
        Me.Bt_PlayFilm.Size = New System.Drawing.Size(30, 30)
        Me.Bt_PlayFilm.TabIndex = 47
        Me.Bt_PlayFilm.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Transparent
        Me.Panel25.BackgroundImage = My.Resources.Resources.black_genre
        Me.Panel25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel25.Location = New System.Drawing.Point(194, 73)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(15, 15)
        Me.Panel25.TabIndex = 107
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-4, -8)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(632, 16)
        Me.Panel21.TabIndex = 80
        '
        'Bt_ActualiseFilms
        '
        Me.Bt_ActualiseFilms.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_ActualiseFilms.BackgroundImage = My.Resources.Resources.actualise
        Me.Bt_ActualiseFilms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bt_ActualiseFilms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ActualiseFilms.Location = New System.Drawing.Point(546, 16)
        Me.Bt_ActualiseFilms.Name = "Bt_ActualiseFilms"
        Me.Bt_ActualiseFilms.Size = New System.Drawing.Size(30, 30)
        Me.Bt_ActualiseFilms.TabIndex = 45
        Me.Bt_ActualiseFilms.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.BackgroundImage = My.Resources.Resources.black_clock
        Me.Panel26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel26.Location = New System.Drawing.Point(194, 93)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(15, 15)
        Me.Panel26.TabIndex = 106
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Transparent
        Me.Panel28.BackgroundImage = My.Resources.Resources.black_actor
        Me.Panel28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel28.Location = New System.Drawing.Point(194, 153)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(15, 15)
        Me.Panel28.TabIndex = 109
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Transparent
        Me.Panel30.BackgroundImage = My.Resources.Resources.black_realisator
        Me.Panel30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel30.Location = New System.Drawing.Point(194, 133)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(15, 15)
        Me.Panel30.TabIndex = 108
        '
        'PB_JaquetteFilm
        '
        Me.PB_JaquetteFilm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB_JaquetteFilm.BackColor = System.Drawing.Color.Transparent
        Me.PB_JaquetteFilm.ErrorImage = Nothing
        Me.PB_JaquetteFilm.InitialImage = Nothing
        Me.PB_JaquetteFilm.Location = New System.Drawing.Point(8, 20)
        Me.PB_JaquetteFilm.Name = "PB_JaquetteFilm"
        Me.PB_JaquetteFilm.Size = New System.Drawing.Size(180, 162)
        Me.PB_JaquetteFilm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PB_JaquetteFilm.TabIndex = 105
        Me.PB_JaquetteFilm.TabStop = False
        Me.PB_JaquetteFilm.WaitOnLoad = True
        '
        'L_ActeursFilm
        '
        Me.L_ActeursFilm.AutoEllipsis = True
        Me.L_ActeursFilm.AutoSize = True
        Me.L_ActeursFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_ActeursFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_ActeursFilm.Location = New System.Drawing.Point(215, 154)
        Me.L_ActeursFilm.Name = "L_ActeursFilm"
        Me.L_ActeursFilm.Size = New System.Drawing.Size(64, 13)
        Me.L_ActeursFilm.TabIndex = 104
        Me.L_ActeursFilm.Text = "recherche..."
        '
        'L_RealisateurFilm
        '
        Me.L_RealisateurFilm.AutoEllipsis = True
        Me.L_RealisateurFilm.AutoSize = True
        Me.L_RealisateurFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_RealisateurFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_RealisateurFilm.Location = New System.Drawing.Point(215, 134)
        Me.L_RealisateurFilm.Name = "L_RealisateurFilm"
        Me.L_RealisateurFilm.Size = New System.Drawing.Size(64, 13)
        Me.L_RealisateurFilm.TabIndex = 103
        Me.L_RealisateurFilm.Text = "recherche..."
        '
        'L_AnneeFilm
        '
        Me.L_AnneeFilm.AutoEllipsis = True
        Me.L_AnneeFilm.AutoSize = True
        Me.L_AnneeFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_AnneeFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_AnneeFilm.Location = New System.Drawing.Point(215, 114)
        Me.L_AnneeFilm.Name = "L_AnneeFilm"
        Me.L_AnneeFilm.Size = New System.Drawing.Size(64, 13)
        Me.L_AnneeFilm.TabIndex = 102
        Me.L_AnneeFilm.Text = "recherche..."
        '
        'P_Note5
        '
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note5.Location = New System.Drawing.Point(299, 44)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 94
        '
        'P_Note4
        '
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note4.Location = New System.Drawing.Point(273, 44)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 93
        '
        'P_Note3
        '
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note3.Location = New System.Drawing.Point(246, 44)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 92
        '
        'P_Note2
        '
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note2.Location = New System.Drawing.Point(220, 44)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 91
        '
        'P_Note1
        '
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note1.Location = New System.Drawing.Point(194, 44)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 90
        '
        'L_GenreFilm
        '
        Me.L_GenreFilm.AutoEllipsis = True
        Me.L_GenreFilm.AutoSize = True
        Me.L_GenreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_GenreFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_GenreFilm.Location = New System.Drawing.Point(215, 74)
        Me.L_GenreFilm.Name = "L_GenreFilm"
        Me.L_GenreFilm.Size = New System.Drawing.Size(64, 13)
        Me.L_GenreFilm.TabIndex = 89
        Me.L_GenreFilm.Text = "recherche..."
        '
        'L_NomFilm
        '
        Me.L_NomFilm.AutoEllipsis = True
        Me.L_NomFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_NomFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NomFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NomFilm.Location = New System.Drawing.Point(190, 20)
        Me.L_NomFilm.Name = "L_NomFilm"
        Me.L_NomFilm.Size = New System.Drawing.Size(343, 20)
        Me.L_NomFilm.TabIndex = 87
        Me.L_NomFilm.Text = "Recherche..."
        '
        'BW_ShowJaquette
        '
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-4, 271)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(624, 23)
        Me.Panel4.TabIndex = 48
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.BarreNoire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-6, 273)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(628, 22)
        Me.Panel3.TabIndex = 30
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(634, 92)
        Me.Panel1.TabIndex = 28
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.Pelicule
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Location = New System.Drawing.Point(-10, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(133, 68)
        Me.Panel2.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.reboot
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.Location = New System.Drawing.Point(76, 21)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(48, 48)
        Me.Panel6.TabIndex = 2
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_TitreFilm.AutoEllipsis = True
        Me.L_TitreFilm.AutoSize = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(125, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(160, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Lire un film au hasard"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(126, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(475, 26)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Parfois, le choix d'un film peut être compliqué. Heureusement, le hasard fait par" & _
            "fois bien les choses !" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DivX Manager choisit les " & _
            "films au hasard parmis ceux actuellement affichés dans DivX Manager."
        '
        'LireFilmHasard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(618, 293)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.P_FondAffiche)
        Me.Controls.Add(Me.Panel3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LireFilmHasard"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lire un film au hasard"
        Me.P_FondAffiche.ResumeLayout(False)
        Me.P_FondAffiche.PerformLayout()
        CType(Me.PB_JaquetteFilm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Bt_ActualiseFilms As System.Windows.Forms.Button
    Friend WithEvents P_FondAffiche As System.Windows.Forms.Panel
    Friend WithEvents L_ActeursFilm As System.Windows.Forms.Label
    Friend WithEvents L_RealisateurFilm As System.Windows.Forms.Label
    Friend WithEvents L_AnneeFilm As System.Windows.Forms.Label
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    Friend WithEvents L_GenreFilm As System.Windows.Forms.Label
    Friend WithEvents L_NomFilm As System.Windows.Forms.Label
    Friend WithEvents Bt_PlayFilm As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PB_JaquetteFilm As System.Windows.Forms.PictureBox
    Friend WithEvents BW_ShowJaquette As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents L_DureeFilm As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
