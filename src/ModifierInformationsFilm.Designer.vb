<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModifierInformationsFilm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModifierInformationsFilm))
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.P_Jaquette = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TB_NomFilm = New System.Windows.Forms.TextBox
        Me.TB_Realisateur = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TB_Acteurs = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.TB_Recompense = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TB_Nationnalite = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.TB_DateDVD = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.TB_DateBluRay = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.TB_DateSortie = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.TB_CheminJaquette = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Bt_ParcourirJaquette = New System.Windows.Forms.Button
        Me.OFD_ChercheImage = New System.Windows.Forms.OpenFileDialog
        Me.TB_DureeFilm = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.TB_Synopsis = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.P_Jaquette.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(126, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(367, 26)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Vous pouvez ici modifier les informations de votre film." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modifiez sa ja" & _
            "quette, son nom, son synopsis et toutes les autres informations."
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.P_Jaquette)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 90)
        Me.Panel1.TabIndex = 42
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(125, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(265, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Modification des informations du film"
        '
        'P_Jaquette
        '
        Me.P_Jaquette.BackColor = System.Drawing.Color.Transparent
        Me.P_Jaquette.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_Jaquette.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_Jaquette.Controls.Add(Me.Panel3)
        Me.P_Jaquette.Location = New System.Drawing.Point(-45, 14)
        Me.P_Jaquette.Name = "P_Jaquette"
        Me.P_Jaquette.Size = New System.Drawing.Size(193, 64)
        Me.P_Jaquette.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.TexteStylo
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.Location = New System.Drawing.Point(95, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(70, 69)
        Me.Panel3.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Nom du film:"
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel4.Location = New System.Drawing.Point(10, 102)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(18, 19)
        Me.Panel4.TabIndex = 45
        '
        'TB_NomFilm
        '
        Me.TB_NomFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_NomFilm.Location = New System.Drawing.Point(106, 102)
        Me.TB_NomFilm.Name = "TB_NomFilm"
        Me.TB_NomFilm.Size = New System.Drawing.Size(374, 20)
        Me.TB_NomFilm.TabIndex = 1
        '
        'TB_Realisateur
        '
        Me.TB_Realisateur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Realisateur.Location = New System.Drawing.Point(106, 128)
        Me.TB_Realisateur.Name = "TB_Realisateur"
        Me.TB_Realisateur.Size = New System.Drawing.Size(374, 20)
        Me.TB_Realisateur.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Réalisateur:"
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(10, 128)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(18, 19)
        Me.Panel5.TabIndex = 48
        '
        'TB_Acteurs
        '
        Me.TB_Acteurs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Acteurs.Location = New System.Drawing.Point(106, 154)
        Me.TB_Acteurs.Name = "TB_Acteurs"
        Me.TB_Acteurs.Size = New System.Drawing.Size(374, 20)
        Me.TB_Acteurs.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Acteurs:"
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(10, 154)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(18, 19)
        Me.Panel6.TabIndex = 51
        '
        'TB_Recompense
        '
        Me.TB_Recompense.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Recompense.Location = New System.Drawing.Point(106, 180)
        Me.TB_Recompense.Name = "TB_Recompense"
        Me.TB_Recompense.Size = New System.Drawing.Size(374, 20)
        Me.TB_Recompense.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Récompenses:"
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(10, 180)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(18, 19)
        Me.Panel7.TabIndex = 54
        '
        'TB_Nationnalite
        '
        Me.TB_Nationnalite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Nationnalite.Location = New System.Drawing.Point(106, 206)
        Me.TB_Nationnalite.Name = "TB_Nationnalite"
        Me.TB_Nationnalite.Size = New System.Drawing.Size(374, 20)
        Me.TB_Nationnalite.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Nationalité:"
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel8.Location = New System.Drawing.Point(10, 206)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(18, 19)
        Me.Panel8.TabIndex = 57
        '
        'TB_DateDVD
        '
        Me.TB_DateDVD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_DateDVD.Location = New System.Drawing.Point(106, 232)
        Me.TB_DateDVD.MaxLength = 4
        Me.TB_DateDVD.Name = "TB_DateDVD"
        Me.TB_DateDVD.Size = New System.Drawing.Size(374, 20)
        Me.TB_DateDVD.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Date DVD:"
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel9.Location = New System.Drawing.Point(10, 232)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(18, 19)
        Me.Panel9.TabIndex = 60
        '
        'TB_DateBluRay
        '
        Me.TB_DateBluRay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_DateBluRay.Location = New System.Drawing.Point(106, 258)
        Me.TB_DateBluRay.MaxLength = 4
        Me.TB_DateBluRay.Name = "TB_DateBluRay"
        Me.TB_DateBluRay.Size = New System.Drawing.Size(374, 20)
        Me.TB_DateBluRay.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 261)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Date Blu-Ray:"
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel10.Location = New System.Drawing.Point(10, 258)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(18, 19)
        Me.Panel10.TabIndex = 63
        '
        'TB_DateSortie
        '
        Me.TB_DateSortie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_DateSortie.Location = New System.Drawing.Point(106, 284)
        Me.TB_DateSortie.MaxLength = 4
        Me.TB_DateSortie.Name = "TB_DateSortie"
        Me.TB_DateSortie.Size = New System.Drawing.Size(374, 20)
        Me.TB_DateSortie.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 287)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "Date de sortie:"
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel11.Location = New System.Drawing.Point(10, 284)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(18, 19)
        Me.Panel11.TabIndex = 66
        '
        'Panel12
        '
        Me.Panel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel12.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel12.Location = New System.Drawing.Point(-5, 496)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(510, 22)
        Me.Panel12.TabIndex = 67
        '
        'TB_CheminJaquette
        '
        Me.TB_CheminJaquette.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_CheminJaquette.BackColor = System.Drawing.Color.White
        Me.TB_CheminJaquette.Location = New System.Drawing.Point(106, 310)
        Me.TB_CheminJaquette.Name = "TB_CheminJaquette"
        Me.TB_CheminJaquette.ReadOnly = True
        Me.TB_CheminJaquette.Size = New System.Drawing.Size(262, 20)
        Me.TB_CheminJaquette.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(25, 313)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "Jaquette:"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(10, 310)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(18, 19)
        Me.Panel2.TabIndex = 70
        '
        'Bt_ParcourirJaquette
        '
        Me.Bt_ParcourirJaquette.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_ParcourirJaquette.Image = My.Resources.Resources.Indicator
        Me.Bt_ParcourirJaquette.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ParcourirJaquette.Location = New System.Drawing.Point(374, 308)
        Me.Bt_ParcourirJaquette.Name = "Bt_ParcourirJaquette"
        Me.Bt_ParcourirJaquette.Size = New System.Drawing.Size(106, 23)
        Me.Bt_ParcourirJaquette.TabIndex = 10
        Me.Bt_ParcourirJaquette.Text = "      Parcourir..."
        Me.Bt_ParcourirJaquette.UseVisualStyleBackColor = True
        '
        'OFD_ChercheImage
        '
        Me.OFD_ChercheImage.DefaultExt = "*.jpg"
        Me.OFD_ChercheImage.Filter = "Jaquette de type JPG|*.jpg"
        Me.OFD_ChercheImage.Title = "Importation de la jaquette du film"
        '
        'TB_DureeFilm
        '
        Me.TB_DureeFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_DureeFilm.BackColor = System.Drawing.Color.White
        Me.TB_DureeFilm.Location = New System.Drawing.Point(106, 336)
        Me.TB_DureeFilm.MaxLength = 8
        Me.TB_DureeFilm.Name = "TB_DureeFilm"
        Me.TB_DureeFilm.Size = New System.Drawing.Size(374, 20)
        Me.TB_DureeFilm.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 339)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 13)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "Durée du film:"
        '
        'Panel13
        '
        Me.Panel13.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel13.Location = New System.Drawing.Point(10, 336)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(18, 19)
        Me.Panel13.TabIndex = 74
        '
        'TB_Synopsis
        '
        Me.TB_Synopsis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Synopsis.BackColor = System.Drawing.Color.White
        Me.TB_Synopsis.Location = New System.Drawing.Point(106, 362)
        Me.TB_Synopsis.Multiline = True
        Me.TB_Synopsis.Name = "TB_Synopsis"
        Me.TB_Synopsis.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Synopsis.Size = New System.Drawing.Size(374, 122)
        Me.TB_Synopsis.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 365)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Synopsis:"
        '
        'Panel14
        '
        Me.Panel14.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel14.Location = New System.Drawing.Point(10, 362)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(18, 19)
        Me.Panel14.TabIndex = 77
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-13, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(524, 16)
        Me.Panel21.TabIndex = 80
        '
        'ModifierInformationsFilm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(499, 517)
        Me.Controls.Add(Me.TB_Synopsis)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.TB_DureeFilm)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Bt_ParcourirJaquette)
        Me.Controls.Add(Me.TB_CheminJaquette)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.TB_DateSortie)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.TB_DateBluRay)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.TB_DateDVD)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.TB_Nationnalite)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.TB_Recompense)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.TB_Acteurs)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.TB_Realisateur)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.TB_NomFilm)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ModifierInformationsFilm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modification des informations du film"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_Jaquette.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents P_Jaquette As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TB_NomFilm As System.Windows.Forms.TextBox
    Friend WithEvents TB_Realisateur As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TB_Acteurs As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TB_Recompense As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TB_Nationnalite As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TB_DateDVD As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TB_DateBluRay As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents TB_DateSortie As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents TB_CheminJaquette As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Bt_ParcourirJaquette As System.Windows.Forms.Button
    Friend WithEvents OFD_ChercheImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TB_DureeFilm As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents TB_Synopsis As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
