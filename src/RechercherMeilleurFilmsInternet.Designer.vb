<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercherMeilleurFilmsInternet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercherMeilleurFilmsInternet))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L_TitreFilm = New System.Windows.Forms.Label()
        Me.Bt_Valider = New System.Windows.Forms.Button()
        Me.CB_GenreToSearch = New System.Windows.Forms.ComboBox()
        Me.NUD_NbFilmToSearch = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LV_MeilleursFilms = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.NUD_NbFilmToSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-8, 464)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(585, 23)
        Me.Panel3.TabIndex = 36
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(113, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(426, 26)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "DivX Manager recherche sur internet les meilleurs films pour un genre définit." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pratique pour vous donne" & _
            "r des idées et vous tenir au courant des dernières nouveautés !"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(585, 90)
        Me.Panel1.TabIndex = 34
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_TitreFilm.AutoEllipsis = True
        Me.L_TitreFilm.AutoSize = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(112, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(218, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Rechercher les meilleurs films"
        '
        'Bt_Valider
        '
        Me.Bt_Valider.ForeColor = System.Drawing.Color.Black
        Me.Bt_Valider.Image = My.Resources.tick1
        Me.Bt_Valider.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Valider.Location = New System.Drawing.Point(454, 102)
        Me.Bt_Valider.Name = "Bt_Valider"
        Me.Bt_Valider.Size = New System.Drawing.Size(102, 21)
        Me.Bt_Valider.TabIndex = 77
        Me.Bt_Valider.Text = "     Rechercher"
        Me.Bt_Valider.UseVisualStyleBackColor = True
        '
        'CB_GenreToSearch
        '
        Me.CB_GenreToSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_GenreToSearch.FormattingEnabled = True
        Me.CB_GenreToSearch.Location = New System.Drawing.Point(274, 102)
        Me.CB_GenreToSearch.Name = "CB_GenreToSearch"
        Me.CB_GenreToSearch.Size = New System.Drawing.Size(174, 21)
        Me.CB_GenreToSearch.TabIndex = 76
        '
        'NUD_NbFilmToSearch
        '
        Me.NUD_NbFilmToSearch.Location = New System.Drawing.Point(90, 103)
        Me.NUD_NbFilmToSearch.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUD_NbFilmToSearch.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_NbFilmToSearch.Name = "NUD_NbFilmToSearch"
        Me.NUD_NbFilmToSearch.Size = New System.Drawing.Size(47, 20)
        Me.NUD_NbFilmToSearch.TabIndex = 74
        Me.NUD_NbFilmToSearch.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Rechercher les "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(138, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 13)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "meilleurs films pour le genre"
        '
        'LV_MeilleursFilms
        '
        Me.LV_MeilleursFilms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_MeilleursFilms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LV_MeilleursFilms.ForeColor = System.Drawing.Color.Green
        Me.LV_MeilleursFilms.GridLines = True
        Me.LV_MeilleursFilms.HideSelection = False
        Me.LV_MeilleursFilms.LabelWrap = False
        Me.LV_MeilleursFilms.Location = New System.Drawing.Point(13, 134)
        Me.LV_MeilleursFilms.Name = "LV_MeilleursFilms"
        Me.LV_MeilleursFilms.ShowItemToolTips = True
        Me.LV_MeilleursFilms.Size = New System.Drawing.Size(543, 316)
        Me.LV_MeilleursFilms.TabIndex = 69
        Me.LV_MeilleursFilms.UseCompatibleStateImageBehavior = False
        Me.LV_MeilleursFilms.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Classement"
        Me.ColumnHeader3.Width = 67
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Nom du film"
        Me.ColumnHeader4.Width = 455
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(585, 16)
        Me.Panel21.TabIndex = 80
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.video
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New System.Drawing.Point(-10, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(119, 74)
        Me.Panel2.TabIndex = 36
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Etoile
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Location = New System.Drawing.Point(78, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(27, 21)
        Me.Panel4.TabIndex = 1
        '
        'RechercherMeilleurFilmsInternet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(570, 486)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Bt_Valider)
        Me.Controls.Add(Me.CB_GenreToSearch)
        Me.Controls.Add(Me.NUD_NbFilmToSearch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LV_MeilleursFilms)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechercherMeilleurFilmsInternet"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher les meilleurs films"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NUD_NbFilmToSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Bt_Valider As System.Windows.Forms.Button
    Friend WithEvents CB_GenreToSearch As System.Windows.Forms.ComboBox
    Friend WithEvents NUD_NbFilmToSearch As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LV_MeilleursFilms As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
