<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wizard))
        Me.P_Etape1 = New System.Windows.Forms.Panel()
        Me.Bt_SuivantEtape1 = New System.Windows.Forms.Button()
        Me.Bt_ReglerSecurite = New System.Windows.Forms.Button()
        Me.Bt_DefinirPassword = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.P_Bienvenue = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Bt_SuivantBienvenue = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.P_Etape2 = New System.Windows.Forms.Panel()
        Me.Bt_SuivantEtape2 = New System.Windows.Forms.Button()
        Me.Bt_ImporterCollection = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.P_Etape3 = New System.Windows.Forms.Panel()
        Me.RB_ModeAffichageEtatLecture = New System.Windows.Forms.RadioButton()
        Me.RB_ModeAffichageDivXCover = New System.Windows.Forms.RadioButton()
        Me.Bt_SuivantEtape3 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.P_Etape1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.P_Bienvenue.SuspendLayout()
        Me.P_Etape2.SuspendLayout()
        Me.P_Etape3.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Etape1
        '
        Me.P_Etape1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Etape1.Controls.Add(Me.Bt_SuivantEtape1)
        Me.P_Etape1.Controls.Add(Me.Bt_ReglerSecurite)
        Me.P_Etape1.Controls.Add(Me.Bt_DefinirPassword)
        Me.P_Etape1.Controls.Add(Me.Label3)
        Me.P_Etape1.Controls.Add(Me.Panel5)
        Me.P_Etape1.Controls.Add(Me.Label4)
        Me.P_Etape1.Controls.Add(Me.Panel3)
        Me.P_Etape1.Controls.Add(Me.Label2)
        Me.P_Etape1.Location = New System.Drawing.Point(-1, 122)
        Me.P_Etape1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Etape1.Name = "P_Etape1"
        Me.P_Etape1.Size = New System.Drawing.Size(797, 249)
        Me.P_Etape1.TabIndex = 54
        '
        'Bt_SuivantEtape1
        '
        Me.Bt_SuivantEtape1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_SuivantEtape1.BackgroundImage = My.Resources.Resources.Fleche
        Me.Bt_SuivantEtape1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bt_SuivantEtape1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_SuivantEtape1.Location = New System.Drawing.Point(733, 2)
        Me.Bt_SuivantEtape1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_SuivantEtape1.Name = "Bt_SuivantEtape1"
        Me.Bt_SuivantEtape1.Size = New System.Drawing.Size(43, 39)
        Me.Bt_SuivantEtape1.TabIndex = 115
        Me.Bt_SuivantEtape1.UseVisualStyleBackColor = True
        '
        'Bt_ReglerSecurite
        '
        Me.Bt_ReglerSecurite.Image = My.Resources.Resources.tick1
        Me.Bt_ReglerSecurite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ReglerSecurite.Location = New System.Drawing.Point(565, 85)
        Me.Bt_ReglerSecurite.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_ReglerSecurite.Name = "Bt_ReglerSecurite"
        Me.Bt_ReglerSecurite.Size = New System.Drawing.Size(211, 28)
        Me.Bt_ReglerSecurite.TabIndex = 106
        Me.Bt_ReglerSecurite.Text = "      Régler..."
        Me.Bt_ReglerSecurite.UseVisualStyleBackColor = True
        '
        'Bt_DefinirPassword
        '
        Me.Bt_DefinirPassword.Image = My.Resources.Resources.tick1
        Me.Bt_DefinirPassword.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_DefinirPassword.Location = New System.Drawing.Point(565, 49)
        Me.Bt_DefinirPassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_DefinirPassword.Name = "Bt_DefinirPassword"
        Me.Bt_DefinirPassword.Size = New System.Drawing.Size(211, 28)
        Me.Bt_DefinirPassword.TabIndex = 105
        Me.Bt_DefinirPassword.Text = "      Définir..."
        Me.Bt_DefinirPassword.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(60, 91)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(507, 17)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Réglez les paramètres de sécurités, pour la lecture des films, pour vos enfants:"
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(40, 87)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(24, 23)
        Me.Panel5.TabIndex = 104
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 55)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(476, 17)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Définissez un mot de passe pour les données sensibles de DivX Manager:"
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Location = New System.Drawing.Point(40, 52)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(24, 23)
        Me.Panel3.TabIndex = 102
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(17, 9)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 25)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Sécurité"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-11, 362)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(811, 28)
        Me.Panel4.TabIndex = 53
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
        Me.Panel1.Location = New System.Drawing.Point(-11, -6)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(811, 111)
        Me.Panel1.TabIndex = 52
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.assistant_small
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(24, 17)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(104, 86)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(140, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(218, 25)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Assistant de démarrage"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(141, 60)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(428, 34)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Bienvenue dans DivX Manager !" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cet assistant vous guidera dans la configu" & _
            "ration de DivX Manager."
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-11, 94)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(811, 20)
        Me.Panel21.TabIndex = 81
        '
        'P_Bienvenue
        '
        Me.P_Bienvenue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Bienvenue.Controls.Add(Me.Panel6)
        Me.P_Bienvenue.Controls.Add(Me.Label7)
        Me.P_Bienvenue.Controls.Add(Me.Bt_SuivantBienvenue)
        Me.P_Bienvenue.Controls.Add(Me.Label10)
        Me.P_Bienvenue.Location = New System.Drawing.Point(-4, 122)
        Me.P_Bienvenue.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Bienvenue.Name = "P_Bienvenue"
        Me.P_Bienvenue.Size = New System.Drawing.Size(797, 249)
        Me.P_Bienvenue.TabIndex = 82
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.DM_Texte
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Location = New System.Drawing.Point(527, 10)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(279, 69)
        Me.Panel6.TabIndex = 115
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(19, 49)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(659, 102)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Bt_SuivantBienvenue
        '
        Me.Bt_SuivantBienvenue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_SuivantBienvenue.BackgroundImage = My.Resources.Resources.Fleche
        Me.Bt_SuivantBienvenue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bt_SuivantBienvenue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_SuivantBienvenue.Location = New System.Drawing.Point(736, 106)
        Me.Bt_SuivantBienvenue.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_SuivantBienvenue.Name = "Bt_SuivantBienvenue"
        Me.Bt_SuivantBienvenue.Size = New System.Drawing.Size(43, 39)
        Me.Bt_SuivantBienvenue.TabIndex = 114
        Me.Bt_SuivantBienvenue.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(17, 9)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(283, 25)
        Me.Label10.TabIndex = 100
        Me.Label10.Text = "Bienvenue dans DivX Manager"
        '
        'P_Etape2
        '
        Me.P_Etape2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Etape2.Controls.Add(Me.Bt_SuivantEtape2)
        Me.P_Etape2.Controls.Add(Me.Bt_ImporterCollection)
        Me.P_Etape2.Controls.Add(Me.Label6)
        Me.P_Etape2.Controls.Add(Me.Panel9)
        Me.P_Etape2.Controls.Add(Me.Label8)
        Me.P_Etape2.Location = New System.Drawing.Point(-4, 122)
        Me.P_Etape2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Etape2.Name = "P_Etape2"
        Me.P_Etape2.Size = New System.Drawing.Size(797, 249)
        Me.P_Etape2.TabIndex = 83
        '
        'Bt_SuivantEtape2
        '
        Me.Bt_SuivantEtape2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_SuivantEtape2.BackgroundImage = My.Resources.Resources.Fleche
        Me.Bt_SuivantEtape2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bt_SuivantEtape2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_SuivantEtape2.Location = New System.Drawing.Point(733, 2)
        Me.Bt_SuivantEtape2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_SuivantEtape2.Name = "Bt_SuivantEtape2"
        Me.Bt_SuivantEtape2.Size = New System.Drawing.Size(43, 39)
        Me.Bt_SuivantEtape2.TabIndex = 115
        Me.Bt_SuivantEtape2.UseVisualStyleBackColor = True
        '
        'Bt_ImporterCollection
        '
        Me.Bt_ImporterCollection.Image = My.Resources.Resources.tick1
        Me.Bt_ImporterCollection.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ImporterCollection.Location = New System.Drawing.Point(565, 49)
        Me.Bt_ImporterCollection.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_ImporterCollection.Name = "Bt_ImporterCollection"
        Me.Bt_ImporterCollection.Size = New System.Drawing.Size(211, 28)
        Me.Bt_ImporterCollection.TabIndex = 105
        Me.Bt_ImporterCollection.Text = "      Importer..."
        Me.Bt_ImporterCollection.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 55)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(479, 17)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "Pour commencer à utiliser DivX Manager, importez vos collections de films:"
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel9.Location = New System.Drawing.Point(40, 52)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(24, 23)
        Me.Panel9.TabIndex = 102
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(17, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(290, 25)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "Importez vos collections de films"
        '
        'P_Etape3
        '
        Me.P_Etape3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Etape3.Controls.Add(Me.RB_ModeAffichageEtatLecture)
        Me.P_Etape3.Controls.Add(Me.RB_ModeAffichageDivXCover)
        Me.P_Etape3.Controls.Add(Me.Bt_SuivantEtape3)
        Me.P_Etape3.Controls.Add(Me.Label12)
        Me.P_Etape3.Location = New System.Drawing.Point(-1, 122)
        Me.P_Etape3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Etape3.Name = "P_Etape3"
        Me.P_Etape3.Size = New System.Drawing.Size(797, 249)
        Me.P_Etape3.TabIndex = 116
        '
        'RB_ModeAffichageEtatLecture
        '
        Me.RB_ModeAffichageEtatLecture.AutoSize = True
        Me.RB_ModeAffichageEtatLecture.Location = New System.Drawing.Point(44, 89)
        Me.RB_ModeAffichageEtatLecture.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RB_ModeAffichageEtatLecture.Name = "RB_ModeAffichageEtatLecture"
        Me.RB_ModeAffichageEtatLecture.Size = New System.Drawing.Size(667, 21)
        Me.RB_ModeAffichageEtatLecture.TabIndex = 106
        Me.RB_ModeAffichageEtatLecture.TabStop = True
        Me.RB_ModeAffichageEtatLecture.Text = "Etat de lecture: une icone apparaît en face de chaque film et vous indique l'éta" & _
            "t de lecture de celui-ci."
        Me.RB_ModeAffichageEtatLecture.UseVisualStyleBackColor = True
        '
        'RB_ModeAffichageDivXCover
        '
        Me.RB_ModeAffichageDivXCover.AutoSize = True
        Me.RB_ModeAffichageDivXCover.Location = New System.Drawing.Point(44, 53)
        Me.RB_ModeAffichageDivXCover.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RB_ModeAffichageDivXCover.Name = "RB_ModeAffichageDivXCover"
        Me.RB_ModeAffichageDivXCover.Size = New System.Drawing.Size(565, 21)
        Me.RB_ModeAffichageDivXCover.TabIndex = 105
        Me.RB_ModeAffichageDivXCover.TabStop = True
        Me.RB_ModeAffichageDivXCover.Text = "DivX Cover: affiche la jaquette des films. Ce mode réduit la rapidité de DivX Man" & _
            "ager."
        Me.RB_ModeAffichageDivXCover.UseVisualStyleBackColor = True
        '
        'Bt_SuivantEtape3
        '
        Me.Bt_SuivantEtape3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_SuivantEtape3.BackgroundImage = My.Resources.Resources.Fleche
        Me.Bt_SuivantEtape3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bt_SuivantEtape3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_SuivantEtape3.Location = New System.Drawing.Point(733, 2)
        Me.Bt_SuivantEtape3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_SuivantEtape3.Name = "Bt_SuivantEtape3"
        Me.Bt_SuivantEtape3.Size = New System.Drawing.Size(43, 39)
        Me.Bt_SuivantEtape3.TabIndex = 3
        Me.Bt_SuivantEtape3.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(17, 9)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(242, 25)
        Me.Label12.TabIndex = 100
        Me.Label12.Text = "Mode d'affichage des films"
        '
        'Wizard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(791, 389)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.P_Bienvenue)
        Me.Controls.Add(Me.P_Etape2)
        Me.Controls.Add(Me.P_Etape3)
        Me.Controls.Add(Me.P_Etape1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assistant de démarrage"
        Me.P_Etape1.ResumeLayout(False)
        Me.P_Etape1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_Bienvenue.ResumeLayout(False)
        Me.P_Bienvenue.PerformLayout()
        Me.P_Etape2.ResumeLayout(False)
        Me.P_Etape2.PerformLayout()
        Me.P_Etape3.ResumeLayout(False)
        Me.P_Etape3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_Etape1 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Bt_ReglerSecurite As System.Windows.Forms.Button
    Friend WithEvents Bt_DefinirPassword As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents P_Bienvenue As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Bt_SuivantBienvenue As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Bt_SuivantEtape1 As System.Windows.Forms.Button
    Friend WithEvents P_Etape2 As System.Windows.Forms.Panel
    Friend WithEvents Bt_SuivantEtape2 As System.Windows.Forms.Button
    Friend WithEvents Bt_ImporterCollection As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents P_Etape3 As System.Windows.Forms.Panel
    Friend WithEvents Bt_SuivantEtape3 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RB_ModeAffichageEtatLecture As System.Windows.Forms.RadioButton
    Friend WithEvents RB_ModeAffichageDivXCover As System.Windows.Forms.RadioButton
End Class
