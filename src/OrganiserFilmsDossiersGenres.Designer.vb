<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrganiserFilmsDossiersGenres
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OrganiserFilmsDossiersGenres))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.RB_ApplyToSelectedFilms = New System.Windows.Forms.RadioButton
        Me.RB_ApplyToAllFilms = New System.Windows.Forms.RadioButton
        Me.Bt_ApercuOrganiserFilms = New System.Windows.Forms.Button
        Me.P_ApercuOrganiseFilm = New System.Windows.Forms.Panel
        Me.Bt_Retour = New System.Windows.Forms.Button
        Me.LV_OrganisationFilm = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.Bt_OrganiseFilms = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.CB_DeplacerFilmRacine = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.P_ApercuOrganiseFilm.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(112, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(466, 39)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.reorganisation_after
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(252, 164)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(184, 181)
        Me.Panel5.TabIndex = 38
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.reorganisation_before
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(15, 164)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(184, 181)
        Me.Panel4.TabIndex = 37
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-12, 359)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(741, 23)
        Me.Panel3.TabIndex = 36
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(737, 105)
        Me.Panel1.TabIndex = 34
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.AutoEllipsis = True
        Me.L_TitreFilm.AutoSize = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(111, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(337, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Organisation de vos films en dossiers de genre"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.FolderSmall
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(-11, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(130, 91)
        Me.Panel2.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.Fleche
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(205, 238)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(41, 35)
        Me.Panel6.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(11, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 20)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Exemple de réorganisation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(12, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Avant"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(249, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Après"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(458, 164)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1, 181)
        Me.Panel7.TabIndex = 43
        '
        'RB_ApplyToSelectedFilms
        '
        Me.RB_ApplyToSelectedFilms.AutoSize = True
        Me.RB_ApplyToSelectedFilms.Location = New System.Drawing.Point(478, 184)
        Me.RB_ApplyToSelectedFilms.Name = "RB_ApplyToSelectedFilms"
        Me.RB_ApplyToSelectedFilms.Size = New System.Drawing.Size(174, 17)
        Me.RB_ApplyToSelectedFilms.TabIndex = 2
        Me.RB_ApplyToSelectedFilms.Text = "Appliquer aux films sélectionnés"
        Me.RB_ApplyToSelectedFilms.UseVisualStyleBackColor = True
        '
        'RB_ApplyToAllFilms
        '
        Me.RB_ApplyToAllFilms.AutoSize = True
        Me.RB_ApplyToAllFilms.Checked = True
        Me.RB_ApplyToAllFilms.Location = New System.Drawing.Point(478, 161)
        Me.RB_ApplyToAllFilms.Name = "RB_ApplyToAllFilms"
        Me.RB_ApplyToAllFilms.Size = New System.Drawing.Size(140, 17)
        Me.RB_ApplyToAllFilms.TabIndex = 1
        Me.RB_ApplyToAllFilms.TabStop = True
        Me.RB_ApplyToAllFilms.Text = "Appliquer à tous les films"
        Me.RB_ApplyToAllFilms.UseVisualStyleBackColor = True
        '
        'Bt_ApercuOrganiserFilms
        '
        Me.Bt_ApercuOrganiserFilms.BackColor = System.Drawing.Color.Transparent
        Me.Bt_ApercuOrganiserFilms.ForeColor = System.Drawing.Color.Black
        Me.Bt_ApercuOrganiserFilms.Image = My.Resources.Resources.Indicator
        Me.Bt_ApercuOrganiserFilms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ApercuOrganiserFilms.Location = New System.Drawing.Point(478, 251)
        Me.Bt_ApercuOrganiserFilms.Name = "Bt_ApercuOrganiserFilms"
        Me.Bt_ApercuOrganiserFilms.Size = New System.Drawing.Size(225, 22)
        Me.Bt_ApercuOrganiserFilms.TabIndex = 3
        Me.Bt_ApercuOrganiserFilms.Text = "     Aperçu de la réorganisation..."
        Me.Bt_ApercuOrganiserFilms.UseVisualStyleBackColor = False
        '
        'P_ApercuOrganiseFilm
        '
        Me.P_ApercuOrganiseFilm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_ApercuOrganiseFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_ApercuOrganiseFilm.Controls.Add(Me.Bt_Retour)
        Me.P_ApercuOrganiseFilm.Controls.Add(Me.LV_OrganisationFilm)
        Me.P_ApercuOrganiseFilm.Controls.Add(Me.Bt_OrganiseFilms)
        Me.P_ApercuOrganiseFilm.Controls.Add(Me.Label6)
        Me.P_ApercuOrganiseFilm.Location = New System.Drawing.Point(-7, 107)
        Me.P_ApercuOrganiseFilm.Name = "P_ApercuOrganiseFilm"
        Me.P_ApercuOrganiseFilm.Size = New System.Drawing.Size(733, 263)
        Me.P_ApercuOrganiseFilm.TabIndex = 46
        '
        'Bt_Retour
        '
        Me.Bt_Retour.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Retour.BackColor = System.Drawing.Color.Transparent
        Me.Bt_Retour.ForeColor = System.Drawing.Color.Black
        Me.Bt_Retour.Image = My.Resources.Resources.IndicatorRouge
        Me.Bt_Retour.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Retour.Location = New System.Drawing.Point(449, 13)
        Me.Bt_Retour.Name = "Bt_Retour"
        Me.Bt_Retour.Size = New System.Drawing.Size(76, 22)
        Me.Bt_Retour.TabIndex = 2
        Me.Bt_Retour.Text = "    Retour"
        Me.Bt_Retour.UseVisualStyleBackColor = False
        '
        'LV_OrganisationFilm
        '
        Me.LV_OrganisationFilm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_OrganisationFilm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_OrganisationFilm.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.LV_OrganisationFilm.ForeColor = System.Drawing.Color.Black
        Me.LV_OrganisationFilm.GridLines = True
        Me.LV_OrganisationFilm.LabelWrap = False
        Me.LV_OrganisationFilm.Location = New System.Drawing.Point(22, 47)
        Me.LV_OrganisationFilm.Name = "LV_OrganisationFilm"
        Me.LV_OrganisationFilm.ShowItemToolTips = True
        Me.LV_OrganisationFilm.Size = New System.Drawing.Size(688, 188)
        Me.LV_OrganisationFilm.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_OrganisationFilm.TabIndex = 69
        Me.LV_OrganisationFilm.TileSize = New System.Drawing.Size(1200, 40)
        Me.LV_OrganisationFilm.UseCompatibleStateImageBehavior = False
        Me.LV_OrganisationFilm.View = System.Windows.Forms.View.Tile
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Avant"
        Me.ColumnHeader2.Width = 700
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Après"
        Me.ColumnHeader1.Width = 700
        '
        'Bt_OrganiseFilms
        '
        Me.Bt_OrganiseFilms.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_OrganiseFilms.BackColor = System.Drawing.Color.Transparent
        Me.Bt_OrganiseFilms.ForeColor = System.Drawing.Color.Black
        Me.Bt_OrganiseFilms.Image = My.Resources.Resources.tick1
        Me.Bt_OrganiseFilms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_OrganiseFilms.Location = New System.Drawing.Point(534, 13)
        Me.Bt_OrganiseFilms.Name = "Bt_OrganiseFilms"
        Me.Bt_OrganiseFilms.Size = New System.Drawing.Size(176, 22)
        Me.Bt_OrganiseFilms.TabIndex = 1
        Me.Bt_OrganiseFilms.Text = "     Réorganiser mes films..."
        Me.Bt_OrganiseFilms.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(18, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(289, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Aperçu de la réorganisation de vos films"
        '
        'CB_DeplacerFilmRacine
        '
        Me.CB_DeplacerFilmRacine.AutoSize = True
        Me.CB_DeplacerFilmRacine.Location = New System.Drawing.Point(478, 208)
        Me.CB_DeplacerFilmRacine.Name = "CB_DeplacerFilmRacine"
        Me.CB_DeplacerFilmRacine.Size = New System.Drawing.Size(233, 17)
        Me.CB_DeplacerFilmRacine.TabIndex = 47
        Me.CB_DeplacerFilmRacine.Text = "Déplacer les films à la racine des collections"
        Me.CB_DeplacerFilmRacine.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(475, 306)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(222, 39)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Lorsque vous êtes prêt, cliquez sur le bouton" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Aperçu" & _
            """ pour voir l'aperçu des modifications." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous pour" & _
            "rez ensuite valider, ou non."
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 91)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(737, 16)
        Me.Panel21.TabIndex = 80
        '
        'OrganiserFilmsDossiersGenres
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(719, 381)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.P_ApercuOrganiseFilm)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_DeplacerFilmRacine)
        Me.Controls.Add(Me.Bt_ApercuOrganiserFilms)
        Me.Controls.Add(Me.RB_ApplyToAllFilms)
        Me.Controls.Add(Me.RB_ApplyToSelectedFilms)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OrganiserFilmsDossiersGenres"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Organisation des films en dossiers de genre"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_ApercuOrganiseFilm.ResumeLayout(False)
        Me.P_ApercuOrganiseFilm.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RB_ApplyToSelectedFilms As System.Windows.Forms.RadioButton
    Friend WithEvents RB_ApplyToAllFilms As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_ApercuOrganiserFilms As System.Windows.Forms.Button
    Friend WithEvents P_ApercuOrganiseFilm As System.Windows.Forms.Panel
    Friend WithEvents Bt_OrganiseFilms As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LV_OrganisationFilm As System.Windows.Forms.ListView
    Friend WithEvents CB_DeplacerFilmRacine As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Bt_Retour As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
