<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DivXBestOf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DivXBestOf))
        Me.P_SearchInProgress = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.P_ResultatMeilleursFilms = New System.Windows.Forms.Panel
        Me.LV_Films = New System.Windows.Forms.ListView
        Me.Bt_AfficherFilmsCoche = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.P_SearchInProgress.SuspendLayout()
        Me.P_ResultatMeilleursFilms.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_SearchInProgress
        '
        Me.P_SearchInProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_SearchInProgress.Controls.Add(Me.Label1)
        Me.P_SearchInProgress.Controls.Add(Me.ProgressBar1)
        Me.P_SearchInProgress.Location = New System.Drawing.Point(-1, 156)
        Me.P_SearchInProgress.Name = "P_SearchInProgress"
        Me.P_SearchInProgress.Size = New System.Drawing.Size(969, 354)
        Me.P_SearchInProgress.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(969, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "DivX Best-of recherche les meilleurs films dans la base de donnée internet et ana" & _
            "lyse vos films"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(89, 51)
        Me.ProgressBar1.MarqueeAnimationSpeed = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(792, 13)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 5
        '
        'P_ResultatMeilleursFilms
        '
        Me.P_ResultatMeilleursFilms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_ResultatMeilleursFilms.Controls.Add(Me.LV_Films)
        Me.P_ResultatMeilleursFilms.Location = New System.Drawing.Point(-1, 156)
        Me.P_ResultatMeilleursFilms.Name = "P_ResultatMeilleursFilms"
        Me.P_ResultatMeilleursFilms.Size = New System.Drawing.Size(969, 354)
        Me.P_ResultatMeilleursFilms.TabIndex = 41
        '
        'LV_Films
        '
        Me.LV_Films.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_Films.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_Films.CheckBoxes = True
        Me.LV_Films.HideSelection = False
        Me.LV_Films.Location = New System.Drawing.Point(3, 2)
        Me.LV_Films.Name = "LV_Films"
        Me.LV_Films.Size = New System.Drawing.Size(965, 342)
        Me.LV_Films.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_Films.TabIndex = 7
        Me.LV_Films.UseCompatibleStateImageBehavior = False
        '
        'Bt_AfficherFilmsCoche
        '
        Me.Bt_AfficherFilmsCoche.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_AfficherFilmsCoche.Image = My.Resources.tick1
        Me.Bt_AfficherFilmsCoche.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_AfficherFilmsCoche.Location = New System.Drawing.Point(776, 120)
        Me.Bt_AfficherFilmsCoche.Name = "Bt_AfficherFilmsCoche"
        Me.Bt_AfficherFilmsCoche.Size = New System.Drawing.Size(179, 23)
        Me.Bt_AfficherFilmsCoche.TabIndex = 8
        Me.Bt_AfficherFilmsCoche.Text = "    Afficher les films cochés..."
        Me.Bt_AfficherFilmsCoche.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-12, 509)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(989, 22)
        Me.Panel3.TabIndex = 39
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
        Me.Panel1.Location = New System.Drawing.Point(-12, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(989, 109)
        Me.Panel1.TabIndex = 37
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Best
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(24, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(105, 100)
        Me.Panel2.TabIndex = 3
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
        Me.L_TitreFilm.Location = New System.Drawing.Point(145, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(98, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "DivX Best-of"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(146, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(544, 39)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-7, 95)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(984, 16)
        Me.Panel21.TabIndex = 80
        '
        'DivXBestOf
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(967, 530)
        Me.Controls.Add(Me.Bt_AfficherFilmsCoche)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.P_SearchInProgress)
        Me.Controls.Add(Me.P_ResultatMeilleursFilms)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DivXBestOf"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DivX Best-of"
        Me.P_SearchInProgress.ResumeLayout(False)
        Me.P_ResultatMeilleursFilms.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents P_SearchInProgress As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents P_ResultatMeilleursFilms As System.Windows.Forms.Panel
    Friend WithEvents LV_Films As System.Windows.Forms.ListView
    Friend WithEvents Bt_AfficherFilmsCoche As System.Windows.Forms.Button
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
