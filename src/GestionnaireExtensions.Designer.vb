<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionnaireExtensions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionnaireExtensions))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Bt_Ajouter = New System.Windows.Forms.Button()
        Me.TB_extension = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LV_ExtensionsAjouter = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CMS_Option = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SupprimerCeGenreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.CMS_Option.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(469, 90)
        Me.Panel1.TabIndex = 49
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.FolderSmall
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(15, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(82, 73)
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
        Me.Label1.Size = New System.Drawing.Size(268, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Gestionnaire des extensions de films"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(108, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(341, 26)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Définissez ici les films qui peuvent être scannés par DivX Manager." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous pouvez su" & _
            "pprimer une extension ajoutée en cliquant droit dessus."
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
        Me.Panel21.Size = New System.Drawing.Size(469, 16)
        Me.Panel21.TabIndex = 81
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.search
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Location = New System.Drawing.Point(14, 7)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(74, 71)
        Me.Panel3.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-8, 434)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(469, 23)
        Me.Panel4.TabIndex = 82
        '
        'Bt_Ajouter
        '
        Me.Bt_Ajouter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Ajouter.Image = Global.DivX_Manager.My.Resources.Resources.tick1
        Me.Bt_Ajouter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Ajouter.Location = New System.Drawing.Point(340, 102)
        Me.Bt_Ajouter.Name = "Bt_Ajouter"
        Me.Bt_Ajouter.Size = New System.Drawing.Size(98, 23)
        Me.Bt_Ajouter.TabIndex = 90
        Me.Bt_Ajouter.Text = "    Ajouter"
        Me.Bt_Ajouter.UseVisualStyleBackColor = True
        '
        'TB_extension
        '
        Me.TB_extension.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_extension.Location = New System.Drawing.Point(205, 104)
        Me.TB_extension.MaxLength = 100
        Me.TB_extension.Name = "TB_extension"
        Me.TB_extension.Size = New System.Drawing.Size(129, 20)
        Me.TB_extension.TabIndex = 88
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 13)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Ajouter une extension de film autorisée:"
        '
        'LV_ExtensionsAjouter
        '
        Me.LV_ExtensionsAjouter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_ExtensionsAjouter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_ExtensionsAjouter.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LV_ExtensionsAjouter.ContextMenuStrip = Me.CMS_Option
        Me.LV_ExtensionsAjouter.ForeColor = System.Drawing.Color.Black
        Me.LV_ExtensionsAjouter.GridLines = True
        Me.LV_ExtensionsAjouter.LabelWrap = False
        Me.LV_ExtensionsAjouter.Location = New System.Drawing.Point(15, 138)
        Me.LV_ExtensionsAjouter.MultiSelect = False
        Me.LV_ExtensionsAjouter.Name = "LV_ExtensionsAjouter"
        Me.LV_ExtensionsAjouter.ShowItemToolTips = True
        Me.LV_ExtensionsAjouter.Size = New System.Drawing.Size(423, 281)
        Me.LV_ExtensionsAjouter.TabIndex = 87
        Me.LV_ExtensionsAjouter.UseCompatibleStateImageBehavior = False
        Me.LV_ExtensionsAjouter.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Extensions des films scannées par DivX Manager"
        Me.ColumnHeader1.Width = 400
        '
        'CMS_Option
        '
        Me.CMS_Option.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SupprimerCeGenreToolStripMenuItem})
        Me.CMS_Option.Name = "CMS_Option"
        Me.CMS_Option.Size = New System.Drawing.Size(221, 48)
        '
        'SupprimerCeGenreToolStripMenuItem
        '
        Me.SupprimerCeGenreToolStripMenuItem.Image = Global.DivX_Manager.My.Resources.Resources.quitter
        Me.SupprimerCeGenreToolStripMenuItem.Name = "SupprimerCeGenreToolStripMenuItem"
        Me.SupprimerCeGenreToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SupprimerCeGenreToolStripMenuItem.Text = "Supprimer cette extension..."
        '
        'GestionnaireExtensions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(454, 456)
        Me.Controls.Add(Me.Bt_Ajouter)
        Me.Controls.Add(Me.TB_extension)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LV_ExtensionsAjouter)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestionnaireExtensions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestionnaire des extensions"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.CMS_Option.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Bt_Ajouter As System.Windows.Forms.Button
    Friend WithEvents TB_extension As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LV_ExtensionsAjouter As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CMS_Option As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SupprimerCeGenreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
