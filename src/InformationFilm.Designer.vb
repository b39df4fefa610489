<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformationFilm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformationFilm))
        Me.P_AfficheFilm = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.P_NoteAllocine5 = New System.Windows.Forms.Panel()
        Me.L_DateBluRay = New System.Windows.Forms.Label()
        Me.L_Duree = New System.Windows.Forms.Label()
        Me.P_NoteAllocine1 = New System.Windows.Forms.Panel()
        Me.P_NoteAllocine2 = New System.Windows.Forms.Panel()
        Me.L_DateDVD = New System.Windows.Forms.Label()
        Me.L_Genre = New System.Windows.Forms.Label()
        Me.P_NoteAllocine4 = New System.Windows.Forms.Panel()
        Me.P_NoteAllocine3 = New System.Windows.Forms.Panel()
        Me.L_Nationalite = New System.Windows.Forms.Label()
        Me.P_DisplayFilmPrevious = New System.Windows.Forms.Panel()
        Me.P_DisplayFilmNext = New System.Windows.Forms.Panel()
        Me.P_Fond = New System.Windows.Forms.Panel()
        Me.P_Close = New System.Windows.Forms.Panel()
        Me.PB_JaquetteFilm = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.L_Acteurs = New System.Windows.Forms.Label()
        Me.P_Note5 = New System.Windows.Forms.Panel()
        Me.L_Recompense = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.P_Note2 = New System.Windows.Forms.Panel()
        Me.L_NomFilm = New System.Windows.Forms.Label()
        Me.P_Note3 = New System.Windows.Forms.Panel()
        Me.L_RealisateurAnnee = New System.Windows.Forms.Label()
        Me.P_Note4 = New System.Windows.Forms.Panel()
        Me.P_Note1 = New System.Windows.Forms.Panel()
        Me.P_PG = New System.Windows.Forms.Panel()
        Me.L_PG = New System.Windows.Forms.Label()
        Me.L_Synopsis = New System.Windows.Forms.Label()
        Me.P_Play = New System.Windows.Forms.Panel()
        Me.BW_ShowJaquette = New System.ComponentModel.BackgroundWorker()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.P_EtatLecture = New System.Windows.Forms.Panel()
        Me.L_InfoNumeroFilmDisplay = New System.Windows.Forms.Label()
        Me.P_AfficheFilm.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.P_Fond.SuspendLayout()
        CType(Me.PB_JaquetteFilm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_AfficheFilm
        '
        Me.P_AfficheFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.P_AfficheFilm.BackColor = System.Drawing.Color.White
        Me.P_AfficheFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_AfficheFilm.Controls.Add(Me.Panel13)
        Me.P_AfficheFilm.Controls.Add(Me.P_DisplayFilmPrevious)
        Me.P_AfficheFilm.Controls.Add(Me.P_DisplayFilmNext)
        Me.P_AfficheFilm.Controls.Add(Me.P_Fond)
        Me.P_AfficheFilm.Controls.Add(Me.P_PG)
        Me.P_AfficheFilm.Controls.Add(Me.L_PG)
        Me.P_AfficheFilm.Controls.Add(Me.L_Synopsis)
        Me.P_AfficheFilm.Controls.Add(Me.P_Play)
        Me.P_AfficheFilm.Location = New System.Drawing.Point(-42, 0)
        Me.P_AfficheFilm.Name = "P_AfficheFilm"
        Me.P_AfficheFilm.Size = New System.Drawing.Size(876, 1161)
        Me.P_AfficheFilm.TabIndex = 6
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.FondLogiciel
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel13.Controls.Add(Me.Panel5)
        Me.Panel13.Controls.Add(Me.Label1)
        Me.Panel13.Controls.Add(Me.Panel1)
        Me.Panel13.Controls.Add(Me.Panel3)
        Me.Panel13.Controls.Add(Me.Panel8)
        Me.Panel13.Controls.Add(Me.Panel9)
        Me.Panel13.Controls.Add(Me.Panel6)
        Me.Panel13.Controls.Add(Me.Panel11)
        Me.Panel13.Controls.Add(Me.P_NoteAllocine5)
        Me.Panel13.Controls.Add(Me.L_DateBluRay)
        Me.Panel13.Controls.Add(Me.L_Duree)
        Me.Panel13.Controls.Add(Me.P_NoteAllocine1)
        Me.Panel13.Controls.Add(Me.P_NoteAllocine2)
        Me.Panel13.Controls.Add(Me.L_DateDVD)
        Me.Panel13.Controls.Add(Me.L_Genre)
        Me.Panel13.Controls.Add(Me.P_NoteAllocine4)
        Me.Panel13.Controls.Add(Me.P_NoteAllocine3)
        Me.Panel13.Controls.Add(Me.L_Nationalite)
        Me.Panel13.Location = New System.Drawing.Point(-54, 184)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(300, 238)
        Me.Panel13.TabIndex = 58
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_genre
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(110, 29)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(15, 15)
        Me.Panel5.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(127, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 16)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Afficher sur Allocine"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_clock
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.Location = New System.Drawing.Point(110, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(15, 15)
        Me.Panel1.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_globe
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Location = New System.Drawing.Point(110, 191)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(15, 15)
        Me.Panel3.TabIndex = 56
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_cd
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel8.Location = New System.Drawing.Point(110, 109)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(15, 15)
        Me.Panel8.TabIndex = 41
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_cd
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel9.Location = New System.Drawing.Point(110, 136)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(15, 15)
        Me.Panel9.TabIndex = 43
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_langue
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Location = New System.Drawing.Point(110, 82)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(15, 15)
        Me.Panel6.TabIndex = 37
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_people
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel11.Location = New System.Drawing.Point(110, 164)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(15, 15)
        Me.Panel11.TabIndex = 49
        '
        'P_NoteAllocine5
        '
        Me.P_NoteAllocine5.BackColor = System.Drawing.Color.Transparent
        Me.P_NoteAllocine5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_NoteAllocine5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_NoteAllocine5.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_NoteAllocine5.Location = New System.Drawing.Point(210, 163)
        Me.P_NoteAllocine5.Name = "P_NoteAllocine5"
        Me.P_NoteAllocine5.Size = New System.Drawing.Size(16, 16)
        Me.P_NoteAllocine5.TabIndex = 54
        '
        'L_DateBluRay
        '
        Me.L_DateBluRay.AutoEllipsis = True
        Me.L_DateBluRay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DateBluRay.ForeColor = System.Drawing.Color.DimGray
        Me.L_DateBluRay.Location = New System.Drawing.Point(127, 136)
        Me.L_DateBluRay.Name = "L_DateBluRay"
        Me.L_DateBluRay.Size = New System.Drawing.Size(155, 16)
        Me.L_DateBluRay.TabIndex = 44
        Me.L_DateBluRay.Text = "Date Blu-Ray"
        '
        'L_Duree
        '
        Me.L_Duree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Duree.ForeColor = System.Drawing.Color.DimGray
        Me.L_Duree.Location = New System.Drawing.Point(127, 55)
        Me.L_Duree.Name = "L_Duree"
        Me.L_Duree.Size = New System.Drawing.Size(155, 16)
        Me.L_Duree.TabIndex = 1
        Me.L_Duree.Text = "Durée"
        '
        'P_NoteAllocine1
        '
        Me.P_NoteAllocine1.BackColor = System.Drawing.Color.Transparent
        Me.P_NoteAllocine1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_NoteAllocine1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_NoteAllocine1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_NoteAllocine1.Location = New System.Drawing.Point(130, 163)
        Me.P_NoteAllocine1.Name = "P_NoteAllocine1"
        Me.P_NoteAllocine1.Size = New System.Drawing.Size(16, 16)
        Me.P_NoteAllocine1.TabIndex = 50
        '
        'P_NoteAllocine2
        '
        Me.P_NoteAllocine2.BackColor = System.Drawing.Color.Transparent
        Me.P_NoteAllocine2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_NoteAllocine2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_NoteAllocine2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_NoteAllocine2.Location = New System.Drawing.Point(150, 163)
        Me.P_NoteAllocine2.Name = "P_NoteAllocine2"
        Me.P_NoteAllocine2.Size = New System.Drawing.Size(16, 16)
        Me.P_NoteAllocine2.TabIndex = 51
        '
        'L_DateDVD
        '
        Me.L_DateDVD.AutoEllipsis = True
        Me.L_DateDVD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DateDVD.ForeColor = System.Drawing.Color.DimGray
        Me.L_DateDVD.Location = New System.Drawing.Point(127, 109)
        Me.L_DateDVD.Name = "L_DateDVD"
        Me.L_DateDVD.Size = New System.Drawing.Size(155, 16)
        Me.L_DateDVD.TabIndex = 42
        Me.L_DateDVD.Text = "Date DVD"
        '
        'L_Genre
        '
        Me.L_Genre.AutoEllipsis = True
        Me.L_Genre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Genre.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_Genre.Location = New System.Drawing.Point(127, 29)
        Me.L_Genre.Name = "L_Genre"
        Me.L_Genre.Size = New System.Drawing.Size(155, 16)
        Me.L_Genre.TabIndex = 36
        Me.L_Genre.Text = "Genre"
        '
        'P_NoteAllocine4
        '
        Me.P_NoteAllocine4.BackColor = System.Drawing.Color.Transparent
        Me.P_NoteAllocine4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_NoteAllocine4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_NoteAllocine4.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_NoteAllocine4.Location = New System.Drawing.Point(190, 163)
        Me.P_NoteAllocine4.Name = "P_NoteAllocine4"
        Me.P_NoteAllocine4.Size = New System.Drawing.Size(16, 16)
        Me.P_NoteAllocine4.TabIndex = 53
        '
        'P_NoteAllocine3
        '
        Me.P_NoteAllocine3.BackColor = System.Drawing.Color.Transparent
        Me.P_NoteAllocine3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_NoteAllocine3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_NoteAllocine3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_NoteAllocine3.Location = New System.Drawing.Point(170, 163)
        Me.P_NoteAllocine3.Name = "P_NoteAllocine3"
        Me.P_NoteAllocine3.Size = New System.Drawing.Size(16, 16)
        Me.P_NoteAllocine3.TabIndex = 52
        '
        'L_Nationalite
        '
        Me.L_Nationalite.AutoEllipsis = True
        Me.L_Nationalite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Nationalite.ForeColor = System.Drawing.Color.DimGray
        Me.L_Nationalite.Location = New System.Drawing.Point(127, 82)
        Me.L_Nationalite.Name = "L_Nationalite"
        Me.L_Nationalite.Size = New System.Drawing.Size(155, 16)
        Me.L_Nationalite.TabIndex = 38
        Me.L_Nationalite.Text = "Nationnalite"
        '
        'P_DisplayFilmPrevious
        '
        Me.P_DisplayFilmPrevious.BackColor = System.Drawing.Color.Transparent
        Me.P_DisplayFilmPrevious.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Fleche2
        Me.P_DisplayFilmPrevious.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_DisplayFilmPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_DisplayFilmPrevious.Location = New System.Drawing.Point(71, 429)
        Me.P_DisplayFilmPrevious.Name = "P_DisplayFilmPrevious"
        Me.P_DisplayFilmPrevious.Size = New System.Drawing.Size(41, 37)
        Me.P_DisplayFilmPrevious.TabIndex = 60
        '
        'P_DisplayFilmNext
        '
        Me.P_DisplayFilmNext.BackColor = System.Drawing.Color.Transparent
        Me.P_DisplayFilmNext.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Fleche
        Me.P_DisplayFilmNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_DisplayFilmNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_DisplayFilmNext.Location = New System.Drawing.Point(161, 429)
        Me.P_DisplayFilmNext.Name = "P_DisplayFilmNext"
        Me.P_DisplayFilmNext.Size = New System.Drawing.Size(41, 37)
        Me.P_DisplayFilmNext.TabIndex = 59
        '
        'P_Fond
        '
        Me.P_Fond.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Fond.BackColor = System.Drawing.Color.Transparent
        Me.P_Fond.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Fond.Controls.Add(Me.P_Close)
        Me.P_Fond.Controls.Add(Me.PB_JaquetteFilm)
        Me.P_Fond.Controls.Add(Me.Panel12)
        Me.P_Fond.Controls.Add(Me.Panel2)
        Me.P_Fond.Controls.Add(Me.L_Acteurs)
        Me.P_Fond.Controls.Add(Me.P_Note5)
        Me.P_Fond.Controls.Add(Me.L_Recompense)
        Me.P_Fond.Controls.Add(Me.Panel7)
        Me.P_Fond.Controls.Add(Me.P_Note2)
        Me.P_Fond.Controls.Add(Me.L_NomFilm)
        Me.P_Fond.Controls.Add(Me.P_Note3)
        Me.P_Fond.Controls.Add(Me.L_RealisateurAnnee)
        Me.P_Fond.Controls.Add(Me.P_Note4)
        Me.P_Fond.Controls.Add(Me.P_Note1)
        Me.P_Fond.Location = New System.Drawing.Point(-2, -4)
        Me.P_Fond.Name = "P_Fond"
        Me.P_Fond.Size = New System.Drawing.Size(915, 176)
        Me.P_Fond.TabIndex = 5
        '
        'P_Close
        '
        Me.P_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Close.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.CloseCarre
        Me.P_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Close.Location = New System.Drawing.Point(789, 14)
        Me.P_Close.Name = "P_Close"
        Me.P_Close.Size = New System.Drawing.Size(40, 40)
        Me.P_Close.TabIndex = 64
        '
        'PB_JaquetteFilm
        '
        Me.PB_JaquetteFilm.BackColor = System.Drawing.Color.Transparent
        Me.PB_JaquetteFilm.ErrorImage = Nothing
        Me.PB_JaquetteFilm.InitialImage = Nothing
        Me.PB_JaquetteFilm.Location = New System.Drawing.Point(45, 15)
        Me.PB_JaquetteFilm.Name = "PB_JaquetteFilm"
        Me.PB_JaquetteFilm.Size = New System.Drawing.Size(180, 166)
        Me.PB_JaquetteFilm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PB_JaquetteFilm.TabIndex = 63
        Me.PB_JaquetteFilm.TabStop = False
        Me.PB_JaquetteFilm.WaitOnLoad = True
        '
        'Panel12
        '
        Me.Panel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombrehorizontalbig_light
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel12.Location = New System.Drawing.Point(29, -2)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(891, 17)
        Me.Panel12.TabIndex = 41
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_actor
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(227, 150)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(15, 15)
        Me.Panel2.TabIndex = 34
        '
        'L_Acteurs
        '
        Me.L_Acteurs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_Acteurs.AutoEllipsis = True
        Me.L_Acteurs.AutoSize = True
        Me.L_Acteurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Acteurs.ForeColor = System.Drawing.Color.DimGray
        Me.L_Acteurs.Location = New System.Drawing.Point(244, 151)
        Me.L_Acteurs.Name = "L_Acteurs"
        Me.L_Acteurs.Size = New System.Drawing.Size(53, 16)
        Me.L_Acteurs.TabIndex = 33
        Me.L_Acteurs.Text = "Acteurs"
        '
        'P_Note5
        '
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note5.Location = New System.Drawing.Point(331, 76)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 32
        '
        'L_Recompense
        '
        Me.L_Recompense.AutoEllipsis = True
        Me.L_Recompense.AutoSize = True
        Me.L_Recompense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Recompense.ForeColor = System.Drawing.Color.DimGray
        Me.L_Recompense.Location = New System.Drawing.Point(244, 127)
        Me.L_Recompense.Name = "L_Recompense"
        Me.L_Recompense.Size = New System.Drawing.Size(97, 16)
        Me.L_Recompense.TabIndex = 40
        Me.L_Recompense.Text = "Récompenses"
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.black_cup
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(227, 126)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(15, 15)
        Me.Panel7.TabIndex = 39
        '
        'P_Note2
        '
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note2.Location = New System.Drawing.Point(253, 76)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 29
        '
        'L_NomFilm
        '
        Me.L_NomFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_NomFilm.AutoEllipsis = True
        Me.L_NomFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NomFilm.ForeColor = System.Drawing.Color.Black
        Me.L_NomFilm.Location = New System.Drawing.Point(223, 16)
        Me.L_NomFilm.Name = "L_NomFilm"
        Me.L_NomFilm.Size = New System.Drawing.Size(550, 29)
        Me.L_NomFilm.TabIndex = 5
        Me.L_NomFilm.Text = "Nom Film"
        '
        'P_Note3
        '
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note3.Location = New System.Drawing.Point(279, 76)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 30
        '
        'L_RealisateurAnnee
        '
        Me.L_RealisateurAnnee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_RealisateurAnnee.AutoEllipsis = True
        Me.L_RealisateurAnnee.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_RealisateurAnnee.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_RealisateurAnnee.Location = New System.Drawing.Point(224, 46)
        Me.L_RealisateurAnnee.Name = "L_RealisateurAnnee"
        Me.L_RealisateurAnnee.Size = New System.Drawing.Size(566, 21)
        Me.L_RealisateurAnnee.TabIndex = 6
        Me.L_RealisateurAnnee.Text = "Réalisateur, Année"
        '
        'P_Note4
        '
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note4.Location = New System.Drawing.Point(305, 76)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 31
        '
        'P_Note1
        '
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note1.Location = New System.Drawing.Point(227, 76)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 28
        '
        'P_PG
        '
        Me.P_PG.BackColor = System.Drawing.Color.Transparent
        Me.P_PG.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.PG_10
        Me.P_PG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_PG.Location = New System.Drawing.Point(256, 194)
        Me.P_PG.Name = "P_PG"
        Me.P_PG.Size = New System.Drawing.Size(20, 20)
        Me.P_PG.TabIndex = 48
        '
        'L_PG
        '
        Me.L_PG.AutoSize = True
        Me.L_PG.BackColor = System.Drawing.Color.Transparent
        Me.L_PG.ForeColor = System.Drawing.Color.Red
        Me.L_PG.Location = New System.Drawing.Point(278, 197)
        Me.L_PG.Name = "L_PG"
        Me.L_PG.Size = New System.Drawing.Size(227, 13)
        Me.L_PG.TabIndex = 0
        Me.L_PG.Text = "Accord parental souhaitable pour les moins de "
        '
        'L_Synopsis
        '
        Me.L_Synopsis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_Synopsis.AutoEllipsis = True
        Me.L_Synopsis.BackColor = System.Drawing.Color.Transparent
        Me.L_Synopsis.Cursor = System.Windows.Forms.Cursors.Default
        Me.L_Synopsis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Synopsis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Synopsis.Location = New System.Drawing.Point(253, 222)
        Me.L_Synopsis.Name = "L_Synopsis"
        Me.L_Synopsis.Size = New System.Drawing.Size(568, 246)
        Me.L_Synopsis.TabIndex = 1
        Me.L_Synopsis.Text = "Synopsis"
        '
        'P_Play
        '
        Me.P_Play.BackColor = System.Drawing.Color.Transparent
        Me.P_Play.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.PlayRond
        Me.P_Play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_Play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Play.Location = New System.Drawing.Point(116, 429)
        Me.P_Play.Name = "P_Play"
        Me.P_Play.Size = New System.Drawing.Size(41, 37)
        Me.P_Play.TabIndex = 55
        '
        'BW_ShowJaquette
        '
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.P_EtatLecture)
        Me.Panel4.Controls.Add(Me.L_InfoNumeroFilmDisplay)
        Me.Panel4.Location = New System.Drawing.Point(-4, 479)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(799, 23)
        Me.Panel4.TabIndex = 4
        '
        'P_EtatLecture
        '
        Me.P_EtatLecture.BackColor = System.Drawing.Color.Transparent
        Me.P_EtatLecture.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.BouttonGray
        Me.P_EtatLecture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_EtatLecture.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_EtatLecture.Location = New System.Drawing.Point(11, 2)
        Me.P_EtatLecture.Name = "P_EtatLecture"
        Me.P_EtatLecture.Size = New System.Drawing.Size(20, 19)
        Me.P_EtatLecture.TabIndex = 9
        '
        'L_InfoNumeroFilmDisplay
        '
        Me.L_InfoNumeroFilmDisplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_InfoNumeroFilmDisplay.BackColor = System.Drawing.Color.Transparent
        Me.L_InfoNumeroFilmDisplay.ForeColor = System.Drawing.Color.DimGray
        Me.L_InfoNumeroFilmDisplay.Location = New System.Drawing.Point(628, 4)
        Me.L_InfoNumeroFilmDisplay.Name = "L_InfoNumeroFilmDisplay"
        Me.L_InfoNumeroFilmDisplay.Size = New System.Drawing.Size(161, 13)
        Me.L_InfoNumeroFilmDisplay.TabIndex = 8
        Me.L_InfoNumeroFilmDisplay.Text = "Film n°1 sur 1"
        Me.L_InfoNumeroFilmDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InformationFilm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(791, 501)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.P_AfficheFilm)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InformationFilm"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.P_AfficheFilm.ResumeLayout(False)
        Me.P_AfficheFilm.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.P_Fond.ResumeLayout(False)
        Me.P_Fond.PerformLayout()
        CType(Me.PB_JaquetteFilm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_Fond As System.Windows.Forms.Panel
    Friend WithEvents L_NomFilm As System.Windows.Forms.Label
    Friend WithEvents P_AfficheFilm As System.Windows.Forms.Panel
    Friend WithEvents L_RealisateurAnnee As System.Windows.Forms.Label
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    Friend WithEvents L_PG As System.Windows.Forms.Label
    Friend WithEvents L_Acteurs As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents L_Duree As System.Windows.Forms.Label
    Friend WithEvents L_Synopsis As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_Nationalite As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents L_Genre As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents L_Recompense As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents L_DateDVD As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents L_DateBluRay As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents P_PG As System.Windows.Forms.Panel
    Friend WithEvents P_NoteAllocine5 As System.Windows.Forms.Panel
    Friend WithEvents P_NoteAllocine2 As System.Windows.Forms.Panel
    Friend WithEvents P_NoteAllocine3 As System.Windows.Forms.Panel
    Friend WithEvents P_NoteAllocine4 As System.Windows.Forms.Panel
    Friend WithEvents P_NoteAllocine1 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents P_Play As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents PB_JaquetteFilm As System.Windows.Forms.PictureBox
    Friend WithEvents BW_ShowJaquette As System.ComponentModel.BackgroundWorker
    Friend WithEvents P_DisplayFilmPrevious As System.Windows.Forms.Panel
    Friend WithEvents P_DisplayFilmNext As System.Windows.Forms.Panel
    Friend WithEvents L_InfoNumeroFilmDisplay As System.Windows.Forms.Label
    Friend WithEvents P_EtatLecture As System.Windows.Forms.Panel
    Friend WithEvents P_Close As System.Windows.Forms.Panel
End Class
