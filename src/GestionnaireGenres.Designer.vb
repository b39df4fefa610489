<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionnaireGenres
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionnaireGenres))
        Me.LV_GenresAjouter = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CMS_Option = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SupprimerCeGenreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB_NomGenre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Bt_Ajouter = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.CMS_Option.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_GenresAjouter
        '
        Me.LV_GenresAjouter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_GenresAjouter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_GenresAjouter.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LV_GenresAjouter.ContextMenuStrip = Me.CMS_Option
        Me.LV_GenresAjouter.ForeColor = System.Drawing.Color.Black
        Me.LV_GenresAjouter.GridLines = True
        Me.LV_GenresAjouter.LabelWrap = False
        Me.LV_GenresAjouter.Location = New System.Drawing.Point(15, 138)
        Me.LV_GenresAjouter.MultiSelect = False
        Me.LV_GenresAjouter.Name = "LV_GenresAjouter"
        Me.LV_GenresAjouter.ShowItemToolTips = True
        Me.LV_GenresAjouter.Size = New System.Drawing.Size(577, 281)
        Me.LV_GenresAjouter.TabIndex = 69
        Me.LV_GenresAjouter.UseCompatibleStateImageBehavior = False
        Me.LV_GenresAjouter.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Genres déjà ajoutés"
        Me.ColumnHeader1.Width = 554
        '
        'CMS_Option
        '
        Me.CMS_Option.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SupprimerCeGenreToolStripMenuItem})
        Me.CMS_Option.Name = "CMS_Option"
        Me.CMS_Option.Size = New System.Drawing.Size(187, 26)
        '
        'SupprimerCeGenreToolStripMenuItem
        '
        Me.SupprimerCeGenreToolStripMenuItem.Image = My.Resources.quitter
        Me.SupprimerCeGenreToolStripMenuItem.Name = "SupprimerCeGenreToolStripMenuItem"
        Me.SupprimerCeGenreToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.SupprimerCeGenreToolStripMenuItem.Text = "Supprimer ce genre..."
        '
        'TB_NomGenre
        '
        Me.TB_NomGenre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_NomGenre.Location = New System.Drawing.Point(143, 104)
        Me.TB_NomGenre.MaxLength = 100
        Me.TB_NomGenre.Name = "TB_NomGenre"
        Me.TB_NomGenre.Size = New System.Drawing.Size(345, 20)
        Me.TB_NomGenre.TabIndex = 70
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Ajouter un nouveau genre:"
        '
        'Bt_Ajouter
        '
        Me.Bt_Ajouter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Ajouter.Image = My.Resources.tick1
        Me.Bt_Ajouter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Ajouter.Location = New System.Drawing.Point(494, 102)
        Me.Bt_Ajouter.Name = "Bt_Ajouter"
        Me.Bt_Ajouter.Size = New System.Drawing.Size(98, 23)
        Me.Bt_Ajouter.TabIndex = 74
        Me.Bt_Ajouter.Text = "    Ajouter"
        Me.Bt_Ajouter.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = My.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-5, 434)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(617, 23)
        Me.Panel4.TabIndex = 49
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(628, 90)
        Me.Panel1.TabIndex = 48
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.folder_video
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(15, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(82, 63)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(107, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(203, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Gestionnaire de vos genres"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(108, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(458, 26)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Le gestionnaire des genres vous permet d'ajouter des genres personnalisés pour vos" & _
            " films." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous pouvez supprimer un genre ajouté en cli" & _
            "quant droit dessus, puis sur ""Supprimer ce genre""."
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-10, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(627, 16)
        Me.Panel21.TabIndex = 80
        '
        'GestionnaireGenres
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(608, 456)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Bt_Ajouter)
        Me.Controls.Add(Me.TB_NomGenre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LV_GenresAjouter)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestionnaireGenres"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestionnaire des genres"
        Me.CMS_Option.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LV_GenresAjouter As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_NomGenre As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Bt_Ajouter As System.Windows.Forms.Button
    Friend WithEvents CMS_Option As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SupprimerCeGenreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
