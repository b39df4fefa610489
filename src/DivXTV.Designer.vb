<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DivXTV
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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("TEST", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("TEST", System.Windows.Forms.HorizontalAlignment.Left)
        Me.LV_Films = New System.Windows.Forms.ListView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LV_FilmsNew = New System.Windows.Forms.ListView
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.L_Hour = New System.Windows.Forms.Label
        Me.P_FondAfficheFilm = New System.Windows.Forms.Panel
        Me.L_Synopsis = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.L_Acteurs = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.L_Nationalite = New System.Windows.Forms.Label
        Me.L_Duree = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.P_Note5 = New System.Windows.Forms.Panel
        Me.P_Note4 = New System.Windows.Forms.Panel
        Me.P_Note3 = New System.Windows.Forms.Panel
        Me.P_Note2 = New System.Windows.Forms.Panel
        Me.P_Note1 = New System.Windows.Forms.Panel
        Me.P_JaquetteInfoRapideFilm = New System.Windows.Forms.Panel
        Me.P_PG = New System.Windows.Forms.Panel
        Me.L_Genre = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.T_Hour = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.P_EtatLecture = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel3.SuspendLayout()
        Me.P_FondAfficheFilm.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.P_JaquetteInfoRapideFilm.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_Films
        '
        Me.LV_Films.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_Films.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LV_Films.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_Films.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_Films.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ListViewGroup1.Header = "TEST"
        ListViewGroup1.Name = "ListViewGroup1"
        Me.LV_Films.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1})
        Me.LV_Films.Location = New System.Drawing.Point(12, 428)
        Me.LV_Films.Name = "LV_Films"
        Me.LV_Films.ShowItemToolTips = True
        Me.LV_Films.Size = New System.Drawing.Size(766, 316)
        Me.LV_Films.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_Films.TabIndex = 6
        Me.LV_Films.TileSize = New System.Drawing.Size(240, 35)
        Me.LV_Films.UseCompatibleStateImageBehavior = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(54, 383)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 29)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Mes films"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(54, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 29)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Nouveautés"
        '
        'LV_FilmsNew
        '
        Me.LV_FilmsNew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_FilmsNew.AutoArrange = False
        Me.LV_FilmsNew.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LV_FilmsNew.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_FilmsNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_FilmsNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ListViewGroup2.Header = "TEST"
        ListViewGroup2.Name = "ListViewGroup1"
        Me.LV_FilmsNew.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup2})
        Me.LV_FilmsNew.Location = New System.Drawing.Point(12, 166)
        Me.LV_FilmsNew.Name = "LV_FilmsNew"
        Me.LV_FilmsNew.Scrollable = False
        Me.LV_FilmsNew.ShowGroups = False
        Me.LV_FilmsNew.ShowItemToolTips = True
        Me.LV_FilmsNew.Size = New System.Drawing.Size(766, 207)
        Me.LV_FilmsNew.TabIndex = 20
        Me.LV_FilmsNew.TileSize = New System.Drawing.Size(240, 35)
        Me.LV_FilmsNew.UseCompatibleStateImageBehavior = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.L_Hour)
        Me.Panel3.Location = New System.Drawing.Point(-5, 744)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1341, 23)
        Me.Panel3.TabIndex = 4
        '
        'L_Hour
        '
        Me.L_Hour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_Hour.BackColor = System.Drawing.Color.Transparent
        Me.L_Hour.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Hour.ForeColor = System.Drawing.Color.DimGray
        Me.L_Hour.Location = New System.Drawing.Point(1191, 0)
        Me.L_Hour.Name = "L_Hour"
        Me.L_Hour.Size = New System.Drawing.Size(135, 19)
        Me.L_Hour.TabIndex = 1
        Me.L_Hour.Text = "--:--"
        Me.L_Hour.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P_FondAfficheFilm
        '
        Me.P_FondAfficheFilm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_FondAfficheFilm.BackColor = System.Drawing.Color.Transparent
        Me.P_FondAfficheFilm.BackgroundImage = My.Resources.Resources.AfficheFilm
        Me.P_FondAfficheFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_FondAfficheFilm.Controls.Add(Me.L_Synopsis)
        Me.P_FondAfficheFilm.Location = New System.Drawing.Point(774, 466)
        Me.P_FondAfficheFilm.Name = "P_FondAfficheFilm"
        Me.P_FondAfficheFilm.Size = New System.Drawing.Size(563, 749)
        Me.P_FondAfficheFilm.TabIndex = 7
        '
        'L_Synopsis
        '
        Me.L_Synopsis.AutoEllipsis = True
        Me.L_Synopsis.BackColor = System.Drawing.Color.Transparent
        Me.L_Synopsis.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Synopsis.ForeColor = System.Drawing.Color.Black
        Me.L_Synopsis.Location = New System.Drawing.Point(18, 7)
        Me.L_Synopsis.Name = "L_Synopsis"
        Me.L_Synopsis.Size = New System.Drawing.Size(522, 573)
        Me.L_Synopsis.TabIndex = 17
        Me.L_Synopsis.Text = "Synopsis inconnu"
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.Resources.Book
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel10.Controls.Add(Me.Panel19)
        Me.Panel10.Controls.Add(Me.L_Acteurs)
        Me.Panel10.Controls.Add(Me.Panel15)
        Me.Panel10.Controls.Add(Me.Panel17)
        Me.Panel10.Controls.Add(Me.L_Nationalite)
        Me.Panel10.Controls.Add(Me.L_Duree)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Controls.Add(Me.P_Note5)
        Me.Panel10.Controls.Add(Me.P_Note4)
        Me.Panel10.Controls.Add(Me.P_Note3)
        Me.Panel10.Controls.Add(Me.P_Note2)
        Me.Panel10.Controls.Add(Me.P_Note1)
        Me.Panel10.Controls.Add(Me.P_JaquetteInfoRapideFilm)
        Me.Panel10.Location = New System.Drawing.Point(815, 124)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(483, 289)
        Me.Panel10.TabIndex = 19
        '
        'Panel19
        '
        Me.Panel19.BackgroundImage = My.Resources.Resources.personnage
        Me.Panel19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel19.Location = New System.Drawing.Point(250, 110)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(30, 30)
        Me.Panel19.TabIndex = 72
        '
        'L_Acteurs
        '
        Me.L_Acteurs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_Acteurs.AutoEllipsis = True
        Me.L_Acteurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Acteurs.ForeColor = System.Drawing.Color.DimGray
        Me.L_Acteurs.Location = New System.Drawing.Point(283, 116)
        Me.L_Acteurs.Name = "L_Acteurs"
        Me.L_Acteurs.Size = New System.Drawing.Size(169, 139)
        Me.L_Acteurs.TabIndex = 71
        Me.L_Acteurs.Text = "Acteurs"
        '
        'Panel15
        '
        Me.Panel15.BackgroundImage = My.Resources.Resources.hour
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel15.Location = New System.Drawing.Point(250, 25)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(30, 30)
        Me.Panel15.TabIndex = 56
        '
        'Panel17
        '
        Me.Panel17.BackgroundImage = My.Resources.Resources.Flags
        Me.Panel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel17.Location = New System.Drawing.Point(250, 67)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(30, 30)
        Me.Panel17.TabIndex = 59
        '
        'L_Nationalite
        '
        Me.L_Nationalite.AutoEllipsis = True
        Me.L_Nationalite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Nationalite.ForeColor = System.Drawing.Color.DimGray
        Me.L_Nationalite.Location = New System.Drawing.Point(283, 67)
        Me.L_Nationalite.Name = "L_Nationalite"
        Me.L_Nationalite.Size = New System.Drawing.Size(169, 30)
        Me.L_Nationalite.TabIndex = 60
        Me.L_Nationalite.Text = "Nationnalite"
        Me.L_Nationalite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Duree
        '
        Me.L_Duree.AutoEllipsis = True
        Me.L_Duree.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Duree.ForeColor = System.Drawing.Color.DimGray
        Me.L_Duree.Location = New System.Drawing.Point(283, 25)
        Me.L_Duree.Name = "L_Duree"
        Me.L_Duree.Size = New System.Drawing.Size(169, 30)
        Me.L_Duree.TabIndex = 55
        Me.L_Duree.Text = "Durée"
        Me.L_Duree.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.BackgroundImage = My.Resources.Resources.PlayRond
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel12.Location = New System.Drawing.Point(105, 211)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(50, 51)
        Me.Panel12.TabIndex = 49
        '
        'P_Note5
        '
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note5.Location = New System.Drawing.Point(171, 182)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 33
        '
        'P_Note4
        '
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note4.Location = New System.Drawing.Point(145, 182)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 32
        '
        'P_Note3
        '
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note3.Location = New System.Drawing.Point(119, 182)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 31
        '
        'P_Note2
        '
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note2.Location = New System.Drawing.Point(93, 182)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 30
        '
        'P_Note1
        '
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note1.Location = New System.Drawing.Point(67, 182)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 29
        '
        'P_JaquetteInfoRapideFilm
        '
        Me.P_JaquetteInfoRapideFilm.BackColor = System.Drawing.Color.Transparent
        Me.P_JaquetteInfoRapideFilm.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_JaquetteInfoRapideFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_JaquetteInfoRapideFilm.Controls.Add(Me.P_PG)
        Me.P_JaquetteInfoRapideFilm.Location = New System.Drawing.Point(50, 25)
        Me.P_JaquetteInfoRapideFilm.Name = "P_JaquetteInfoRapideFilm"
        Me.P_JaquetteInfoRapideFilm.Size = New System.Drawing.Size(157, 162)
        Me.P_JaquetteInfoRapideFilm.TabIndex = 28
        '
        'P_PG
        '
        Me.P_PG.BackgroundImage = My.Resources.Resources.PG_10
        Me.P_PG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_PG.Location = New System.Drawing.Point(107, 117)
        Me.P_PG.Name = "P_PG"
        Me.P_PG.Size = New System.Drawing.Size(20, 20)
        Me.P_PG.TabIndex = 48
        '
        'L_Genre
        '
        Me.L_Genre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_Genre.AutoEllipsis = True
        Me.L_Genre.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Genre.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_Genre.Location = New System.Drawing.Point(814, 432)
        Me.L_Genre.Name = "L_Genre"
        Me.L_Genre.Size = New System.Drawing.Size(506, 27)
        Me.L_Genre.TabIndex = 58
        Me.L_Genre.Text = "Genre"
        Me.L_Genre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(-5, 85)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1341, 25)
        Me.Panel8.TabIndex = 18
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.fond_gris_claire
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.Panel11)
        Me.Panel5.Location = New System.Drawing.Point(-2, -1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1333, 89)
        Me.Panel5.TabIndex = 5
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.BackgroundImage = My.Resources.Resources.CloseCarre
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel13.Location = New System.Drawing.Point(1273, 8)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(44, 42)
        Me.Panel13.TabIndex = 50
        '
        'Panel11
        '
        Me.Panel11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.divxTV
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Controls.Add(Me.Panel1)
        Me.Panel11.Location = New System.Drawing.Point(10, -5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1320, 107)
        Me.Panel11.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.canape
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(440, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(130, 66)
        Me.Panel1.TabIndex = 0
        '
        'T_Hour
        '
        Me.T_Hour.Enabled = True
        Me.T_Hour.Interval = 1000
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.Add
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(11, 118)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(36, 36)
        Me.Panel2.TabIndex = 59
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.Film1
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel4.Location = New System.Drawing.Point(13, 380)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(36, 36)
        Me.Panel4.TabIndex = 60
        '
        'P_EtatLecture
        '
        Me.P_EtatLecture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_EtatLecture.BackgroundImage = My.Resources.Resources.BouttonGray
        Me.P_EtatLecture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_EtatLecture.Location = New System.Drawing.Point(794, 436)
        Me.P_EtatLecture.Name = "P_EtatLecture"
        Me.P_EtatLecture.Size = New System.Drawing.Size(22, 23)
        Me.P_EtatLecture.TabIndex = 73
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Location = New System.Drawing.Point(-8, 105)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1352, 14)
        Me.Panel7.TabIndex = 74
        '
        'DivXTV
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1332, 767)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.P_EtatLecture)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LV_FilmsNew)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LV_Films)
        Me.Controls.Add(Me.P_FondAfficheFilm)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.L_Genre)
        Me.Controls.Add(Me.Panel5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DivXTV"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel3.ResumeLayout(False)
        Me.P_FondAfficheFilm.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.P_JaquetteInfoRapideFilm.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents LV_Films As System.Windows.Forms.ListView
    Friend WithEvents P_FondAfficheFilm As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    Friend WithEvents P_JaquetteInfoRapideFilm As System.Windows.Forms.Panel
    Friend WithEvents P_PG As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Public WithEvents LV_FilmsNew As System.Windows.Forms.ListView
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents L_Synopsis As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents L_Nationalite As System.Windows.Forms.Label
    Friend WithEvents L_Genre As System.Windows.Forms.Label
    Friend WithEvents L_Duree As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents L_Acteurs As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents L_Hour As System.Windows.Forms.Label
    Friend WithEvents T_Hour As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_EtatLecture As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel

End Class
