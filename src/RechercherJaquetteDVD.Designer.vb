<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercherJaquetteDVD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercherJaquetteDVD))
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.SFD_SauvegardeJaquette = New System.Windows.Forms.SaveFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.TB_FilmToSearch = New System.Windows.Forms.TextBox
        Me.RB_FilmRecherche = New System.Windows.Forms.RadioButton
        Me.RB_FilmCollection = New System.Windows.Forms.RadioButton
        Me.Bt_Valider = New System.Windows.Forms.Button
        Me.CB_ListeFilm = New System.Windows.Forms.ComboBox
        Me.Bt_Imprimer = New System.Windows.Forms.Button
        Me.Bt_Sauvegarder = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.L_Format = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.L_Resolution = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.L_HauteurJaquette = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.L_LargeurJaquette = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.L_NomFilm1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.P_Jaquette = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(136, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(455, 26)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "DivX Manager peut rechercher pour vous la jaquette DVD de vos films." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous n'" & _
            "aurez plus qu'à imprimer la jaquette, la découper et à la disposer dans votre boit" & _
            "ier DVD."
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-10, 433)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(617, 23)
        Me.Panel4.TabIndex = 47
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 90)
        Me.Panel1.TabIndex = 45
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Earth
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(14, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(113, 69)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Pelicule
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(39, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 66)
        Me.Panel3.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(135, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Rechercher une jaquette DVD"
        '
        'SFD_SauvegardeJaquette
        '
        Me.SFD_SauvegardeJaquette.DefaultExt = "jpg"
        Me.SFD_SauvegardeJaquette.Filter = "Image|*.jpg"
        Me.SFD_SauvegardeJaquette.Title = "Enregistrement de la Jaquette DVD"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'TB_FilmToSearch
        '
        Me.TB_FilmToSearch.Location = New System.Drawing.Point(227, 107)
        Me.TB_FilmToSearch.Name = "TB_FilmToSearch"
        Me.TB_FilmToSearch.Size = New System.Drawing.Size(242, 20)
        Me.TB_FilmToSearch.TabIndex = 100
        '
        'RB_FilmRecherche
        '
        Me.RB_FilmRecherche.AutoSize = True
        Me.RB_FilmRecherche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RB_FilmRecherche.Location = New System.Drawing.Point(15, 108)
        Me.RB_FilmRecherche.Name = "RB_FilmRecherche"
        Me.RB_FilmRecherche.Size = New System.Drawing.Size(212, 17)
        Me.RB_FilmRecherche.TabIndex = 99
        Me.RB_FilmRecherche.Text = "Rechercher la jaquette DVD pour le film"
        Me.RB_FilmRecherche.UseVisualStyleBackColor = True
        '
        'RB_FilmCollection
        '
        Me.RB_FilmCollection.AutoSize = True
        Me.RB_FilmCollection.Checked = True
        Me.RB_FilmCollection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RB_FilmCollection.Location = New System.Drawing.Point(15, 137)
        Me.RB_FilmCollection.Name = "RB_FilmCollection"
        Me.RB_FilmCollection.Size = New System.Drawing.Size(212, 17)
        Me.RB_FilmCollection.TabIndex = 98
        Me.RB_FilmCollection.TabStop = True
        Me.RB_FilmCollection.Text = "Rechercher la jaquette DVD pour le film"
        Me.RB_FilmCollection.UseVisualStyleBackColor = True
        '
        'Bt_Valider
        '
        Me.Bt_Valider.ForeColor = System.Drawing.Color.Black
        Me.Bt_Valider.Image = Global.DivX_Manager.My.Resources.Resources.tick1
        Me.Bt_Valider.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Valider.Location = New System.Drawing.Point(475, 134)
        Me.Bt_Valider.Name = "Bt_Valider"
        Me.Bt_Valider.Size = New System.Drawing.Size(104, 22)
        Me.Bt_Valider.TabIndex = 97
        Me.Bt_Valider.Text = "    Rechercher"
        Me.Bt_Valider.UseVisualStyleBackColor = True
        '
        'CB_ListeFilm
        '
        Me.CB_ListeFilm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ListeFilm.FormattingEnabled = True
        Me.CB_ListeFilm.Location = New System.Drawing.Point(227, 135)
        Me.CB_ListeFilm.Name = "CB_ListeFilm"
        Me.CB_ListeFilm.Size = New System.Drawing.Size(242, 21)
        Me.CB_ListeFilm.TabIndex = 96
        '
        'Bt_Imprimer
        '
        Me.Bt_Imprimer.BackColor = System.Drawing.Color.Transparent
        Me.Bt_Imprimer.ForeColor = System.Drawing.Color.Black
        Me.Bt_Imprimer.Image = Global.DivX_Manager.My.Resources.Resources.list
        Me.Bt_Imprimer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Imprimer.Location = New System.Drawing.Point(360, 394)
        Me.Bt_Imprimer.Name = "Bt_Imprimer"
        Me.Bt_Imprimer.Size = New System.Drawing.Size(219, 22)
        Me.Bt_Imprimer.TabIndex = 114
        Me.Bt_Imprimer.Text = "Imprimer cette jaquette..."
        Me.Bt_Imprimer.UseVisualStyleBackColor = False
        '
        'Bt_Sauvegarder
        '
        Me.Bt_Sauvegarder.BackColor = System.Drawing.Color.Transparent
        Me.Bt_Sauvegarder.ForeColor = System.Drawing.Color.Black
        Me.Bt_Sauvegarder.Image = Global.DivX_Manager.My.Resources.Resources.tick1
        Me.Bt_Sauvegarder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Sauvegarder.Location = New System.Drawing.Point(360, 361)
        Me.Bt_Sauvegarder.Name = "Bt_Sauvegarder"
        Me.Bt_Sauvegarder.Size = New System.Drawing.Size(219, 22)
        Me.Bt_Sauvegarder.TabIndex = 113
        Me.Bt_Sauvegarder.Text = "Sauvegarder la jaquette..."
        Me.Bt_Sauvegarder.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LightGray
        Me.Label2.Location = New System.Drawing.Point(362, 329)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(445, 13)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "_________________________________________________________________________"
        '
        'L_Format
        '
        Me.L_Format.AutoSize = True
        Me.L_Format.BackColor = System.Drawing.Color.White
        Me.L_Format.ForeColor = System.Drawing.Color.Green
        Me.L_Format.Location = New System.Drawing.Point(372, 309)
        Me.L_Format.Name = "L_Format"
        Me.L_Format.Size = New System.Drawing.Size(109, 13)
        Me.L_Format.TabIndex = 111
        Me.L_Format.Text = "Format de la jaquette:"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel8.Location = New System.Drawing.Point(356, 306)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(20, 19)
        Me.Panel8.TabIndex = 110
        '
        'L_Resolution
        '
        Me.L_Resolution.AutoSize = True
        Me.L_Resolution.BackColor = System.Drawing.Color.White
        Me.L_Resolution.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Resolution.Location = New System.Drawing.Point(372, 284)
        Me.L_Resolution.Name = "L_Resolution"
        Me.L_Resolution.Size = New System.Drawing.Size(63, 13)
        Me.L_Resolution.TabIndex = 109
        Me.L_Resolution.Text = "Résolution: "
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Location = New System.Drawing.Point(356, 281)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(20, 19)
        Me.Panel6.TabIndex = 108
        '
        'L_HauteurJaquette
        '
        Me.L_HauteurJaquette.AutoSize = True
        Me.L_HauteurJaquette.BackColor = System.Drawing.Color.White
        Me.L_HauteurJaquette.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_HauteurJaquette.Location = New System.Drawing.Point(372, 259)
        Me.L_HauteurJaquette.Name = "L_HauteurJaquette"
        Me.L_HauteurJaquette.Size = New System.Drawing.Size(115, 13)
        Me.L_HauteurJaquette.TabIndex = 107
        Me.L_HauteurJaquette.Text = "Hauteur de la jaquette:"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel5.Location = New System.Drawing.Point(356, 256)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(20, 19)
        Me.Panel5.TabIndex = 106
        '
        'L_LargeurJaquette
        '
        Me.L_LargeurJaquette.AutoSize = True
        Me.L_LargeurJaquette.BackColor = System.Drawing.Color.White
        Me.L_LargeurJaquette.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_LargeurJaquette.Location = New System.Drawing.Point(372, 234)
        Me.L_LargeurJaquette.Name = "L_LargeurJaquette"
        Me.L_LargeurJaquette.Size = New System.Drawing.Size(113, 13)
        Me.L_LargeurJaquette.TabIndex = 105
        Me.L_LargeurJaquette.Text = "Largeur de la jaquette:"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel7.Location = New System.Drawing.Point(356, 231)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(20, 19)
        Me.Panel7.TabIndex = 104
        '
        'L_NomFilm1
        '
        Me.L_NomFilm1.AutoSize = True
        Me.L_NomFilm1.BackColor = System.Drawing.Color.White
        Me.L_NomFilm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NomFilm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NomFilm1.Location = New System.Drawing.Point(356, 195)
        Me.L_NomFilm1.Name = "L_NomFilm1"
        Me.L_NomFilm1.Size = New System.Drawing.Size(98, 20)
        Me.L_NomFilm1.TabIndex = 103
        Me.L_NomFilm1.Text = "Informations"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.LightGray
        Me.Label13.Location = New System.Drawing.Point(68, 164)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(445, 13)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "_________________________________________________________________________"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.FondLogiciel
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Controls.Add(Me.P_Jaquette)
        Me.Panel9.Location = New System.Drawing.Point(10, 188)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(333, 236)
        Me.Panel9.TabIndex = 101
        '
        'P_Jaquette
        '
        Me.P_Jaquette.BackColor = System.Drawing.Color.White
        Me.P_Jaquette.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Jaquette.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Jaquette.Location = New System.Drawing.Point(5, 10)
        Me.P_Jaquette.Name = "P_Jaquette"
        Me.P_Jaquette.Size = New System.Drawing.Size(323, 216)
        Me.P_Jaquette.TabIndex = 65
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(615, 16)
        Me.Panel21.TabIndex = 80
        '
        'RechercherJaquetteDVD
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(598, 455)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Bt_Imprimer)
        Me.Controls.Add(Me.Bt_Sauvegarder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.L_Format)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.L_Resolution)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.L_HauteurJaquette)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.L_LargeurJaquette)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.L_NomFilm1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.TB_FilmToSearch)
        Me.Controls.Add(Me.RB_FilmRecherche)
        Me.Controls.Add(Me.RB_FilmCollection)
        Me.Controls.Add(Me.Bt_Valider)
        Me.Controls.Add(Me.CB_ListeFilm)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechercherJaquetteDVD"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher une jaquette DVD"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SFD_SauvegardeJaquette As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TB_FilmToSearch As System.Windows.Forms.TextBox
    Friend WithEvents RB_FilmRecherche As System.Windows.Forms.RadioButton
    Friend WithEvents RB_FilmCollection As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Valider As System.Windows.Forms.Button
    Friend WithEvents CB_ListeFilm As System.Windows.Forms.ComboBox
    Friend WithEvents Bt_Imprimer As System.Windows.Forms.Button
    Friend WithEvents Bt_Sauvegarder As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents L_Format As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents L_Resolution As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents L_HauteurJaquette As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents L_LargeurJaquette As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents L_NomFilm1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents P_Jaquette As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
