<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionnaireBaseDeDonnee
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionnaireBaseDeDonnee))
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_Securite = New System.Windows.Forms.TabPage
        Me.Bt_RestaurerBaseDeDonnees = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Bt_SauvegarderBaseDeDonnees = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Bt_NettoyerBaseDeDonnee = New System.Windows.Forms.Button
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.L_TailleBaseDeDonneesPreferences = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.L_TailleBaseDeDonneesFilms = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.L_TailleBaseDeDonneesImages = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.L_TailleBaseDeDonneesJaquettes = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.L_TailleBaseDeDonneesMain = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Securite.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(91, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(385, 26)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Ici, vous pourrez gérer votre base de données en cas de problème." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous " & _
            "pouvez également obtenir différentes informations relatives à vos données."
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
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 87)
        Me.Panel1.TabIndex = 42
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.server
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(19, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(61, 61)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(90, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(265, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Gestionnaire de la base de données"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-7, 349)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(516, 23)
        Me.Panel4.TabIndex = 44
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage_Securite)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(-3, 99)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(510, 255)
        Me.TabControl1.TabIndex = 45
        '
        'TabPage_Securite
        '
        Me.TabPage_Securite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage_Securite.Controls.Add(Me.Bt_RestaurerBaseDeDonnees)
        Me.TabPage_Securite.Controls.Add(Me.Label3)
        Me.TabPage_Securite.Controls.Add(Me.Panel6)
        Me.TabPage_Securite.Controls.Add(Me.Panel8)
        Me.TabPage_Securite.Controls.Add(Me.Panel9)
        Me.TabPage_Securite.Controls.Add(Me.Label4)
        Me.TabPage_Securite.Controls.Add(Me.Bt_SauvegarderBaseDeDonnees)
        Me.TabPage_Securite.Controls.Add(Me.Label10)
        Me.TabPage_Securite.Controls.Add(Me.Panel26)
        Me.TabPage_Securite.Controls.Add(Me.Panel7)
        Me.TabPage_Securite.Controls.Add(Me.Panel5)
        Me.TabPage_Securite.Controls.Add(Me.Panel3)
        Me.TabPage_Securite.Controls.Add(Me.Label2)
        Me.TabPage_Securite.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Securite.Name = "TabPage_Securite"
        Me.TabPage_Securite.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Securite.Size = New System.Drawing.Size(502, 229)
        Me.TabPage_Securite.TabIndex = 0
        Me.TabPage_Securite.Text = "Sauvegarde et restauration"
        Me.TabPage_Securite.UseVisualStyleBackColor = True
        '
        'Bt_RestaurerBaseDeDonnees
        '
        Me.Bt_RestaurerBaseDeDonnees.Image = My.Resources.Resources.Indicator
        Me.Bt_RestaurerBaseDeDonnees.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_RestaurerBaseDeDonnees.Location = New System.Drawing.Point(34, 147)
        Me.Bt_RestaurerBaseDeDonnees.Name = "Bt_RestaurerBaseDeDonnees"
        Me.Bt_RestaurerBaseDeDonnees.Size = New System.Drawing.Size(305, 23)
        Me.Bt_RestaurerBaseDeDonnees.TabIndex = 1
        Me.Bt_RestaurerBaseDeDonnees.Text = "     Restaurer la base de données et les paramètres..."
        Me.Bt_RestaurerBaseDeDonnees.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(55, 178)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(371, 29)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "La restauration de la base de données effacera celle actuellement présente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Utilise" & _
            "z cette fonction en cas de problème avec la base de données."
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.warning_small
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(31, 178)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(23, 23)
        Me.Panel6.TabIndex = 51
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Location = New System.Drawing.Point(14, 158)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(14, 1)
        Me.Panel8.TabIndex = 50
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightGray
        Me.Panel9.Location = New System.Drawing.Point(14, 142)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1, 17)
        Me.Panel9.TabIndex = 49
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(11, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Restauration"
        '
        'Bt_SauvegarderBaseDeDonnees
        '
        Me.Bt_SauvegarderBaseDeDonnees.Image = My.Resources.Resources.Indicator
        Me.Bt_SauvegarderBaseDeDonnees.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_SauvegarderBaseDeDonnees.Location = New System.Drawing.Point(34, 39)
        Me.Bt_SauvegarderBaseDeDonnees.Name = "Bt_SauvegarderBaseDeDonnees"
        Me.Bt_SauvegarderBaseDeDonnees.Size = New System.Drawing.Size(305, 23)
        Me.Bt_SauvegarderBaseDeDonnees.TabIndex = 0
        Me.Bt_SauvegarderBaseDeDonnees.Text = "     Sauvegarder la base de données et les paramètres..."
        Me.Bt_SauvegarderBaseDeDonnees.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(55, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(351, 29)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Il est conseillé de sauvegarder souvent votre base de données." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En cas de" & _
            " problème, vous pourrez la restaurer facilement."
        '
        'Panel26
        '
        Me.Panel26.BackgroundImage = My.Resources.Resources.bulle_info_blue
        Me.Panel26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel26.Location = New System.Drawing.Point(31, 70)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(23, 23)
        Me.Panel26.TabIndex = 45
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.boue
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel7.Location = New System.Drawing.Point(413, 11)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(67, 67)
        Me.Panel7.TabIndex = 10
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Location = New System.Drawing.Point(14, 50)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(14, 1)
        Me.Panel5.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Location = New System.Drawing.Point(14, 34)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 17)
        Me.Panel3.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(11, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Sauvegarde"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Bt_NettoyerBaseDeDonnee)
        Me.TabPage1.Controls.Add(Me.Panel22)
        Me.TabPage1.Controls.Add(Me.Panel21)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Panel19)
        Me.TabPage1.Controls.Add(Me.L_TailleBaseDeDonneesPreferences)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Panel20)
        Me.TabPage1.Controls.Add(Me.Panel17)
        Me.TabPage1.Controls.Add(Me.L_TailleBaseDeDonneesFilms)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Panel18)
        Me.TabPage1.Controls.Add(Me.Panel15)
        Me.TabPage1.Controls.Add(Me.L_TailleBaseDeDonneesImages)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Panel16)
        Me.TabPage1.Controls.Add(Me.Panel14)
        Me.TabPage1.Controls.Add(Me.L_TailleBaseDeDonneesJaquettes)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Panel10)
        Me.TabPage1.Controls.Add(Me.L_TailleBaseDeDonneesMain)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Panel11)
        Me.TabPage1.Controls.Add(Me.Panel12)
        Me.TabPage1.Controls.Add(Me.Panel13)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(502, 229)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Utilisation et Nettoyage"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Bt_NettoyerBaseDeDonnee
        '
        Me.Bt_NettoyerBaseDeDonnee.Image = My.Resources.Resources.Indicator
        Me.Bt_NettoyerBaseDeDonnee.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_NettoyerBaseDeDonnee.Location = New System.Drawing.Point(34, 193)
        Me.Bt_NettoyerBaseDeDonnee.Name = "Bt_NettoyerBaseDeDonnee"
        Me.Bt_NettoyerBaseDeDonnee.Size = New System.Drawing.Size(199, 23)
        Me.Bt_NettoyerBaseDeDonnee.TabIndex = 76
        Me.Bt_NettoyerBaseDeDonnee.Text = "     Nettoyer la base de données..."
        Me.Bt_NettoyerBaseDeDonnee.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.LightGray
        Me.Panel22.Location = New System.Drawing.Point(14, 204)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(14, 1)
        Me.Panel22.TabIndex = 75
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.LightGray
        Me.Panel21.Location = New System.Drawing.Point(14, 188)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(1, 17)
        Me.Panel21.TabIndex = 73
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label11.Location = New System.Drawing.Point(11, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 16)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = "Nettoyage"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.LightGray
        Me.Panel19.Location = New System.Drawing.Point(37, 121)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(1, 26)
        Me.Panel19.TabIndex = 71
        '
        'L_TailleBaseDeDonneesPreferences
        '
        Me.L_TailleBaseDeDonneesPreferences.AutoSize = True
        Me.L_TailleBaseDeDonneesPreferences.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TailleBaseDeDonneesPreferences.Location = New System.Drawing.Point(275, 138)
        Me.L_TailleBaseDeDonneesPreferences.Name = "L_TailleBaseDeDonneesPreferences"
        Me.L_TailleBaseDeDonneesPreferences.Size = New System.Drawing.Size(57, 13)
        Me.L_TailleBaseDeDonneesPreferences.TabIndex = 70
        Me.L_TailleBaseDeDonneesPreferences.Text = "en cours..."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(54, 138)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(225, 13)
        Me.Label16.TabIndex = 69
        Me.Label16.Text = "Taille de la base de données des préférences:"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.LightGray
        Me.Panel20.Location = New System.Drawing.Point(37, 146)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(14, 1)
        Me.Panel20.TabIndex = 68
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.LightGray
        Me.Panel17.Location = New System.Drawing.Point(37, 96)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1, 26)
        Me.Panel17.TabIndex = 67
        '
        'L_TailleBaseDeDonneesFilms
        '
        Me.L_TailleBaseDeDonneesFilms.AutoSize = True
        Me.L_TailleBaseDeDonneesFilms.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TailleBaseDeDonneesFilms.Location = New System.Drawing.Point(239, 113)
        Me.L_TailleBaseDeDonneesFilms.Name = "L_TailleBaseDeDonneesFilms"
        Me.L_TailleBaseDeDonneesFilms.Size = New System.Drawing.Size(57, 13)
        Me.L_TailleBaseDeDonneesFilms.TabIndex = 66
        Me.L_TailleBaseDeDonneesFilms.Text = "en cours..."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(54, 113)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(189, 13)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Taille de la base de données des films:"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.LightGray
        Me.Panel18.Location = New System.Drawing.Point(37, 121)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(14, 1)
        Me.Panel18.TabIndex = 64
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.LightGray
        Me.Panel15.Location = New System.Drawing.Point(37, 71)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1, 26)
        Me.Panel15.TabIndex = 63
        '
        'L_TailleBaseDeDonneesImages
        '
        Me.L_TailleBaseDeDonneesImages.AutoSize = True
        Me.L_TailleBaseDeDonneesImages.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TailleBaseDeDonneesImages.Location = New System.Drawing.Point(252, 88)
        Me.L_TailleBaseDeDonneesImages.Name = "L_TailleBaseDeDonneesImages"
        Me.L_TailleBaseDeDonneesImages.Size = New System.Drawing.Size(57, 13)
        Me.L_TailleBaseDeDonneesImages.TabIndex = 62
        Me.L_TailleBaseDeDonneesImages.Text = "en cours..."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(54, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(202, 13)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "Taille de la base de données des images:"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.LightGray
        Me.Panel16.Location = New System.Drawing.Point(37, 96)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(14, 1)
        Me.Panel16.TabIndex = 60
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.LightGray
        Me.Panel14.Location = New System.Drawing.Point(37, 57)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1, 17)
        Me.Panel14.TabIndex = 59
        '
        'L_TailleBaseDeDonneesJaquettes
        '
        Me.L_TailleBaseDeDonneesJaquettes.AutoSize = True
        Me.L_TailleBaseDeDonneesJaquettes.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TailleBaseDeDonneesJaquettes.Location = New System.Drawing.Point(262, 65)
        Me.L_TailleBaseDeDonneesJaquettes.Name = "L_TailleBaseDeDonneesJaquettes"
        Me.L_TailleBaseDeDonneesJaquettes.Size = New System.Drawing.Size(57, 13)
        Me.L_TailleBaseDeDonneesJaquettes.TabIndex = 58
        Me.L_TailleBaseDeDonneesJaquettes.Text = "en cours..."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(54, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(212, 13)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Taille de la base de données des jaquettes:"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightGray
        Me.Panel10.Location = New System.Drawing.Point(37, 73)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(14, 1)
        Me.Panel10.TabIndex = 56
        '
        'L_TailleBaseDeDonneesMain
        '
        Me.L_TailleBaseDeDonneesMain.AutoSize = True
        Me.L_TailleBaseDeDonneesMain.ForeColor = System.Drawing.Color.Green
        Me.L_TailleBaseDeDonneesMain.Location = New System.Drawing.Point(235, 42)
        Me.L_TailleBaseDeDonneesMain.Name = "L_TailleBaseDeDonneesMain"
        Me.L_TailleBaseDeDonneesMain.Size = New System.Drawing.Size(57, 13)
        Me.L_TailleBaseDeDonneesMain.TabIndex = 55
        Me.L_TailleBaseDeDonneesMain.Text = "en cours..."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(208, 13)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Taille de la base de données sur le disque:"
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.HelpRond1
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel11.Location = New System.Drawing.Point(413, 11)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(67, 67)
        Me.Panel11.TabIndex = 51
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.LightGray
        Me.Panel12.Location = New System.Drawing.Point(14, 50)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(14, 1)
        Me.Panel12.TabIndex = 50
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.LightGray
        Me.Panel13.Location = New System.Drawing.Point(14, 34)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1, 17)
        Me.Panel13.TabIndex = 49
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(11, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Utilisation disque"
        '
        'Panel23
        '
        Me.Panel23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel23.Location = New System.Drawing.Point(-10, 73)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(524, 16)
        Me.Panel23.TabIndex = 80
        '
        'GestionnaireBaseDeDonnee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(502, 371)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel23)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestionnaireBaseDeDonnee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestionnaire de la base de donnée"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Securite.ResumeLayout(False)
        Me.TabPage_Securite.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Securite As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Bt_SauvegarderBaseDeDonnees As System.Windows.Forms.Button
    Friend WithEvents Bt_RestaurerBaseDeDonnees As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents L_TailleBaseDeDonneesMain As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents L_TailleBaseDeDonneesPreferences As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents L_TailleBaseDeDonneesFilms As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents L_TailleBaseDeDonneesImages As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents L_TailleBaseDeDonneesJaquettes As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Bt_NettoyerBaseDeDonnee As System.Windows.Forms.Button
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
End Class
