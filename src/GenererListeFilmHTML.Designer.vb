<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenererListeFilmHTML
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

    'Requise par le Concepteur Windows Forms
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Forms
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenererListeFilmHTML))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Rb_ExporterFilmsSelectionnes = New System.Windows.Forms.RadioButton
        Me.Rb_ExporterFilmsCollectionsCochees = New System.Windows.Forms.RadioButton
        Me.Rb_ExporterFilmsToutesCollections = New System.Windows.Forms.RadioButton
        Me.CB_CompresserLeDossier = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Bt_RechercherFilm = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(11, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Options"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Rb_ExporterFilmsSelectionnes)
        Me.Panel3.Controls.Add(Me.Rb_ExporterFilmsCollectionsCochees)
        Me.Panel3.Controls.Add(Me.Rb_ExporterFilmsToutesCollections)
        Me.Panel3.Location = New System.Drawing.Point(-4, 127)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(561, 90)
        Me.Panel3.TabIndex = 42
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Location = New System.Drawing.Point(19, 81)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(440, 1)
        Me.Panel5.TabIndex = 9
        '
        'Rb_ExporterFilmsSelectionnes
        '
        Me.Rb_ExporterFilmsSelectionnes.AutoSize = True
        Me.Rb_ExporterFilmsSelectionnes.Location = New System.Drawing.Point(19, 53)
        Me.Rb_ExporterFilmsSelectionnes.Name = "Rb_ExporterFilmsSelectionnes"
        Me.Rb_ExporterFilmsSelectionnes.Size = New System.Drawing.Size(298, 17)
        Me.Rb_ExporterFilmsSelectionnes.TabIndex = 2
        Me.Rb_ExporterFilmsSelectionnes.Text = "Exporter la liste des films sélectionnés dans DivX Manager"
        Me.Rb_ExporterFilmsSelectionnes.UseVisualStyleBackColor = True
        '
        'Rb_ExporterFilmsCollectionsCochees
        '
        Me.Rb_ExporterFilmsCollectionsCochees.AutoSize = True
        Me.Rb_ExporterFilmsCollectionsCochees.Location = New System.Drawing.Point(19, 30)
        Me.Rb_ExporterFilmsCollectionsCochees.Name = "Rb_ExporterFilmsCollectionsCochees"
        Me.Rb_ExporterFilmsCollectionsCochees.Size = New System.Drawing.Size(256, 17)
        Me.Rb_ExporterFilmsCollectionsCochees.TabIndex = 1
        Me.Rb_ExporterFilmsCollectionsCochees.Text = "Exporter la liste des films des collections cochées"
        Me.Rb_ExporterFilmsCollectionsCochees.UseVisualStyleBackColor = True
        '
        'Rb_ExporterFilmsToutesCollections
        '
        Me.Rb_ExporterFilmsToutesCollections.AutoSize = True
        Me.Rb_ExporterFilmsToutesCollections.Checked = True
        Me.Rb_ExporterFilmsToutesCollections.Location = New System.Drawing.Point(19, 7)
        Me.Rb_ExporterFilmsToutesCollections.Name = "Rb_ExporterFilmsToutesCollections"
        Me.Rb_ExporterFilmsToutesCollections.Size = New System.Drawing.Size(255, 17)
        Me.Rb_ExporterFilmsToutesCollections.TabIndex = 0
        Me.Rb_ExporterFilmsToutesCollections.TabStop = True
        Me.Rb_ExporterFilmsToutesCollections.Text = "Exporter la liste des films de toutes les collections"
        Me.Rb_ExporterFilmsToutesCollections.UseVisualStyleBackColor = True
        '
        'CB_CompresserLeDossier
        '
        Me.CB_CompresserLeDossier.AutoSize = True
        Me.CB_CompresserLeDossier.Location = New System.Drawing.Point(15, 221)
        Me.CB_CompresserLeDossier.Name = "CB_CompresserLeDossier"
        Me.CB_CompresserLeDossier.Size = New System.Drawing.Size(448, 17)
        Me.CB_CompresserLeDossier.TabIndex = 3
        Me.CB_CompresserLeDossier.Text = "Compresser le dossier de la liste des films au format ZIP (afin de pouvoir l'envo" & _
            "yer par mail)"
        Me.CB_CompresserLeDossier.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-13, 289)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(627, 23)
        Me.Panel4.TabIndex = 44
        '
        'Bt_RechercherFilm
        '
        Me.Bt_RechercherFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Bt_RechercherFilm.ForeColor = System.Drawing.Color.Black
        Me.Bt_RechercherFilm.Image = Global.DivX_Manager.My.Resources.Resources.tick1
        Me.Bt_RechercherFilm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_RechercherFilm.Location = New System.Drawing.Point(15, 254)
        Me.Bt_RechercherFilm.Name = "Bt_RechercherFilm"
        Me.Bt_RechercherFilm.Size = New System.Drawing.Size(201, 23)
        Me.Bt_RechercherFilm.TabIndex = 4
        Me.Bt_RechercherFilm.Text = "     Générer la liste de mes films..."
        Me.Bt_RechercherFilm.UseVisualStyleBackColor = True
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
        Me.Panel1.Size = New System.Drawing.Size(622, 90)
        Me.Panel1.TabIndex = 39
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.html
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(16, 14)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(94, 60)
        Me.Panel2.TabIndex = 3
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.AutoEllipsis = True
        Me.L_TitreFilm.AutoSize = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(119, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(272, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Exporter la liste de vos films en HTML"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(120, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(476, 26)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Ici, vous pouvez générer la liste de vos films au format HTML." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Après cela, vous pouvez impr" & _
            "imer cette liste via votre navigateur préféré, ou la partager à vos amis !"
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-6, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(616, 16)
        Me.Panel21.TabIndex = 80
        '
        'GenererListeFilmHTML
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(598, 311)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Bt_RechercherFilm)
        Me.Controls.Add(Me.CB_CompresserLeDossier)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GenererListeFilmHTML"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exporter la liste de vos films"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rb_ExporterFilmsSelectionnes As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_ExporterFilmsCollectionsCochees As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_ExporterFilmsToutesCollections As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CB_CompresserLeDossier As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Bt_RechercherFilm As System.Windows.Forms.Button
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
