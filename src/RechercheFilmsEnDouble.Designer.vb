<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercheFilmsEnDouble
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercheFilmsEnDouble))
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LV_Films = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.Bt_AfficherFilms = New System.Windows.Forms.Button
        Me.Bt_SupprimerFilms = New System.Windows.Forms.Button
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-7, 446)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(890, 22)
        Me.Panel3.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(162, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(532, 39)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = resources.GetString("Label2.Text")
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
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(891, 105)
        Me.Panel1.TabIndex = 27
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.AutoEllipsis = True
        Me.L_TitreFilm.AutoSize = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(161, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(364, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Recherche de films en double dans vos collections"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.Pelicule
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Location = New System.Drawing.Point(-48, 13)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(220, 83)
        Me.Panel6.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.Pelicule
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Location = New System.Drawing.Point(49, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(164, 83)
        Me.Panel4.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.warning
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Location = New System.Drawing.Point(88, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(51, 51)
        Me.Panel5.TabIndex = 3
        '
        'LV_Films
        '
        Me.LV_Films.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_Films.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_Films.CheckBoxes = True
        Me.LV_Films.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader6})
        Me.LV_Films.ForeColor = System.Drawing.Color.Orange
        Me.LV_Films.GridLines = True
        Me.LV_Films.LabelWrap = False
        Me.LV_Films.Location = New System.Drawing.Point(15, 152)
        Me.LV_Films.Name = "LV_Films"
        Me.LV_Films.ShowItemToolTips = True
        Me.LV_Films.Size = New System.Drawing.Size(844, 281)
        Me.LV_Films.TabIndex = 64
        Me.LV_Films.UseCompatibleStateImageBehavior = False
        Me.LV_Films.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nom du fichier"
        Me.ColumnHeader2.Width = 326
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Collection du film"
        Me.ColumnHeader1.Width = 350
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Taille"
        Me.ColumnHeader3.Width = 64
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Résolution"
        Me.ColumnHeader6.Width = 85
        '
        'Bt_AfficherFilms
        '
        Me.Bt_AfficherFilms.Image = My.Resources.Resources.tick1
        Me.Bt_AfficherFilms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_AfficherFilms.Location = New System.Drawing.Point(181, 119)
        Me.Bt_AfficherFilms.Name = "Bt_AfficherFilms"
        Me.Bt_AfficherFilms.Size = New System.Drawing.Size(142, 23)
        Me.Bt_AfficherFilms.TabIndex = 65
        Me.Bt_AfficherFilms.Text = "     Afficher ces films"
        Me.Bt_AfficherFilms.UseVisualStyleBackColor = True
        '
        'Bt_SupprimerFilms
        '
        Me.Bt_SupprimerFilms.Image = My.Resources.Resources.quitter_small
        Me.Bt_SupprimerFilms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_SupprimerFilms.Location = New System.Drawing.Point(15, 119)
        Me.Bt_SupprimerFilms.Name = "Bt_SupprimerFilms"
        Me.Bt_SupprimerFilms.Size = New System.Drawing.Size(160, 23)
        Me.Bt_SupprimerFilms.TabIndex = 66
        Me.Bt_SupprimerFilms.Text = "     Supprimer ces films..."
        Me.Bt_SupprimerFilms.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-7, 91)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(890, 16)
        Me.Panel21.TabIndex = 80
        '
        'RechercheFilmsEnDouble
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(875, 466)
        Me.Controls.Add(Me.Bt_SupprimerFilms)
        Me.Controls.Add(Me.Bt_AfficherFilms)
        Me.Controls.Add(Me.LV_Films)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechercheFilmsEnDouble"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche de films en double"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents LV_Films As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Bt_AfficherFilms As System.Windows.Forms.Button
    Friend WithEvents Bt_SupprimerFilms As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
