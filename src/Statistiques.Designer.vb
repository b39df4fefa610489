<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Statistiques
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Statistiques))
        Me.CB_StatistiqueToDisplay = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.P_ConteneurGouts = New System.Windows.Forms.Panel()
        Me.CB_RealisateurPreferer = New System.Windows.Forms.ComboBox()
        Me.CB_ActeursPreferer = New System.Windows.Forms.ComboBox()
        Me.P_Note5 = New System.Windows.Forms.Panel()
        Me.P_Note4 = New System.Windows.Forms.Panel()
        Me.P_Note3 = New System.Windows.Forms.Panel()
        Me.P_Note2 = New System.Windows.Forms.Panel()
        Me.P_Note1 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.L_AnneMoyenne = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.P_ConteneurInformations = New System.Windows.Forms.Panel()
        Me.L_AideRI = New System.Windows.Forms.Label()
        Me.P_AideRI = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.L_AucuneInfo = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.L_InfosManquante = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.L_InfoComplete = New System.Windows.Forms.Label()
        Me.P_DessinInformation = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.P_Dessin = New System.Windows.Forms.Panel()
        Me.P_EtatLecture = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.L_NbDivXVert = New System.Windows.Forms.Label()
        Me.L_NbDivXOrange = New System.Windows.Forms.Label()
        Me.L_NbDivXRouge = New System.Windows.Forms.Label()
        Me.L_NbDivXBleu = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.P_ConteneurPlusGrosGenre = New System.Windows.Forms.Panel()
        Me.P_DessinPlusGrosGenre = New System.Windows.Forms.Panel()
        Me.P_PlusGrosGenre1 = New System.Windows.Forms.Panel()
        Me.P_PlusGrosGenre2 = New System.Windows.Forms.Panel()
        Me.P_PlusGrosGenre3 = New System.Windows.Forms.Panel()
        Me.P_PlusGrosGenre5 = New System.Windows.Forms.Panel()
        Me.L_PlusGrosGenre1 = New System.Windows.Forms.Label()
        Me.L_PlusGrosGenre2 = New System.Windows.Forms.Label()
        Me.L_PlusGrosGenre3 = New System.Windows.Forms.Label()
        Me.L_PlusGrosGenre5 = New System.Windows.Forms.Label()
        Me.P_PlusGrosGenre4 = New System.Windows.Forms.Panel()
        Me.L_PlusGrosGenre4 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.P_ConteneurGouts.SuspendLayout()
        Me.P_ConteneurInformations.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.P_ConteneurPlusGrosGenre.SuspendLayout()
        Me.SuspendLayout()
        '
        'CB_StatistiqueToDisplay
        '
        Me.CB_StatistiqueToDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_StatistiqueToDisplay.FormattingEnabled = True
        Me.CB_StatistiqueToDisplay.Items.AddRange(New Object() {"Etats de lecture des films", "Recherche d'informations sur les films", "Mes goûts personnels", "Mes plus gros genres de films"})
        Me.CB_StatistiqueToDisplay.Location = New System.Drawing.Point(195, 102)
        Me.CB_StatistiqueToDisplay.Name = "CB_StatistiqueToDisplay"
        Me.CB_StatistiqueToDisplay.Size = New System.Drawing.Size(300, 21)
        Me.CB_StatistiqueToDisplay.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(177, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Choisissez les statistiques à afficher:"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Location = New System.Drawing.Point(-4, 344)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(518, 22)
        Me.Panel5.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 90)
        Me.Panel1.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.Fromage
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(8, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(86, 70)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(98, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Statistiques sur vos films"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(99, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(408, 26)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "DivX Manager vous propose de retrouver ici les statistiques sur tous vos films." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous pourrez par exemple avoir vos goû" & _
            "ts cinématographique et vos états de lecture."
        '
        'P_ConteneurGouts
        '
        Me.P_ConteneurGouts.BackgroundImage = My.Resources.Resources.FondLogiciel
        Me.P_ConteneurGouts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_ConteneurGouts.Controls.Add(Me.CB_RealisateurPreferer)
        Me.P_ConteneurGouts.Controls.Add(Me.CB_ActeursPreferer)
        Me.P_ConteneurGouts.Controls.Add(Me.P_Note5)
        Me.P_ConteneurGouts.Controls.Add(Me.P_Note4)
        Me.P_ConteneurGouts.Controls.Add(Me.P_Note3)
        Me.P_ConteneurGouts.Controls.Add(Me.P_Note2)
        Me.P_ConteneurGouts.Controls.Add(Me.P_Note1)
        Me.P_ConteneurGouts.Controls.Add(Me.Panel10)
        Me.P_ConteneurGouts.Controls.Add(Me.Label13)
        Me.P_ConteneurGouts.Controls.Add(Me.Panel19)
        Me.P_ConteneurGouts.Controls.Add(Me.L_AnneMoyenne)
        Me.P_ConteneurGouts.Controls.Add(Me.Panel20)
        Me.P_ConteneurGouts.Controls.Add(Me.Label10)
        Me.P_ConteneurGouts.Controls.Add(Me.Panel21)
        Me.P_ConteneurGouts.Controls.Add(Me.Label11)
        Me.P_ConteneurGouts.Location = New System.Drawing.Point(7, 132)
        Me.P_ConteneurGouts.Name = "P_ConteneurGouts"
        Me.P_ConteneurGouts.Size = New System.Drawing.Size(493, 203)
        Me.P_ConteneurGouts.TabIndex = 88
        '
        'CB_RealisateurPreferer
        '
        Me.CB_RealisateurPreferer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_RealisateurPreferer.FormattingEnabled = True
        Me.CB_RealisateurPreferer.Location = New System.Drawing.Point(204, 66)
        Me.CB_RealisateurPreferer.Name = "CB_RealisateurPreferer"
        Me.CB_RealisateurPreferer.Size = New System.Drawing.Size(262, 21)
        Me.CB_RealisateurPreferer.TabIndex = 94
        '
        'CB_ActeursPreferer
        '
        Me.CB_ActeursPreferer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ActeursPreferer.FormattingEnabled = True
        Me.CB_ActeursPreferer.Location = New System.Drawing.Point(204, 32)
        Me.CB_ActeursPreferer.Name = "CB_ActeursPreferer"
        Me.CB_ActeursPreferer.Size = New System.Drawing.Size(262, 21)
        Me.CB_ActeursPreferer.TabIndex = 93
        '
        'P_Note5
        '
        Me.P_Note5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note5.Location = New System.Drawing.Point(308, 136)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 92
        '
        'P_Note4
        '
        Me.P_Note4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note4.Location = New System.Drawing.Point(282, 136)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 91
        '
        'P_Note3
        '
        Me.P_Note3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note3.Location = New System.Drawing.Point(256, 136)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 90
        '
        'P_Note2
        '
        Me.P_Note2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note2.Location = New System.Drawing.Point(230, 136)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 89
        '
        'P_Note1
        '
        Me.P_Note1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note1.Location = New System.Drawing.Point(204, 136)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 88
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel10.Location = New System.Drawing.Point(29, 137)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(20, 20)
        Me.Panel10.TabIndex = 86
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(49, 140)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 13)
        Me.Label13.TabIndex = 87
        Me.Label13.Text = "En moyenne, les notes sont de"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel19.Location = New System.Drawing.Point(29, 101)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(20, 20)
        Me.Panel19.TabIndex = 84
        '
        'L_AnneMoyenne
        '
        Me.L_AnneMoyenne.AutoSize = True
        Me.L_AnneMoyenne.BackColor = System.Drawing.Color.Transparent
        Me.L_AnneMoyenne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_AnneMoyenne.Location = New System.Drawing.Point(49, 104)
        Me.L_AnneMoyenne.Name = "L_AnneMoyenne"
        Me.L_AnneMoyenne.Size = New System.Drawing.Size(155, 13)
        Me.L_AnneMoyenne.TabIndex = 85
        Me.L_AnneMoyenne.Text = "En moyenne, mes films sont de "
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel20.Location = New System.Drawing.Point(29, 66)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(20, 20)
        Me.Panel20.TabIndex = 82
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(49, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 13)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "Mes réalisateurs préférés sont:"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel21.Location = New System.Drawing.Point(29, 32)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(20, 20)
        Me.Panel21.TabIndex = 80
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(47, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 13)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "Mes acteurs préférés sont:"
        '
        'P_ConteneurInformations
        '
        Me.P_ConteneurInformations.BackgroundImage = My.Resources.Resources.FondLogiciel
        Me.P_ConteneurInformations.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_ConteneurInformations.Controls.Add(Me.L_AideRI)
        Me.P_ConteneurInformations.Controls.Add(Me.P_AideRI)
        Me.P_ConteneurInformations.Controls.Add(Me.Panel17)
        Me.P_ConteneurInformations.Controls.Add(Me.L_AucuneInfo)
        Me.P_ConteneurInformations.Controls.Add(Me.Panel16)
        Me.P_ConteneurInformations.Controls.Add(Me.L_InfosManquante)
        Me.P_ConteneurInformations.Controls.Add(Me.Panel15)
        Me.P_ConteneurInformations.Controls.Add(Me.L_InfoComplete)
        Me.P_ConteneurInformations.Controls.Add(Me.P_DessinInformation)
        Me.P_ConteneurInformations.Location = New System.Drawing.Point(7, 132)
        Me.P_ConteneurInformations.Name = "P_ConteneurInformations"
        Me.P_ConteneurInformations.Size = New System.Drawing.Size(493, 203)
        Me.P_ConteneurInformations.TabIndex = 87
        '
        'L_AideRI
        '
        Me.L_AideRI.AutoSize = True
        Me.L_AideRI.BackColor = System.Drawing.Color.Transparent
        Me.L_AideRI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L_AideRI.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_AideRI.Location = New System.Drawing.Point(207, 154)
        Me.L_AideRI.Name = "L_AideRI"
        Me.L_AideRI.Size = New System.Drawing.Size(233, 13)
        Me.L_AideRI.TabIndex = 87
        Me.L_AideRI.Text = "Voir les films ayant des informations manquantes"
        '
        'P_AideRI
        '
        Me.P_AideRI.BackColor = System.Drawing.Color.Transparent
        Me.P_AideRI.BackgroundImage = My.Resources.Resources.bulle_info_blue
        Me.P_AideRI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AideRI.Location = New System.Drawing.Point(187, 151)
        Me.P_AideRI.Name = "P_AideRI"
        Me.P_AideRI.Size = New System.Drawing.Size(20, 19)
        Me.P_AideRI.TabIndex = 86
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.BackgroundImage = My.Resources.Resources.BouttonRed
        Me.Panel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel17.Location = New System.Drawing.Point(187, 111)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(20, 20)
        Me.Panel17.TabIndex = 84
        '
        'L_AucuneInfo
        '
        Me.L_AucuneInfo.AutoSize = True
        Me.L_AucuneInfo.BackColor = System.Drawing.Color.Transparent
        Me.L_AucuneInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_AucuneInfo.Location = New System.Drawing.Point(207, 115)
        Me.L_AucuneInfo.Name = "L_AucuneInfo"
        Me.L_AucuneInfo.Size = New System.Drawing.Size(170, 13)
        Me.L_AucuneInfo.TabIndex = 85
        Me.L_AucuneInfo.Text = "Films n'ayant aucunes informations"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Transparent
        Me.Panel16.BackgroundImage = My.Resources.Resources.BouttonOrange
        Me.Panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel16.Location = New System.Drawing.Point(187, 71)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(20, 20)
        Me.Panel16.TabIndex = 82
        '
        'L_InfosManquante
        '
        Me.L_InfosManquante.AutoSize = True
        Me.L_InfosManquante.BackColor = System.Drawing.Color.Transparent
        Me.L_InfosManquante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_InfosManquante.Location = New System.Drawing.Point(207, 75)
        Me.L_InfosManquante.Name = "L_InfosManquante"
        Me.L_InfosManquante.Size = New System.Drawing.Size(199, 13)
        Me.L_InfosManquante.TabIndex = 83
        Me.L_InfosManquante.Text = "Films ayant des informations manquantes"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BackgroundImage = My.Resources.Resources.BouttonGreen
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel15.Location = New System.Drawing.Point(187, 33)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(20, 20)
        Me.Panel15.TabIndex = 80
        '
        'L_InfoComplete
        '
        Me.L_InfoComplete.AutoSize = True
        Me.L_InfoComplete.BackColor = System.Drawing.Color.Transparent
        Me.L_InfoComplete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_InfoComplete.Location = New System.Drawing.Point(207, 37)
        Me.L_InfoComplete.Name = "L_InfoComplete"
        Me.L_InfoComplete.Size = New System.Drawing.Size(189, 13)
        Me.L_InfoComplete.TabIndex = 81
        Me.L_InfoComplete.Text = "Films ayant des informations complètes"
        '
        'P_DessinInformation
        '
        Me.P_DessinInformation.BackgroundImage = My.Resources.Resources.FondFromage
        Me.P_DessinInformation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_DessinInformation.Location = New System.Drawing.Point(28, 30)
        Me.P_DessinInformation.Name = "P_DessinInformation"
        Me.P_DessinInformation.Size = New System.Drawing.Size(143, 143)
        Me.P_DessinInformation.TabIndex = 79
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.FondLogiciel
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.P_Dessin)
        Me.Panel4.Controls.Add(Me.P_EtatLecture)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.L_NbDivXVert)
        Me.Panel4.Controls.Add(Me.L_NbDivXOrange)
        Me.Panel4.Controls.Add(Me.L_NbDivXRouge)
        Me.Panel4.Controls.Add(Me.L_NbDivXBleu)
        Me.Panel4.Location = New System.Drawing.Point(7, 132)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(493, 203)
        Me.Panel4.TabIndex = 9
        '
        'P_Dessin
        '
        Me.P_Dessin.BackgroundImage = My.Resources.Resources.FondFromage
        Me.P_Dessin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_Dessin.Location = New System.Drawing.Point(28, 30)
        Me.P_Dessin.Name = "P_Dessin"
        Me.P_Dessin.Size = New System.Drawing.Size(143, 143)
        Me.P_Dessin.TabIndex = 72
        '
        'P_EtatLecture
        '
        Me.P_EtatLecture.BackColor = System.Drawing.Color.Transparent
        Me.P_EtatLecture.BackgroundImage = My.Resources.Resources.BouttonGreen
        Me.P_EtatLecture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_EtatLecture.Location = New System.Drawing.Point(187, 33)
        Me.P_EtatLecture.Name = "P_EtatLecture"
        Me.P_EtatLecture.Size = New System.Drawing.Size(20, 20)
        Me.P_EtatLecture.TabIndex = 73
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.BouttonOrange
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(187, 71)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(20, 20)
        Me.Panel6.TabIndex = 74
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.BouttonGray
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(187, 111)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(20, 20)
        Me.Panel7.TabIndex = 75
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.BouttonBlue
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel8.Location = New System.Drawing.Point(187, 151)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(20, 20)
        Me.Panel8.TabIndex = 76
        '
        'L_NbDivXVert
        '
        Me.L_NbDivXVert.AutoSize = True
        Me.L_NbDivXVert.BackColor = System.Drawing.Color.Transparent
        Me.L_NbDivXVert.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NbDivXVert.Location = New System.Drawing.Point(207, 37)
        Me.L_NbDivXVert.Name = "L_NbDivXVert"
        Me.L_NbDivXVert.Size = New System.Drawing.Size(76, 13)
        Me.L_NbDivXVert.TabIndex = 77
        Me.L_NbDivXVert.Text = "Actualisation..."
        '
        'L_NbDivXOrange
        '
        Me.L_NbDivXOrange.AutoSize = True
        Me.L_NbDivXOrange.BackColor = System.Drawing.Color.Transparent
        Me.L_NbDivXOrange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NbDivXOrange.Location = New System.Drawing.Point(207, 75)
        Me.L_NbDivXOrange.Name = "L_NbDivXOrange"
        Me.L_NbDivXOrange.Size = New System.Drawing.Size(76, 13)
        Me.L_NbDivXOrange.TabIndex = 78
        Me.L_NbDivXOrange.Text = "Actualisation..."
        '
        'L_NbDivXRouge
        '
        Me.L_NbDivXRouge.AutoSize = True
        Me.L_NbDivXRouge.BackColor = System.Drawing.Color.Transparent
        Me.L_NbDivXRouge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NbDivXRouge.Location = New System.Drawing.Point(207, 115)
        Me.L_NbDivXRouge.Name = "L_NbDivXRouge"
        Me.L_NbDivXRouge.Size = New System.Drawing.Size(76, 13)
        Me.L_NbDivXRouge.TabIndex = 79
        Me.L_NbDivXRouge.Text = "Actualisation..."
        '
        'L_NbDivXBleu
        '
        Me.L_NbDivXBleu.AutoSize = True
        Me.L_NbDivXBleu.BackColor = System.Drawing.Color.Transparent
        Me.L_NbDivXBleu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NbDivXBleu.Location = New System.Drawing.Point(207, 155)
        Me.L_NbDivXBleu.Name = "L_NbDivXBleu"
        Me.L_NbDivXBleu.Size = New System.Drawing.Size(76, 13)
        Me.L_NbDivXBleu.TabIndex = 80
        Me.L_NbDivXBleu.Text = "Actualisation..."
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-8, 76)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(524, 16)
        Me.Panel3.TabIndex = 89
        '
        'P_ConteneurPlusGrosGenre
        '
        Me.P_ConteneurPlusGrosGenre.BackgroundImage = My.Resources.Resources.FondLogiciel
        Me.P_ConteneurPlusGrosGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.P_PlusGrosGenre4)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.L_PlusGrosGenre4)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.P_DessinPlusGrosGenre)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.P_PlusGrosGenre1)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.P_PlusGrosGenre2)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.P_PlusGrosGenre3)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.P_PlusGrosGenre5)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.L_PlusGrosGenre1)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.L_PlusGrosGenre2)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.L_PlusGrosGenre3)
        Me.P_ConteneurPlusGrosGenre.Controls.Add(Me.L_PlusGrosGenre5)
        Me.P_ConteneurPlusGrosGenre.Location = New System.Drawing.Point(7, 132)
        Me.P_ConteneurPlusGrosGenre.Name = "P_ConteneurPlusGrosGenre"
        Me.P_ConteneurPlusGrosGenre.Size = New System.Drawing.Size(493, 203)
        Me.P_ConteneurPlusGrosGenre.TabIndex = 90
        '
        'P_DessinPlusGrosGenre
        '
        Me.P_DessinPlusGrosGenre.BackgroundImage = My.Resources.Resources.FondFromage
        Me.P_DessinPlusGrosGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_DessinPlusGrosGenre.Location = New System.Drawing.Point(28, 30)
        Me.P_DessinPlusGrosGenre.Name = "P_DessinPlusGrosGenre"
        Me.P_DessinPlusGrosGenre.Size = New System.Drawing.Size(143, 143)
        Me.P_DessinPlusGrosGenre.TabIndex = 72
        '
        'P_PlusGrosGenre1
        '
        Me.P_PlusGrosGenre1.BackColor = System.Drawing.Color.Transparent
        Me.P_PlusGrosGenre1.BackgroundImage = My.Resources.Resources.BouttonGreen
        Me.P_PlusGrosGenre1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_PlusGrosGenre1.Location = New System.Drawing.Point(187, 33)
        Me.P_PlusGrosGenre1.Name = "P_PlusGrosGenre1"
        Me.P_PlusGrosGenre1.Size = New System.Drawing.Size(20, 20)
        Me.P_PlusGrosGenre1.TabIndex = 73
        '
        'P_PlusGrosGenre2
        '
        Me.P_PlusGrosGenre2.BackColor = System.Drawing.Color.Transparent
        Me.P_PlusGrosGenre2.BackgroundImage = My.Resources.Resources.BouttonOrange
        Me.P_PlusGrosGenre2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_PlusGrosGenre2.Location = New System.Drawing.Point(187, 62)
        Me.P_PlusGrosGenre2.Name = "P_PlusGrosGenre2"
        Me.P_PlusGrosGenre2.Size = New System.Drawing.Size(20, 20)
        Me.P_PlusGrosGenre2.TabIndex = 74
        '
        'P_PlusGrosGenre3
        '
        Me.P_PlusGrosGenre3.BackColor = System.Drawing.Color.Transparent
        Me.P_PlusGrosGenre3.BackgroundImage = My.Resources.Resources.BouttonRed
        Me.P_PlusGrosGenre3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_PlusGrosGenre3.Location = New System.Drawing.Point(187, 92)
        Me.P_PlusGrosGenre3.Name = "P_PlusGrosGenre3"
        Me.P_PlusGrosGenre3.Size = New System.Drawing.Size(20, 20)
        Me.P_PlusGrosGenre3.TabIndex = 75
        '
        'P_PlusGrosGenre5
        '
        Me.P_PlusGrosGenre5.BackColor = System.Drawing.Color.Transparent
        Me.P_PlusGrosGenre5.BackgroundImage = My.Resources.Resources.BouttonGray
        Me.P_PlusGrosGenre5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_PlusGrosGenre5.Location = New System.Drawing.Point(187, 151)
        Me.P_PlusGrosGenre5.Name = "P_PlusGrosGenre5"
        Me.P_PlusGrosGenre5.Size = New System.Drawing.Size(20, 20)
        Me.P_PlusGrosGenre5.TabIndex = 76
        '
        'L_PlusGrosGenre1
        '
        Me.L_PlusGrosGenre1.AutoSize = True
        Me.L_PlusGrosGenre1.BackColor = System.Drawing.Color.Transparent
        Me.L_PlusGrosGenre1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_PlusGrosGenre1.Location = New System.Drawing.Point(207, 37)
        Me.L_PlusGrosGenre1.Name = "L_PlusGrosGenre1"
        Me.L_PlusGrosGenre1.Size = New System.Drawing.Size(76, 13)
        Me.L_PlusGrosGenre1.TabIndex = 77
        Me.L_PlusGrosGenre1.Text = "Actualisation..."
        '
        'L_PlusGrosGenre2
        '
        Me.L_PlusGrosGenre2.AutoSize = True
        Me.L_PlusGrosGenre2.BackColor = System.Drawing.Color.Transparent
        Me.L_PlusGrosGenre2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_PlusGrosGenre2.Location = New System.Drawing.Point(207, 66)
        Me.L_PlusGrosGenre2.Name = "L_PlusGrosGenre2"
        Me.L_PlusGrosGenre2.Size = New System.Drawing.Size(76, 13)
        Me.L_PlusGrosGenre2.TabIndex = 78
        Me.L_PlusGrosGenre2.Text = "Actualisation..."
        '
        'L_PlusGrosGenre3
        '
        Me.L_PlusGrosGenre3.AutoSize = True
        Me.L_PlusGrosGenre3.BackColor = System.Drawing.Color.Transparent
        Me.L_PlusGrosGenre3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_PlusGrosGenre3.Location = New System.Drawing.Point(207, 96)
        Me.L_PlusGrosGenre3.Name = "L_PlusGrosGenre3"
        Me.L_PlusGrosGenre3.Size = New System.Drawing.Size(76, 13)
        Me.L_PlusGrosGenre3.TabIndex = 79
        Me.L_PlusGrosGenre3.Text = "Actualisation..."
        '
        'L_PlusGrosGenre5
        '
        Me.L_PlusGrosGenre5.AutoSize = True
        Me.L_PlusGrosGenre5.BackColor = System.Drawing.Color.Transparent
        Me.L_PlusGrosGenre5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_PlusGrosGenre5.Location = New System.Drawing.Point(207, 155)
        Me.L_PlusGrosGenre5.Name = "L_PlusGrosGenre5"
        Me.L_PlusGrosGenre5.Size = New System.Drawing.Size(76, 13)
        Me.L_PlusGrosGenre5.TabIndex = 80
        Me.L_PlusGrosGenre5.Text = "Actualisation..."
        '
        'P_PlusGrosGenre4
        '
        Me.P_PlusGrosGenre4.BackColor = System.Drawing.Color.Transparent
        Me.P_PlusGrosGenre4.BackgroundImage = My.Resources.Resources.BouttonBlue
        Me.P_PlusGrosGenre4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_PlusGrosGenre4.Location = New System.Drawing.Point(187, 122)
        Me.P_PlusGrosGenre4.Name = "P_PlusGrosGenre4"
        Me.P_PlusGrosGenre4.Size = New System.Drawing.Size(20, 20)
        Me.P_PlusGrosGenre4.TabIndex = 81
        '
        'L_PlusGrosGenre4
        '
        Me.L_PlusGrosGenre4.AutoSize = True
        Me.L_PlusGrosGenre4.BackColor = System.Drawing.Color.Transparent
        Me.L_PlusGrosGenre4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_PlusGrosGenre4.Location = New System.Drawing.Point(207, 126)
        Me.L_PlusGrosGenre4.Name = "L_PlusGrosGenre4"
        Me.L_PlusGrosGenre4.Size = New System.Drawing.Size(76, 13)
        Me.L_PlusGrosGenre4.TabIndex = 82
        Me.L_PlusGrosGenre4.Text = "Actualisation..."
        '
        'Statistiques
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(508, 365)
        Me.Controls.Add(Me.P_ConteneurPlusGrosGenre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_StatistiqueToDisplay)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.P_ConteneurGouts)
        Me.Controls.Add(Me.P_ConteneurInformations)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Statistiques"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistiques"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_ConteneurGouts.ResumeLayout(False)
        Me.P_ConteneurGouts.PerformLayout()
        Me.P_ConteneurInformations.ResumeLayout(False)
        Me.P_ConteneurInformations.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.P_ConteneurPlusGrosGenre.ResumeLayout(False)
        Me.P_ConteneurPlusGrosGenre.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents P_Dessin As System.Windows.Forms.Panel
    Friend WithEvents P_EtatLecture As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents L_NbDivXVert As System.Windows.Forms.Label
    Friend WithEvents L_NbDivXOrange As System.Windows.Forms.Label
    Friend WithEvents L_NbDivXRouge As System.Windows.Forms.Label
    Friend WithEvents L_NbDivXBleu As System.Windows.Forms.Label
    Friend WithEvents CB_StatistiqueToDisplay As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents P_ConteneurInformations As System.Windows.Forms.Panel
    Friend WithEvents L_AideRI As System.Windows.Forms.Label
    Friend WithEvents P_AideRI As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents L_AucuneInfo As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents L_InfosManquante As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents L_InfoComplete As System.Windows.Forms.Label
    Friend WithEvents P_DessinInformation As System.Windows.Forms.Panel
    Friend WithEvents P_ConteneurGouts As System.Windows.Forms.Panel
    Friend WithEvents CB_RealisateurPreferer As System.Windows.Forms.ComboBox
    Friend WithEvents CB_ActeursPreferer As System.Windows.Forms.ComboBox
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents L_AnneMoyenne As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents P_ConteneurPlusGrosGenre As System.Windows.Forms.Panel
    Friend WithEvents P_DessinPlusGrosGenre As System.Windows.Forms.Panel
    Friend WithEvents P_PlusGrosGenre1 As System.Windows.Forms.Panel
    Friend WithEvents P_PlusGrosGenre2 As System.Windows.Forms.Panel
    Friend WithEvents P_PlusGrosGenre3 As System.Windows.Forms.Panel
    Friend WithEvents P_PlusGrosGenre5 As System.Windows.Forms.Panel
    Friend WithEvents L_PlusGrosGenre1 As System.Windows.Forms.Label
    Friend WithEvents L_PlusGrosGenre2 As System.Windows.Forms.Label
    Friend WithEvents L_PlusGrosGenre3 As System.Windows.Forms.Label
    Friend WithEvents L_PlusGrosGenre5 As System.Windows.Forms.Label
    Friend WithEvents P_PlusGrosGenre4 As System.Windows.Forms.Panel
    Friend WithEvents L_PlusGrosGenre4 As System.Windows.Forms.Label
End Class
