<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionnaireCollections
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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Disques Amovibles", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Disques Optiques", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Disques Réseaux", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Disques Durs", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionnaireCollections))
        Me.LV_Collections = New System.Windows.Forms.ListView
        Me.MCS_Collection = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OuvrirLeDossierDeLaCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifierLeCheminDeCetteCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CollerLesFilmsDansCetteCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DéplacerLesFilmsDansCetteCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FBD_SearchFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PB_Actutalisation = New System.Windows.Forms.ProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.P_Actualise = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.P_EnleverCollection = New System.Windows.Forms.Panel
        Me.P_AjouterCollection = New System.Windows.Forms.Panel
        Me.MCS_Collection.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_Collections
        '
        Me.LV_Collections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_Collections.AutoArrange = False
        Me.LV_Collections.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_Collections.CheckBoxes = True
        Me.LV_Collections.ContextMenuStrip = Me.MCS_Collection
        ListViewGroup1.Header = "Disques Amovibles"
        ListViewGroup1.Name = "LVG_HDD_Externe"
        ListViewGroup2.Header = "Disques Optiques"
        ListViewGroup2.Name = "LVG_HDD_CD"
        ListViewGroup3.Header = "Disques Réseaux"
        ListViewGroup3.Name = "LVG_HDD_Reseaux"
        ListViewGroup4.Header = "Disques Durs"
        ListViewGroup4.Name = "LVG_HDD_interne"
        Me.LV_Collections.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3, ListViewGroup4})
        Me.LV_Collections.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Collections.Location = New System.Drawing.Point(3, 175)
        Me.LV_Collections.MultiSelect = False
        Me.LV_Collections.Name = "LV_Collections"
        Me.LV_Collections.ShowItemToolTips = True
        Me.LV_Collections.Size = New System.Drawing.Size(692, 261)
        Me.LV_Collections.TabIndex = 4
        Me.LV_Collections.UseCompatibleStateImageBehavior = False
        '
        'MCS_Collection
        '
        Me.MCS_Collection.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirLeDossierDeLaCollectionToolStripMenuItem, Me.ModifierLeCheminDeCetteCollectionToolStripMenuItem, Me.ToolStripSeparator1, Me.CollerLesFilmsDansCetteCollectionToolStripMenuItem, Me.DéplacerLesFilmsDansCetteCollectionToolStripMenuItem})
        Me.MCS_Collection.Name = "MCS_Collection"
        Me.MCS_Collection.Size = New System.Drawing.Size(288, 98)
        '
        'OuvrirLeDossierDeLaCollectionToolStripMenuItem
        '
        Me.OuvrirLeDossierDeLaCollectionToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OuvrirLeDossierDeLaCollectionToolStripMenuItem.Image = Global.DivX_Manager.My.Resources.Resources.hdd_interne
        Me.OuvrirLeDossierDeLaCollectionToolStripMenuItem.Name = "OuvrirLeDossierDeLaCollectionToolStripMenuItem"
        Me.OuvrirLeDossierDeLaCollectionToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.OuvrirLeDossierDeLaCollectionToolStripMenuItem.Text = "Ouvrir le dossier de cette collection..."
        '
        'ModifierLeCheminDeCetteCollectionToolStripMenuItem
        '
        Me.ModifierLeCheminDeCetteCollectionToolStripMenuItem.Image = Global.DivX_Manager.My.Resources.Resources.FolderSmall
        Me.ModifierLeCheminDeCetteCollectionToolStripMenuItem.Name = "ModifierLeCheminDeCetteCollectionToolStripMenuItem"
        Me.ModifierLeCheminDeCetteCollectionToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ModifierLeCheminDeCetteCollectionToolStripMenuItem.Text = "Modifier le chemin de cette collection..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(284, 6)
        '
        'CollerLesFilmsDansCetteCollectionToolStripMenuItem
        '
        Me.CollerLesFilmsDansCetteCollectionToolStripMenuItem.Image = Global.DivX_Manager.My.Resources.Resources.Indicator
        Me.CollerLesFilmsDansCetteCollectionToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CollerLesFilmsDansCetteCollectionToolStripMenuItem.Name = "CollerLesFilmsDansCetteCollectionToolStripMenuItem"
        Me.CollerLesFilmsDansCetteCollectionToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CollerLesFilmsDansCetteCollectionToolStripMenuItem.Text = "Coller les films dans cette collection..."
        '
        'DéplacerLesFilmsDansCetteCollectionToolStripMenuItem
        '
        Me.DéplacerLesFilmsDansCetteCollectionToolStripMenuItem.Image = Global.DivX_Manager.My.Resources.Resources.IndicatorRouge
        Me.DéplacerLesFilmsDansCetteCollectionToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DéplacerLesFilmsDansCetteCollectionToolStripMenuItem.Name = "DéplacerLesFilmsDansCetteCollectionToolStripMenuItem"
        Me.DéplacerLesFilmsDansCetteCollectionToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.DéplacerLesFilmsDansCetteCollectionToolStripMenuItem.Text = "Déplacer les films dans cette collection..."
        '
        'FBD_SearchFolder
        '
        Me.FBD_SearchFolder.Description = "Veuillez sélectionner une collection de films"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gray
        Me.Panel6.Location = New System.Drawing.Point(8, 162)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(213, 1)
        Me.Panel6.TabIndex = 83
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.PB_Actutalisation)
        Me.Panel4.Location = New System.Drawing.Point(-3, 437)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(701, 23)
        Me.Panel4.TabIndex = 3
        '
        'PB_Actutalisation
        '
        Me.PB_Actutalisation.Location = New System.Drawing.Point(541, 6)
        Me.PB_Actutalisation.MarqueeAnimationSpeed = 10
        Me.PB_Actutalisation.Name = "PB_Actutalisation"
        Me.PB_Actutalisation.Size = New System.Drawing.Size(150, 11)
        Me.PB_Actutalisation.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.PB_Actutalisation.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(-48, -15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(743, 114)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(194, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Gérez et importez vos collections de films"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(195, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(520, 39)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Film1
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(11, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(187, 83)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.server
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(110, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(57, 62)
        Me.Panel3.TabIndex = 1
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-3, 90)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(701, 16)
        Me.Panel21.TabIndex = 80
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.BouttonFondGris
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Controls.Add(Me.P_Actualise)
        Me.Panel5.Location = New System.Drawing.Point(114, 83)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(107, 84)
        Me.Panel5.TabIndex = 82
        '
        'P_Actualise
        '
        Me.P_Actualise.BackColor = System.Drawing.Color.Transparent
        Me.P_Actualise.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.reboot
        Me.P_Actualise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_Actualise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Actualise.Location = New System.Drawing.Point(40, 47)
        Me.P_Actualise.Name = "P_Actualise"
        Me.P_Actualise.Size = New System.Drawing.Size(30, 26)
        Me.P_Actualise.TabIndex = 10
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.BouttonFondGris
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel11.Controls.Add(Me.P_EnleverCollection)
        Me.Panel11.Controls.Add(Me.P_AjouterCollection)
        Me.Panel11.Location = New System.Drawing.Point(8, 83)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(107, 84)
        Me.Panel11.TabIndex = 81
        '
        'P_EnleverCollection
        '
        Me.P_EnleverCollection.BackColor = System.Drawing.Color.Transparent
        Me.P_EnleverCollection.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.moinsGreen
        Me.P_EnleverCollection.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_EnleverCollection.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_EnleverCollection.Location = New System.Drawing.Point(59, 48)
        Me.P_EnleverCollection.Name = "P_EnleverCollection"
        Me.P_EnleverCollection.Size = New System.Drawing.Size(27, 24)
        Me.P_EnleverCollection.TabIndex = 12
        '
        'P_AjouterCollection
        '
        Me.P_AjouterCollection.BackColor = System.Drawing.Color.Transparent
        Me.P_AjouterCollection.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.plusGreen
        Me.P_AjouterCollection.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_AjouterCollection.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AjouterCollection.Location = New System.Drawing.Point(22, 48)
        Me.P_AjouterCollection.Name = "P_AjouterCollection"
        Me.P_AjouterCollection.Size = New System.Drawing.Size(27, 24)
        Me.P_AjouterCollection.TabIndex = 11
        '
        'GestionnaireCollections
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(694, 459)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LV_Collections)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestionnaireCollections"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Gestionnaire de collections de films"
        Me.MCS_Collection.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LV_Collections As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents FBD_SearchFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents MCS_Collection As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OuvrirLeDossierDeLaCollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CollerLesFilmsDansCetteCollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DéplacerLesFilmsDansCetteCollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifierLeCheminDeCetteCollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PB_Actutalisation As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents P_Actualise As System.Windows.Forms.Panel
    Friend WithEvents P_AjouterCollection As System.Windows.Forms.Panel
    Friend WithEvents P_EnleverCollection As System.Windows.Forms.Panel
End Class
