<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercheFilmSimilaire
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercheFilmSimilaire))
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.P_JaquetteF1 = New System.Windows.Forms.Panel
        Me.P_PlayFilm1 = New System.Windows.Forms.Panel
        Me.P_JaquetteF2 = New System.Windows.Forms.Panel
        Me.P_PlayFilm2 = New System.Windows.Forms.Panel
        Me.P_JaquetteF3 = New System.Windows.Forms.Panel
        Me.P_PlayFilm3 = New System.Windows.Forms.Panel
        Me.P_Fond = New System.Windows.Forms.Panel
        Me.L_RealisateurFilmF3 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.L_ActeursFilmF3 = New System.Windows.Forms.Label
        Me.L_AnneeFilmF3 = New System.Windows.Forms.Label
        Me.L_DureeFilmF3 = New System.Windows.Forms.Label
        Me.P_Note5F3 = New System.Windows.Forms.Panel
        Me.P_Note4F3 = New System.Windows.Forms.Panel
        Me.P_Note3F3 = New System.Windows.Forms.Panel
        Me.P_Note2F3 = New System.Windows.Forms.Panel
        Me.P_Note1F3 = New System.Windows.Forms.Panel
        Me.L_GenreFilmF3 = New System.Windows.Forms.Label
        Me.L_NomFilmF3 = New System.Windows.Forms.Label
        Me.L_RealisateurFilmF2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.L_ActeursFilmF2 = New System.Windows.Forms.Label
        Me.L_AnneeFilmF2 = New System.Windows.Forms.Label
        Me.L_DureeFilmF2 = New System.Windows.Forms.Label
        Me.P_Note5F2 = New System.Windows.Forms.Panel
        Me.P_Note4F2 = New System.Windows.Forms.Panel
        Me.P_Note3F2 = New System.Windows.Forms.Panel
        Me.P_Note2F2 = New System.Windows.Forms.Panel
        Me.P_Note1F2 = New System.Windows.Forms.Panel
        Me.L_GenreFilmF2 = New System.Windows.Forms.Label
        Me.L_NomFilmF2 = New System.Windows.Forms.Label
        Me.L_RealisateurFilmF1 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.L_ActeursFilmF1 = New System.Windows.Forms.Label
        Me.L_AnneeFilmF1 = New System.Windows.Forms.Label
        Me.L_DureeFilmF1 = New System.Windows.Forms.Label
        Me.P_Note5F1 = New System.Windows.Forms.Panel
        Me.P_Note4F1 = New System.Windows.Forms.Panel
        Me.P_Note3F1 = New System.Windows.Forms.Panel
        Me.P_Note2F1 = New System.Windows.Forms.Panel
        Me.P_Note1F1 = New System.Windows.Forms.Panel
        Me.L_GenreFilmF1 = New System.Windows.Forms.Label
        Me.L_NomFilmF1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.P_JaquetteF1.SuspendLayout()
        Me.P_JaquetteF2.SuspendLayout()
        Me.P_JaquetteF3.SuspendLayout()
        Me.P_Fond.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-4, 519)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(552, 23)
        Me.Panel4.TabIndex = 52
        '
        'P_JaquetteF1
        '
        Me.P_JaquetteF1.BackColor = System.Drawing.Color.Transparent
        Me.P_JaquetteF1.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_JaquetteF1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_JaquetteF1.Controls.Add(Me.P_PlayFilm1)
        Me.P_JaquetteF1.Location = New System.Drawing.Point(15, 16)
        Me.P_JaquetteF1.Name = "P_JaquetteF1"
        Me.P_JaquetteF1.Size = New System.Drawing.Size(157, 162)
        Me.P_JaquetteF1.TabIndex = 105
        '
        'P_PlayFilm1
        '
        Me.P_PlayFilm1.BackColor = System.Drawing.Color.Transparent
        Me.P_PlayFilm1.BackgroundImage = My.Resources.Resources.PlayRond
        Me.P_PlayFilm1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_PlayFilm1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_PlayFilm1.Location = New System.Drawing.Point(98, 107)
        Me.P_PlayFilm1.Name = "P_PlayFilm1"
        Me.P_PlayFilm1.Size = New System.Drawing.Size(29, 30)
        Me.P_PlayFilm1.TabIndex = 56
        '
        'P_JaquetteF2
        '
        Me.P_JaquetteF2.BackColor = System.Drawing.Color.Transparent
        Me.P_JaquetteF2.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_JaquetteF2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_JaquetteF2.Controls.Add(Me.P_PlayFilm2)
        Me.P_JaquetteF2.Location = New System.Drawing.Point(15, 190)
        Me.P_JaquetteF2.Name = "P_JaquetteF2"
        Me.P_JaquetteF2.Size = New System.Drawing.Size(157, 162)
        Me.P_JaquetteF2.TabIndex = 124
        '
        'P_PlayFilm2
        '
        Me.P_PlayFilm2.BackColor = System.Drawing.Color.Transparent
        Me.P_PlayFilm2.BackgroundImage = My.Resources.Resources.PlayRond
        Me.P_PlayFilm2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_PlayFilm2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_PlayFilm2.Location = New System.Drawing.Point(98, 107)
        Me.P_PlayFilm2.Name = "P_PlayFilm2"
        Me.P_PlayFilm2.Size = New System.Drawing.Size(29, 30)
        Me.P_PlayFilm2.TabIndex = 164
        '
        'P_JaquetteF3
        '
        Me.P_JaquetteF3.BackColor = System.Drawing.Color.Transparent
        Me.P_JaquetteF3.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_JaquetteF3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_JaquetteF3.Controls.Add(Me.P_PlayFilm3)
        Me.P_JaquetteF3.Location = New System.Drawing.Point(15, 365)
        Me.P_JaquetteF3.Name = "P_JaquetteF3"
        Me.P_JaquetteF3.Size = New System.Drawing.Size(157, 162)
        Me.P_JaquetteF3.TabIndex = 143
        '
        'P_PlayFilm3
        '
        Me.P_PlayFilm3.BackColor = System.Drawing.Color.Transparent
        Me.P_PlayFilm3.BackgroundImage = My.Resources.Resources.PlayRond
        Me.P_PlayFilm3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_PlayFilm3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_PlayFilm3.Location = New System.Drawing.Point(98, 107)
        Me.P_PlayFilm3.Name = "P_PlayFilm3"
        Me.P_PlayFilm3.Size = New System.Drawing.Size(29, 30)
        Me.P_PlayFilm3.TabIndex = 163
        '
        'P_Fond
        '
        Me.P_Fond.BackColor = System.Drawing.Color.White
        Me.P_Fond.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.P_Fond.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Fond.Controls.Add(Me.L_RealisateurFilmF3)
        Me.P_Fond.Controls.Add(Me.Panel8)
        Me.P_Fond.Controls.Add(Me.Panel9)
        Me.P_Fond.Controls.Add(Me.Panel10)
        Me.P_Fond.Controls.Add(Me.Panel11)
        Me.P_Fond.Controls.Add(Me.Panel12)
        Me.P_Fond.Controls.Add(Me.L_ActeursFilmF3)
        Me.P_Fond.Controls.Add(Me.L_AnneeFilmF3)
        Me.P_Fond.Controls.Add(Me.L_DureeFilmF3)
        Me.P_Fond.Controls.Add(Me.P_Note5F3)
        Me.P_Fond.Controls.Add(Me.P_Note4F3)
        Me.P_Fond.Controls.Add(Me.P_Note3F3)
        Me.P_Fond.Controls.Add(Me.P_Note2F3)
        Me.P_Fond.Controls.Add(Me.P_Note1F3)
        Me.P_Fond.Controls.Add(Me.L_GenreFilmF3)
        Me.P_Fond.Controls.Add(Me.L_NomFilmF3)
        Me.P_Fond.Controls.Add(Me.L_RealisateurFilmF2)
        Me.P_Fond.Controls.Add(Me.Panel2)
        Me.P_Fond.Controls.Add(Me.Panel3)
        Me.P_Fond.Controls.Add(Me.Panel5)
        Me.P_Fond.Controls.Add(Me.Panel6)
        Me.P_Fond.Controls.Add(Me.Panel7)
        Me.P_Fond.Controls.Add(Me.L_ActeursFilmF2)
        Me.P_Fond.Controls.Add(Me.L_AnneeFilmF2)
        Me.P_Fond.Controls.Add(Me.L_DureeFilmF2)
        Me.P_Fond.Controls.Add(Me.P_Note5F2)
        Me.P_Fond.Controls.Add(Me.P_Note4F2)
        Me.P_Fond.Controls.Add(Me.P_Note3F2)
        Me.P_Fond.Controls.Add(Me.P_Note2F2)
        Me.P_Fond.Controls.Add(Me.P_Note1F2)
        Me.P_Fond.Controls.Add(Me.L_GenreFilmF2)
        Me.P_Fond.Controls.Add(Me.L_NomFilmF2)
        Me.P_Fond.Controls.Add(Me.L_RealisateurFilmF1)
        Me.P_Fond.Controls.Add(Me.Panel31)
        Me.P_Fond.Controls.Add(Me.Panel25)
        Me.P_Fond.Controls.Add(Me.Panel26)
        Me.P_Fond.Controls.Add(Me.Panel28)
        Me.P_Fond.Controls.Add(Me.Panel30)
        Me.P_Fond.Controls.Add(Me.L_ActeursFilmF1)
        Me.P_Fond.Controls.Add(Me.L_AnneeFilmF1)
        Me.P_Fond.Controls.Add(Me.L_DureeFilmF1)
        Me.P_Fond.Controls.Add(Me.P_Note5F1)
        Me.P_Fond.Controls.Add(Me.P_Note4F1)
        Me.P_Fond.Controls.Add(Me.P_Note3F1)
        Me.P_Fond.Controls.Add(Me.P_Note2F1)
        Me.P_Fond.Controls.Add(Me.P_Note1F1)
        Me.P_Fond.Controls.Add(Me.L_GenreFilmF1)
        Me.P_Fond.Controls.Add(Me.L_NomFilmF1)
        Me.P_Fond.Controls.Add(Me.Panel1)
        Me.P_Fond.Controls.Add(Me.P_JaquetteF1)
        Me.P_Fond.Controls.Add(Me.P_JaquetteF3)
        Me.P_Fond.Controls.Add(Me.P_JaquetteF2)
        Me.P_Fond.Location = New System.Drawing.Point(-2, -2)
        Me.P_Fond.Name = "P_Fond"
        Me.P_Fond.Size = New System.Drawing.Size(608, 543)
        Me.P_Fond.TabIndex = 162
        '
        'L_RealisateurFilmF3
        '
        Me.L_RealisateurFilmF3.BackColor = System.Drawing.Color.Transparent
        Me.L_RealisateurFilmF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_RealisateurFilmF3.Location = New System.Drawing.Point(209, 477)
        Me.L_RealisateurFilmF3.Name = "L_RealisateurFilmF3"
        Me.L_RealisateurFilmF3.Size = New System.Drawing.Size(327, 13)
        Me.L_RealisateurFilmF3.TabIndex = 210
        Me.L_RealisateurFilmF3.Text = "recherche..."
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.black_date
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel8.Location = New System.Drawing.Point(188, 456)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(15, 15)
        Me.Panel8.TabIndex = 209
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImage = My.Resources.Resources.black_genre
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel9.Location = New System.Drawing.Point(188, 416)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(15, 15)
        Me.Panel9.TabIndex = 206
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.Resources.black_clock
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel10.Location = New System.Drawing.Point(188, 436)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(15, 15)
        Me.Panel10.TabIndex = 205
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.black_actor
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel11.Location = New System.Drawing.Point(188, 496)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(15, 15)
        Me.Panel11.TabIndex = 208
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BackgroundImage = My.Resources.Resources.black_realisator
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel12.Location = New System.Drawing.Point(188, 476)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(15, 15)
        Me.Panel12.TabIndex = 207
        '
        'L_ActeursFilmF3
        '
        Me.L_ActeursFilmF3.BackColor = System.Drawing.Color.Transparent
        Me.L_ActeursFilmF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_ActeursFilmF3.Location = New System.Drawing.Point(209, 497)
        Me.L_ActeursFilmF3.Name = "L_ActeursFilmF3"
        Me.L_ActeursFilmF3.Size = New System.Drawing.Size(327, 13)
        Me.L_ActeursFilmF3.TabIndex = 204
        Me.L_ActeursFilmF3.Text = "recherche..."
        '
        'L_AnneeFilmF3
        '
        Me.L_AnneeFilmF3.BackColor = System.Drawing.Color.Transparent
        Me.L_AnneeFilmF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_AnneeFilmF3.Location = New System.Drawing.Point(209, 457)
        Me.L_AnneeFilmF3.Name = "L_AnneeFilmF3"
        Me.L_AnneeFilmF3.Size = New System.Drawing.Size(327, 13)
        Me.L_AnneeFilmF3.TabIndex = 203
        Me.L_AnneeFilmF3.Text = "recherche..."
        '
        'L_DureeFilmF3
        '
        Me.L_DureeFilmF3.BackColor = System.Drawing.Color.Transparent
        Me.L_DureeFilmF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_DureeFilmF3.Location = New System.Drawing.Point(209, 437)
        Me.L_DureeFilmF3.Name = "L_DureeFilmF3"
        Me.L_DureeFilmF3.Size = New System.Drawing.Size(327, 13)
        Me.L_DureeFilmF3.TabIndex = 202
        Me.L_DureeFilmF3.Text = "recherche..."
        '
        'P_Note5F3
        '
        Me.P_Note5F3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5F3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5F3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5F3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note5F3.Location = New System.Drawing.Point(293, 385)
        Me.P_Note5F3.Name = "P_Note5F3"
        Me.P_Note5F3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5F3.TabIndex = 201
        '
        'P_Note4F3
        '
        Me.P_Note4F3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4F3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4F3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4F3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note4F3.Location = New System.Drawing.Point(267, 385)
        Me.P_Note4F3.Name = "P_Note4F3"
        Me.P_Note4F3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4F3.TabIndex = 200
        '
        'P_Note3F3
        '
        Me.P_Note3F3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3F3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3F3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3F3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note3F3.Location = New System.Drawing.Point(240, 385)
        Me.P_Note3F3.Name = "P_Note3F3"
        Me.P_Note3F3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3F3.TabIndex = 199
        '
        'P_Note2F3
        '
        Me.P_Note2F3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2F3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2F3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2F3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note2F3.Location = New System.Drawing.Point(214, 385)
        Me.P_Note2F3.Name = "P_Note2F3"
        Me.P_Note2F3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2F3.TabIndex = 198
        '
        'P_Note1F3
        '
        Me.P_Note1F3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1F3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1F3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1F3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note1F3.Location = New System.Drawing.Point(188, 385)
        Me.P_Note1F3.Name = "P_Note1F3"
        Me.P_Note1F3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1F3.TabIndex = 197
        '
        'L_GenreFilmF3
        '
        Me.L_GenreFilmF3.BackColor = System.Drawing.Color.Transparent
        Me.L_GenreFilmF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_GenreFilmF3.Location = New System.Drawing.Point(209, 417)
        Me.L_GenreFilmF3.Name = "L_GenreFilmF3"
        Me.L_GenreFilmF3.Size = New System.Drawing.Size(327, 13)
        Me.L_GenreFilmF3.TabIndex = 196
        Me.L_GenreFilmF3.Text = "recherche..."
        '
        'L_NomFilmF3
        '
        Me.L_NomFilmF3.BackColor = System.Drawing.Color.Transparent
        Me.L_NomFilmF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NomFilmF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NomFilmF3.Location = New System.Drawing.Point(184, 361)
        Me.L_NomFilmF3.Name = "L_NomFilmF3"
        Me.L_NomFilmF3.Size = New System.Drawing.Size(352, 20)
        Me.L_NomFilmF3.TabIndex = 195
        Me.L_NomFilmF3.Text = "Recherche..."
        '
        'L_RealisateurFilmF2
        '
        Me.L_RealisateurFilmF2.BackColor = System.Drawing.Color.Transparent
        Me.L_RealisateurFilmF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_RealisateurFilmF2.Location = New System.Drawing.Point(210, 302)
        Me.L_RealisateurFilmF2.Name = "L_RealisateurFilmF2"
        Me.L_RealisateurFilmF2.Size = New System.Drawing.Size(327, 13)
        Me.L_RealisateurFilmF2.TabIndex = 194
        Me.L_RealisateurFilmF2.Text = "recherche..."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.black_date
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(189, 281)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(15, 15)
        Me.Panel2.TabIndex = 193
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.black_genre
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Location = New System.Drawing.Point(189, 241)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(15, 15)
        Me.Panel3.TabIndex = 190
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.black_clock
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(189, 261)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(15, 15)
        Me.Panel5.TabIndex = 189
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.black_actor
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(189, 321)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(15, 15)
        Me.Panel6.TabIndex = 192
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.black_realisator
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(189, 301)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(15, 15)
        Me.Panel7.TabIndex = 191
        '
        'L_ActeursFilmF2
        '
        Me.L_ActeursFilmF2.BackColor = System.Drawing.Color.Transparent
        Me.L_ActeursFilmF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_ActeursFilmF2.Location = New System.Drawing.Point(210, 322)
        Me.L_ActeursFilmF2.Name = "L_ActeursFilmF2"
        Me.L_ActeursFilmF2.Size = New System.Drawing.Size(327, 13)
        Me.L_ActeursFilmF2.TabIndex = 188
        Me.L_ActeursFilmF2.Text = "recherche..."
        '
        'L_AnneeFilmF2
        '
        Me.L_AnneeFilmF2.BackColor = System.Drawing.Color.Transparent
        Me.L_AnneeFilmF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_AnneeFilmF2.Location = New System.Drawing.Point(210, 282)
        Me.L_AnneeFilmF2.Name = "L_AnneeFilmF2"
        Me.L_AnneeFilmF2.Size = New System.Drawing.Size(327, 13)
        Me.L_AnneeFilmF2.TabIndex = 187
        Me.L_AnneeFilmF2.Text = "recherche..."
        '
        'L_DureeFilmF2
        '
        Me.L_DureeFilmF2.BackColor = System.Drawing.Color.Transparent
        Me.L_DureeFilmF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_DureeFilmF2.Location = New System.Drawing.Point(210, 262)
        Me.L_DureeFilmF2.Name = "L_DureeFilmF2"
        Me.L_DureeFilmF2.Size = New System.Drawing.Size(327, 13)
        Me.L_DureeFilmF2.TabIndex = 186
        Me.L_DureeFilmF2.Text = "recherche..."
        '
        'P_Note5F2
        '
        Me.P_Note5F2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5F2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5F2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5F2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note5F2.Location = New System.Drawing.Point(294, 210)
        Me.P_Note5F2.Name = "P_Note5F2"
        Me.P_Note5F2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5F2.TabIndex = 185
        '
        'P_Note4F2
        '
        Me.P_Note4F2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4F2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4F2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4F2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note4F2.Location = New System.Drawing.Point(268, 210)
        Me.P_Note4F2.Name = "P_Note4F2"
        Me.P_Note4F2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4F2.TabIndex = 184
        '
        'P_Note3F2
        '
        Me.P_Note3F2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3F2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3F2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3F2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note3F2.Location = New System.Drawing.Point(241, 210)
        Me.P_Note3F2.Name = "P_Note3F2"
        Me.P_Note3F2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3F2.TabIndex = 183
        '
        'P_Note2F2
        '
        Me.P_Note2F2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2F2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2F2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2F2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note2F2.Location = New System.Drawing.Point(215, 210)
        Me.P_Note2F2.Name = "P_Note2F2"
        Me.P_Note2F2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2F2.TabIndex = 182
        '
        'P_Note1F2
        '
        Me.P_Note1F2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1F2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1F2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1F2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note1F2.Location = New System.Drawing.Point(189, 210)
        Me.P_Note1F2.Name = "P_Note1F2"
        Me.P_Note1F2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1F2.TabIndex = 181
        '
        'L_GenreFilmF2
        '
        Me.L_GenreFilmF2.BackColor = System.Drawing.Color.Transparent
        Me.L_GenreFilmF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_GenreFilmF2.Location = New System.Drawing.Point(210, 242)
        Me.L_GenreFilmF2.Name = "L_GenreFilmF2"
        Me.L_GenreFilmF2.Size = New System.Drawing.Size(327, 13)
        Me.L_GenreFilmF2.TabIndex = 180
        Me.L_GenreFilmF2.Text = "recherche..."
        '
        'L_NomFilmF2
        '
        Me.L_NomFilmF2.BackColor = System.Drawing.Color.Transparent
        Me.L_NomFilmF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NomFilmF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NomFilmF2.Location = New System.Drawing.Point(185, 186)
        Me.L_NomFilmF2.Name = "L_NomFilmF2"
        Me.L_NomFilmF2.Size = New System.Drawing.Size(352, 20)
        Me.L_NomFilmF2.TabIndex = 179
        Me.L_NomFilmF2.Text = "Recherche..."
        '
        'L_RealisateurFilmF1
        '
        Me.L_RealisateurFilmF1.BackColor = System.Drawing.Color.Transparent
        Me.L_RealisateurFilmF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_RealisateurFilmF1.Location = New System.Drawing.Point(209, 129)
        Me.L_RealisateurFilmF1.Name = "L_RealisateurFilmF1"
        Me.L_RealisateurFilmF1.Size = New System.Drawing.Size(327, 13)
        Me.L_RealisateurFilmF1.TabIndex = 178
        Me.L_RealisateurFilmF1.Text = "recherche..."
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Transparent
        Me.Panel31.BackgroundImage = My.Resources.Resources.black_date
        Me.Panel31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel31.Location = New System.Drawing.Point(188, 108)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(15, 15)
        Me.Panel31.TabIndex = 177
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Transparent
        Me.Panel25.BackgroundImage = My.Resources.Resources.black_genre
        Me.Panel25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel25.Location = New System.Drawing.Point(188, 68)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(15, 15)
        Me.Panel25.TabIndex = 174
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.BackgroundImage = My.Resources.Resources.black_clock
        Me.Panel26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel26.Location = New System.Drawing.Point(188, 88)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(15, 15)
        Me.Panel26.TabIndex = 173
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Transparent
        Me.Panel28.BackgroundImage = My.Resources.Resources.black_actor
        Me.Panel28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel28.Location = New System.Drawing.Point(188, 148)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(15, 15)
        Me.Panel28.TabIndex = 176
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Transparent
        Me.Panel30.BackgroundImage = My.Resources.Resources.black_realisator
        Me.Panel30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel30.Location = New System.Drawing.Point(188, 128)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(15, 15)
        Me.Panel30.TabIndex = 175
        '
        'L_ActeursFilmF1
        '
        Me.L_ActeursFilmF1.BackColor = System.Drawing.Color.Transparent
        Me.L_ActeursFilmF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_ActeursFilmF1.Location = New System.Drawing.Point(209, 149)
        Me.L_ActeursFilmF1.Name = "L_ActeursFilmF1"
        Me.L_ActeursFilmF1.Size = New System.Drawing.Size(327, 13)
        Me.L_ActeursFilmF1.TabIndex = 172
        Me.L_ActeursFilmF1.Text = "recherche..."
        '
        'L_AnneeFilmF1
        '
        Me.L_AnneeFilmF1.BackColor = System.Drawing.Color.Transparent
        Me.L_AnneeFilmF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_AnneeFilmF1.Location = New System.Drawing.Point(209, 109)
        Me.L_AnneeFilmF1.Name = "L_AnneeFilmF1"
        Me.L_AnneeFilmF1.Size = New System.Drawing.Size(327, 13)
        Me.L_AnneeFilmF1.TabIndex = 171
        Me.L_AnneeFilmF1.Text = "recherche..."
        '
        'L_DureeFilmF1
        '
        Me.L_DureeFilmF1.BackColor = System.Drawing.Color.Transparent
        Me.L_DureeFilmF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_DureeFilmF1.Location = New System.Drawing.Point(209, 89)
        Me.L_DureeFilmF1.Name = "L_DureeFilmF1"
        Me.L_DureeFilmF1.Size = New System.Drawing.Size(327, 13)
        Me.L_DureeFilmF1.TabIndex = 170
        Me.L_DureeFilmF1.Text = "recherche..."
        '
        'P_Note5F1
        '
        Me.P_Note5F1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5F1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5F1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5F1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note5F1.Location = New System.Drawing.Point(293, 37)
        Me.P_Note5F1.Name = "P_Note5F1"
        Me.P_Note5F1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5F1.TabIndex = 169
        '
        'P_Note4F1
        '
        Me.P_Note4F1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4F1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4F1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4F1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note4F1.Location = New System.Drawing.Point(267, 37)
        Me.P_Note4F1.Name = "P_Note4F1"
        Me.P_Note4F1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4F1.TabIndex = 168
        '
        'P_Note3F1
        '
        Me.P_Note3F1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3F1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3F1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3F1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note3F1.Location = New System.Drawing.Point(240, 37)
        Me.P_Note3F1.Name = "P_Note3F1"
        Me.P_Note3F1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3F1.TabIndex = 167
        '
        'P_Note2F1
        '
        Me.P_Note2F1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2F1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2F1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2F1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note2F1.Location = New System.Drawing.Point(214, 37)
        Me.P_Note2F1.Name = "P_Note2F1"
        Me.P_Note2F1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2F1.TabIndex = 166
        '
        'P_Note1F1
        '
        Me.P_Note1F1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1F1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1F1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1F1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note1F1.Location = New System.Drawing.Point(188, 37)
        Me.P_Note1F1.Name = "P_Note1F1"
        Me.P_Note1F1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1F1.TabIndex = 165
        '
        'L_GenreFilmF1
        '
        Me.L_GenreFilmF1.BackColor = System.Drawing.Color.Transparent
        Me.L_GenreFilmF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_GenreFilmF1.Location = New System.Drawing.Point(209, 69)
        Me.L_GenreFilmF1.Name = "L_GenreFilmF1"
        Me.L_GenreFilmF1.Size = New System.Drawing.Size(327, 13)
        Me.L_GenreFilmF1.TabIndex = 164
        Me.L_GenreFilmF1.Text = "recherche..."
        '
        'L_NomFilmF1
        '
        Me.L_NomFilmF1.BackColor = System.Drawing.Color.Transparent
        Me.L_NomFilmF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NomFilmF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NomFilmF1.Location = New System.Drawing.Point(184, 13)
        Me.L_NomFilmF1.Name = "L_NomFilmF1"
        Me.L_NomFilmF1.Size = New System.Drawing.Size(352, 20)
        Me.L_NomFilmF1.TabIndex = 163
        Me.L_NomFilmF1.Text = "Recherche..."
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.ombrehorizontalbig_light
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Location = New System.Drawing.Point(-8, -4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(629, 17)
        Me.Panel1.TabIndex = 162
        '
        'RechercheFilmSimilaire
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(546, 541)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.P_Fond)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechercheFilmSimilaire"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Films similaires parmis vos collections"
        Me.P_JaquetteF1.ResumeLayout(False)
        Me.P_JaquetteF2.ResumeLayout(False)
        Me.P_JaquetteF3.ResumeLayout(False)
        Me.P_Fond.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_JaquetteF1 As System.Windows.Forms.Panel
    Friend WithEvents P_JaquetteF2 As System.Windows.Forms.Panel
    Friend WithEvents P_JaquetteF3 As System.Windows.Forms.Panel
    Friend WithEvents P_Fond As System.Windows.Forms.Panel
    Friend WithEvents P_PlayFilm1 As System.Windows.Forms.Panel
    Friend WithEvents P_PlayFilm2 As System.Windows.Forms.Panel
    Friend WithEvents P_PlayFilm3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents L_RealisateurFilmF1 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents L_ActeursFilmF1 As System.Windows.Forms.Label
    Friend WithEvents L_AnneeFilmF1 As System.Windows.Forms.Label
    Friend WithEvents L_DureeFilmF1 As System.Windows.Forms.Label
    Friend WithEvents P_Note5F1 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4F1 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3F1 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2F1 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1F1 As System.Windows.Forms.Panel
    Friend WithEvents L_GenreFilmF1 As System.Windows.Forms.Label
    Friend WithEvents L_NomFilmF1 As System.Windows.Forms.Label
    Friend WithEvents L_RealisateurFilmF2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents L_ActeursFilmF2 As System.Windows.Forms.Label
    Friend WithEvents L_AnneeFilmF2 As System.Windows.Forms.Label
    Friend WithEvents L_DureeFilmF2 As System.Windows.Forms.Label
    Friend WithEvents P_Note5F2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4F2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3F2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2F2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1F2 As System.Windows.Forms.Panel
    Friend WithEvents L_GenreFilmF2 As System.Windows.Forms.Label
    Friend WithEvents L_NomFilmF2 As System.Windows.Forms.Label
    Friend WithEvents L_RealisateurFilmF3 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents L_ActeursFilmF3 As System.Windows.Forms.Label
    Friend WithEvents L_AnneeFilmF3 As System.Windows.Forms.Label
    Friend WithEvents L_DureeFilmF3 As System.Windows.Forms.Label
    Friend WithEvents P_Note5F3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4F3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3F3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2F3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1F3 As System.Windows.Forms.Panel
    Friend WithEvents L_GenreFilmF3 As System.Windows.Forms.Label
    Friend WithEvents L_NomFilmF3 As System.Windows.Forms.Label
End Class
