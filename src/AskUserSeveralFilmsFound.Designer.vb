<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AskUserSeveralFilmsFound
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AskUserSeveralFilmsFound))
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.RB_Film4 = New System.Windows.Forms.RadioButton
        Me.RB_Film3 = New System.Windows.Forms.RadioButton
        Me.RB_Film2 = New System.Windows.Forms.RadioButton
        Me.RB_Film1 = New System.Windows.Forms.RadioButton
        Me.Rb_FilmAucun = New System.Windows.Forms.RadioButton
        Me.L_InfoFilmName = New System.Windows.Forms.Label
        Me.CB_DontAskAgain = New System.Windows.Forms.CheckBox
        Me.Bt_ValiderChoix = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.RB_Film4)
        Me.Panel5.Controls.Add(Me.RB_Film3)
        Me.Panel5.Controls.Add(Me.RB_Film2)
        Me.Panel5.Controls.Add(Me.RB_Film1)
        Me.Panel5.Controls.Add(Me.Rb_FilmAucun)
        Me.Panel5.Location = New System.Drawing.Point(3, 138)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(746, 149)
        Me.Panel5.TabIndex = 29
        '
        'RB_Film4
        '
        Me.RB_Film4.AutoSize = True
        Me.RB_Film4.Location = New System.Drawing.Point(12, 121)
        Me.RB_Film4.Name = "RB_Film4"
        Me.RB_Film4.Size = New System.Drawing.Size(49, 17)
        Me.RB_Film4.TabIndex = 4
        Me.RB_Film4.Text = "Film4"
        Me.RB_Film4.UseVisualStyleBackColor = True
        '
        'RB_Film3
        '
        Me.RB_Film3.AutoSize = True
        Me.RB_Film3.Location = New System.Drawing.Point(12, 94)
        Me.RB_Film3.Name = "RB_Film3"
        Me.RB_Film3.Size = New System.Drawing.Size(49, 17)
        Me.RB_Film3.TabIndex = 3
        Me.RB_Film3.Text = "Film3"
        Me.RB_Film3.UseVisualStyleBackColor = True
        '
        'RB_Film2
        '
        Me.RB_Film2.AutoSize = True
        Me.RB_Film2.Location = New System.Drawing.Point(12, 67)
        Me.RB_Film2.Name = "RB_Film2"
        Me.RB_Film2.Size = New System.Drawing.Size(49, 17)
        Me.RB_Film2.TabIndex = 2
        Me.RB_Film2.Text = "Film2"
        Me.RB_Film2.UseVisualStyleBackColor = True
        '
        'RB_Film1
        '
        Me.RB_Film1.AutoSize = True
        Me.RB_Film1.Location = New System.Drawing.Point(12, 40)
        Me.RB_Film1.Name = "RB_Film1"
        Me.RB_Film1.Size = New System.Drawing.Size(49, 17)
        Me.RB_Film1.TabIndex = 1
        Me.RB_Film1.Text = "Film1"
        Me.RB_Film1.UseVisualStyleBackColor = True
        '
        'Rb_FilmAucun
        '
        Me.Rb_FilmAucun.AutoSize = True
        Me.Rb_FilmAucun.Checked = True
        Me.Rb_FilmAucun.ForeColor = System.Drawing.Color.Red
        Me.Rb_FilmAucun.Location = New System.Drawing.Point(12, 13)
        Me.Rb_FilmAucun.Name = "Rb_FilmAucun"
        Me.Rb_FilmAucun.Size = New System.Drawing.Size(198, 17)
        Me.Rb_FilmAucun.TabIndex = 0
        Me.Rb_FilmAucun.TabStop = True
        Me.Rb_FilmAucun.Text = "Aucun des films proposés est correct"
        Me.Rb_FilmAucun.UseVisualStyleBackColor = True
        '
        'L_InfoFilmName
        '
        Me.L_InfoFilmName.AutoEllipsis = True
        Me.L_InfoFilmName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_InfoFilmName.ForeColor = System.Drawing.Color.DimGray
        Me.L_InfoFilmName.Location = New System.Drawing.Point(11, 115)
        Me.L_InfoFilmName.Name = "L_InfoFilmName"
        Me.L_InfoFilmName.Size = New System.Drawing.Size(732, 20)
        Me.L_InfoFilmName.TabIndex = 75
        Me.L_InfoFilmName.Text = "Résultats pour le film"
        '
        'CB_DontAskAgain
        '
        Me.CB_DontAskAgain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CB_DontAskAgain.AutoSize = True
        Me.CB_DontAskAgain.Location = New System.Drawing.Point(176, 300)
        Me.CB_DontAskAgain.Name = "CB_DontAskAgain"
        Me.CB_DontAskAgain.Size = New System.Drawing.Size(269, 17)
        Me.CB_DontAskAgain.TabIndex = 77
        Me.CB_DontAskAgain.Text = "Ne plus me demander pour les recherches en cours"
        Me.CB_DontAskAgain.UseVisualStyleBackColor = True
        '
        'Bt_ValiderChoix
        '
        Me.Bt_ValiderChoix.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_ValiderChoix.Image = Global.DivX_Manager.My.Resources.Resources.tick1
        Me.Bt_ValiderChoix.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ValiderChoix.Location = New System.Drawing.Point(15, 296)
        Me.Bt_ValiderChoix.Name = "Bt_ValiderChoix"
        Me.Bt_ValiderChoix.Size = New System.Drawing.Size(151, 23)
        Me.Bt_ValiderChoix.TabIndex = 0
        Me.Bt_ValiderChoix.Text = "      Valider mon choix"
        Me.Bt_ValiderChoix.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-8, 328)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(772, 23)
        Me.Panel4.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(769, 107)
        Me.Panel1.TabIndex = 26
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Film1
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(-13, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(137, 83)
        Me.Panel2.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.search
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Location = New System.Drawing.Point(70, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(74, 68)
        Me.Panel3.TabIndex = 4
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
        Me.L_TitreFilm.Location = New System.Drawing.Point(133, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(351, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Plusieurs résultats ont été trouvés pour votre film"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(134, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(581, 39)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 93)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(772, 16)
        Me.Panel21.TabIndex = 78
        '
        'AskUserSeveralFilmsFound
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(755, 351)
        Me.Controls.Add(Me.CB_DontAskAgain)
        Me.Controls.Add(Me.Bt_ValiderChoix)
        Me.Controls.Add(Me.L_InfoFilmName)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AskUserSeveralFilmsFound"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plusieurs résultats ont été trouvés"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RB_Film3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Film2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Film1 As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_FilmAucun As System.Windows.Forms.RadioButton
    Friend WithEvents L_InfoFilmName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RB_Film4 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_ValiderChoix As System.Windows.Forms.Button
    Friend WithEvents CB_DontAskAgain As System.Windows.Forms.CheckBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
