<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercheAvance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercheAvance))
        Me.TB_NomFilm = New System.Windows.Forms.TextBox
        Me.TB_Acteur = New System.Windows.Forms.TextBox
        Me.TB_Realisateur = New System.Windows.Forms.TextBox
        Me.CB_Genre = New System.Windows.Forms.ComboBox
        Me.CB_EtatLecture = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TB_Annee = New System.Windows.Forms.TextBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Bt_Search = New System.Windows.Forms.Button
        Me.P_Note5 = New System.Windows.Forms.Panel
        Me.P_Note2 = New System.Windows.Forms.Panel
        Me.P_Note3 = New System.Windows.Forms.Panel
        Me.P_Note4 = New System.Windows.Forms.Panel
        Me.P_Note1 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.TB_NomFichier = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.TB_Nationalite = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.CB_Collection = New System.Windows.Forms.ComboBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_NomFilm
        '
        Me.TB_NomFilm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_NomFilm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_NomFilm.Location = New System.Drawing.Point(106, 103)
        Me.TB_NomFilm.Name = "TB_NomFilm"
        Me.TB_NomFilm.Size = New System.Drawing.Size(329, 20)
        Me.TB_NomFilm.TabIndex = 1
        '
        'TB_Acteur
        '
        Me.TB_Acteur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_Acteur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_Acteur.Location = New System.Drawing.Point(106, 262)
        Me.TB_Acteur.Name = "TB_Acteur"
        Me.TB_Acteur.Size = New System.Drawing.Size(329, 20)
        Me.TB_Acteur.TabIndex = 7
        '
        'TB_Realisateur
        '
        Me.TB_Realisateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_Realisateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_Realisateur.Location = New System.Drawing.Point(106, 288)
        Me.TB_Realisateur.Name = "TB_Realisateur"
        Me.TB_Realisateur.Size = New System.Drawing.Size(329, 20)
        Me.TB_Realisateur.TabIndex = 8
        '
        'CB_Genre
        '
        Me.CB_Genre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Genre.FormattingEnabled = True
        Me.CB_Genre.Location = New System.Drawing.Point(106, 182)
        Me.CB_Genre.Name = "CB_Genre"
        Me.CB_Genre.Size = New System.Drawing.Size(329, 21)
        Me.CB_Genre.Sorted = True
        Me.CB_Genre.TabIndex = 4
        '
        'CB_EtatLecture
        '
        Me.CB_EtatLecture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_EtatLecture.FormattingEnabled = True
        Me.CB_EtatLecture.Items.AddRange(New Object() {"A revoir absolument !", "Films déjà vus", "Films commencés", "Films jamais vus"})
        Me.CB_EtatLecture.Location = New System.Drawing.Point(106, 209)
        Me.CB_EtatLecture.Name = "CB_EtatLecture"
        Me.CB_EtatLecture.Size = New System.Drawing.Size(329, 21)
        Me.CB_EtatLecture.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(114, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(307, 26)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Recherchez vos films parmis toutes les collections affichées." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tous les ch" & _
            "amps ci-dessous s'additionnent lors de la recherche."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Nom du film:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "De ce genre:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Etat de lecture:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Année du film:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 265)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Cet acteur:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 291)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Ce réalisateur:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 346)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Note du film:"
        '
        'TB_Annee
        '
        Me.TB_Annee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_Annee.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_Annee.Location = New System.Drawing.Point(106, 236)
        Me.TB_Annee.Name = "TB_Annee"
        Me.TB_Annee.Size = New System.Drawing.Size(329, 20)
        Me.TB_Annee.TabIndex = 6
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel11.Location = New System.Drawing.Point(9, 343)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(18, 19)
        Me.Panel11.TabIndex = 58
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel10.Location = New System.Drawing.Point(9, 288)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(18, 19)
        Me.Panel10.TabIndex = 56
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel9.Location = New System.Drawing.Point(9, 262)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(18, 19)
        Me.Panel9.TabIndex = 54
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel8.Location = New System.Drawing.Point(9, 236)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(18, 19)
        Me.Panel8.TabIndex = 52
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(9, 209)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(18, 19)
        Me.Panel7.TabIndex = 50
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(9, 182)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(18, 19)
        Me.Panel6.TabIndex = 48
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(9, 103)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(18, 19)
        Me.Panel5.TabIndex = 46
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-5, 378)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(460, 22)
        Me.Panel4.TabIndex = 44
        '
        'Bt_Search
        '
        Me.Bt_Search.Image = My.Resources.Resources.tick1
        Me.Bt_Search.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Search.Location = New System.Drawing.Point(313, 340)
        Me.Bt_Search.Name = "Bt_Search"
        Me.Bt_Search.Size = New System.Drawing.Size(122, 23)
        Me.Bt_Search.TabIndex = 9
        Me.Bt_Search.Text = "Trouver"
        Me.Bt_Search.UseVisualStyleBackColor = True
        '
        'P_Note5
        '
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note5.Location = New System.Drawing.Point(210, 342)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 37
        '
        'P_Note2
        '
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note2.Location = New System.Drawing.Point(132, 342)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 34
        '
        'P_Note3
        '
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note3.Location = New System.Drawing.Point(158, 342)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 35
        '
        'P_Note4
        '
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note4.Location = New System.Drawing.Point(184, 342)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 36
        '
        'P_Note1
        '
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note1.Location = New System.Drawing.Point(106, 342)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 33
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
        Me.Panel1.Size = New System.Drawing.Size(465, 90)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.video
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(-10, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(119, 74)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.search
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.Location = New System.Drawing.Point(52, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(66, 67)
        Me.Panel3.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(113, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Recherche avancée de films"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "Nom du fichier:"
        '
        'Panel12
        '
        Me.Panel12.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel12.Location = New System.Drawing.Point(9, 129)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(18, 19)
        Me.Panel12.TabIndex = 61
        '
        'TB_NomFichier
        '
        Me.TB_NomFichier.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_NomFichier.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_NomFichier.Location = New System.Drawing.Point(106, 129)
        Me.TB_NomFichier.Name = "TB_NomFichier"
        Me.TB_NomFichier.Size = New System.Drawing.Size(329, 20)
        Me.TB_NomFichier.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 317)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "Nationalité:"
        '
        'Panel13
        '
        Me.Panel13.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel13.Location = New System.Drawing.Point(9, 314)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(18, 19)
        Me.Panel13.TabIndex = 64
        '
        'TB_Nationalite
        '
        Me.TB_Nationalite.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_Nationalite.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_Nationalite.Location = New System.Drawing.Point(106, 314)
        Me.TB_Nationalite.Name = "TB_Nationalite"
        Me.TB_Nationalite.Size = New System.Drawing.Size(329, 20)
        Me.TB_Nationalite.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(24, 158)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "La collection:"
        '
        'Panel14
        '
        Me.Panel14.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel14.Location = New System.Drawing.Point(9, 155)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(18, 19)
        Me.Panel14.TabIndex = 67
        '
        'CB_Collection
        '
        Me.CB_Collection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(106, 155)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(329, 21)
        Me.CB_Collection.Sorted = True
        Me.CB_Collection.TabIndex = 3
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(465, 16)
        Me.Panel21.TabIndex = 80
        '
        'RechercheAvance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(451, 399)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.TB_Nationalite)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.TB_NomFichier)
        Me.Controls.Add(Me.TB_Annee)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Bt_Search)
        Me.Controls.Add(Me.CB_EtatLecture)
        Me.Controls.Add(Me.CB_Genre)
        Me.Controls.Add(Me.P_Note5)
        Me.Controls.Add(Me.P_Note2)
        Me.Controls.Add(Me.P_Note3)
        Me.Controls.Add(Me.P_Note4)
        Me.Controls.Add(Me.P_Note1)
        Me.Controls.Add(Me.TB_Realisateur)
        Me.Controls.Add(Me.TB_Acteur)
        Me.Controls.Add(Me.TB_NomFilm)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechercheAvance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche avancée"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_NomFilm As System.Windows.Forms.TextBox
    Friend WithEvents TB_Acteur As System.Windows.Forms.TextBox
    Friend WithEvents TB_Realisateur As System.Windows.Forms.TextBox
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    Friend WithEvents CB_Genre As System.Windows.Forms.ComboBox
    Friend WithEvents CB_EtatLecture As System.Windows.Forms.ComboBox
    Friend WithEvents Bt_Search As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents TB_Annee As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents TB_NomFichier As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents TB_Nationalite As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents CB_Collection As System.Windows.Forms.ComboBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
