<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercheAutomatiqueInformationsFilms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercheAutomatiqueInformationsFilms))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PB_ImageRecherche = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CB_DefileAuto = New System.Windows.Forms.CheckBox
        Me.L_Pourcent = New System.Windows.Forms.Label
        Me.LV_Films = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.BW_MoveImageRecherche = New System.ComponentModel.BackgroundWorker
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        CType(Me.PB_ImageRecherche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.PB_ImageRecherche)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(642, 108)
        Me.Panel1.TabIndex = 2
        '
        'PB_ImageRecherche
        '
        Me.PB_ImageRecherche.BackColor = System.Drawing.Color.Transparent
        Me.PB_ImageRecherche.ErrorImage = Global.DivX_Manager.My.Resources.Resources.Earth
        Me.PB_ImageRecherche.InitialImage = Global.DivX_Manager.My.Resources.Resources.Earth
        Me.PB_ImageRecherche.Location = New System.Drawing.Point(14, 11)
        Me.PB_ImageRecherche.Name = "PB_ImageRecherche"
        Me.PB_ImageRecherche.Size = New System.Drawing.Size(126, 83)
        Me.PB_ImageRecherche.TabIndex = 62
        Me.PB_ImageRecherche.TabStop = False
        Me.PB_ImageRecherche.WaitOnLoad = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(141, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(426, 39)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(140, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Recherche automatique d'informations sur vos films"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.CB_DefileAuto)
        Me.Panel4.Controls.Add(Me.L_Pourcent)
        Me.Panel4.Location = New System.Drawing.Point(-8, 442)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(642, 23)
        Me.Panel4.TabIndex = 8
        '
        'CB_DefileAuto
        '
        Me.CB_DefileAuto.AutoSize = True
        Me.CB_DefileAuto.BackColor = System.Drawing.Color.Transparent
        Me.CB_DefileAuto.Checked = True
        Me.CB_DefileAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_DefileAuto.ForeColor = System.Drawing.Color.DimGray
        Me.CB_DefileAuto.Location = New System.Drawing.Point(14, 4)
        Me.CB_DefileAuto.Name = "CB_DefileAuto"
        Me.CB_DefileAuto.Size = New System.Drawing.Size(137, 17)
        Me.CB_DefileAuto.TabIndex = 1
        Me.CB_DefileAuto.Text = "Défilement automatique"
        Me.CB_DefileAuto.UseVisualStyleBackColor = False
        '
        'L_Pourcent
        '
        Me.L_Pourcent.BackColor = System.Drawing.Color.Transparent
        Me.L_Pourcent.ForeColor = System.Drawing.Color.DimGray
        Me.L_Pourcent.Location = New System.Drawing.Point(389, 0)
        Me.L_Pourcent.Name = "L_Pourcent"
        Me.L_Pourcent.Size = New System.Drawing.Size(240, 23)
        Me.L_Pourcent.TabIndex = 0
        Me.L_Pourcent.Text = "0%"
        Me.L_Pourcent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_Films
        '
        Me.LV_Films.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_Films.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_Films.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.LV_Films.ForeColor = System.Drawing.Color.Black
        Me.LV_Films.GridLines = True
        Me.LV_Films.LabelWrap = False
        Me.LV_Films.Location = New System.Drawing.Point(16, 119)
        Me.LV_Films.MultiSelect = False
        Me.LV_Films.Name = "LV_Films"
        Me.LV_Films.Size = New System.Drawing.Size(609, 322)
        Me.LV_Films.TabIndex = 70
        Me.LV_Films.TileSize = New System.Drawing.Size(1200, 40)
        Me.LV_Films.UseCompatibleStateImageBehavior = False
        Me.LV_Films.View = System.Windows.Forms.View.Tile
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
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-7, 94)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(638, 16)
        Me.Panel21.TabIndex = 80
        '
        'RechercheAutomatiqueInformationsFilms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(625, 464)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.LV_Films)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RechercheAutomatiqueInformationsFilms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche automatique d'informations sur vos films"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB_ImageRecherche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PB_ImageRecherche As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LV_Films As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BW_MoveImageRecherche As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents L_Pourcent As System.Windows.Forms.Label
    Friend WithEvents CB_DefileAuto As System.Windows.Forms.CheckBox
End Class
