<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DivXChooser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DivXChooser))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CB_NotationFilm = New System.Windows.Forms.ComboBox
        Me.Bt_RechercherFilm = New System.Windows.Forms.Button
        Me.CB_DateFilm = New System.Windows.Forms.ComboBox
        Me.CB_TypeLecture = New System.Windows.Forms.ComboBox
        Me.CB_GenresFilms = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(108, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(426, 26)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Le choix d'un film à voir vous est difficile ? DivX Chooser est là pour vous simp" & _
            "lifier la vie. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Répondez aux questions avec vos goûts du moment, il trouvera les films " & _
            "pour vous."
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
        Me.Panel1.Size = New System.Drawing.Size(551, 95)
        Me.Panel1.TabIndex = 25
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
        Me.L_TitreFilm.Location = New System.Drawing.Point(107, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(106, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "DivX Chooser"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.ampoule
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Location = New System.Drawing.Point(-50, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(180, 114)
        Me.Panel2.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.Lampe
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Location = New System.Drawing.Point(65, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(106, 79)
        Me.Panel6.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-7, 279)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(547, 22)
        Me.Panel3.TabIndex = 27
        '
        'CB_NotationFilm
        '
        Me.CB_NotationFilm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_NotationFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CB_NotationFilm.FormattingEnabled = True
        Me.CB_NotationFilm.Items.AddRange(New Object() {"Un bon film, c'est mieux !", "N'importe lequel, la notation m'importe peu"})
        Me.CB_NotationFilm.Location = New System.Drawing.Point(185, 173)
        Me.CB_NotationFilm.Name = "CB_NotationFilm"
        Me.CB_NotationFilm.Size = New System.Drawing.Size(337, 21)
        Me.CB_NotationFilm.TabIndex = 2
        '
        'Bt_RechercherFilm
        '
        Me.Bt_RechercherFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Bt_RechercherFilm.ForeColor = System.Drawing.Color.Black
        Me.Bt_RechercherFilm.Image = My.Resources.Resources.tick1
        Me.Bt_RechercherFilm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_RechercherFilm.Location = New System.Drawing.Point(185, 241)
        Me.Bt_RechercherFilm.Name = "Bt_RechercherFilm"
        Me.Bt_RechercherFilm.Size = New System.Drawing.Size(195, 23)
        Me.Bt_RechercherFilm.TabIndex = 4
        Me.Bt_RechercherFilm.Text = "     Rechercher ce type de films..."
        Me.Bt_RechercherFilm.UseVisualStyleBackColor = True
        '
        'CB_DateFilm
        '
        Me.CB_DateFilm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DateFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CB_DateFilm.FormattingEnabled = True
        Me.CB_DateFilm.Location = New System.Drawing.Point(185, 203)
        Me.CB_DateFilm.Name = "CB_DateFilm"
        Me.CB_DateFilm.Size = New System.Drawing.Size(337, 21)
        Me.CB_DateFilm.TabIndex = 3
        '
        'CB_TypeLecture
        '
        Me.CB_TypeLecture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_TypeLecture.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CB_TypeLecture.FormattingEnabled = True
        Me.CB_TypeLecture.Items.AddRange(New Object() {"Peut importe, vu ou pas !", "Un film encore jamais vu", "Un film déjà commencé", "Un film à revoir absolument", "Un film que vous avez déjà vu"})
        Me.CB_TypeLecture.Location = New System.Drawing.Point(185, 143)
        Me.CB_TypeLecture.Name = "CB_TypeLecture"
        Me.CB_TypeLecture.Size = New System.Drawing.Size(337, 21)
        Me.CB_TypeLecture.TabIndex = 1
        '
        'CB_GenresFilms
        '
        Me.CB_GenresFilms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_GenresFilms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CB_GenresFilms.FormattingEnabled = True
        Me.CB_GenresFilms.Items.AddRange(New Object() {"Rire et vous divertir", "De l'action et du suspense", "Retourner en enfance", "Vous évader et découvrir le monde", "Avoir des frissons et de l'adrénaline", "Les histoires vraies", "Le dramatique et la romance", "L'irréel et tout ce qui est fantastique", "Le genre policier et l'espionnage", "La musique en général"})
        Me.CB_GenresFilms.Location = New System.Drawing.Point(185, 113)
        Me.CB_GenresFilms.Name = "CB_GenresFilms"
        Me.CB_GenresFilms.Size = New System.Drawing.Size(337, 21)
        Me.CB_GenresFilms.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 13)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Aujourd'hui vous aimeriez plutôt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Vous préférez que ce film soit"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 13)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "De préférence, le film doit être"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 13)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "Et surtout, vous voulez voir un"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 13)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "DivX Chooser, choisit pour moi:"
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel10.Location = New System.Drawing.Point(9, 113)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(18, 19)
        Me.Panel10.TabIndex = 100
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel4.Location = New System.Drawing.Point(9, 143)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(18, 19)
        Me.Panel4.TabIndex = 102
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(9, 173)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(18, 19)
        Me.Panel5.TabIndex = 104
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(9, 203)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(18, 19)
        Me.Panel7.TabIndex = 106
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel8.Location = New System.Drawing.Point(9, 243)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(18, 19)
        Me.Panel8.TabIndex = 108
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-7, 81)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(550, 16)
        Me.Panel21.TabIndex = 109
        '
        'DivXChooser
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(538, 300)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.CB_NotationFilm)
        Me.Controls.Add(Me.Bt_RechercherFilm)
        Me.Controls.Add(Me.CB_DateFilm)
        Me.Controls.Add(Me.CB_TypeLecture)
        Me.Controls.Add(Me.CB_GenresFilms)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DivXChooser"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DivX Chooser"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CB_NotationFilm As System.Windows.Forms.ComboBox
    Friend WithEvents Bt_RechercherFilm As System.Windows.Forms.Button
    Friend WithEvents CB_DateFilm As System.Windows.Forms.ComboBox
    Friend WithEvents CB_TypeLecture As System.Windows.Forms.ComboBox
    Friend WithEvents CB_GenresFilms As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
