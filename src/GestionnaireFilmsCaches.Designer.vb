<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionnaireFilmsCaches
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionnaireFilmsCaches))
        Me.LV_Films = New System.Windows.Forms.ListView()
        Me.TB_Search = New System.Windows.Forms.TextBox()
        Me.Bt_ClearRecherche = New System.Windows.Forms.Button()
        Me.P_DisplaySearch = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Bt_Reafficher = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_Films
        '
        Me.LV_Films.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_Films.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_Films.CheckBoxes = True
        Me.LV_Films.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Films.Location = New System.Drawing.Point(3, 136)
        Me.LV_Films.Name = "LV_Films"
        Me.LV_Films.ShowItemToolTips = True
        Me.LV_Films.Size = New System.Drawing.Size(861, 354)
        Me.LV_Films.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_Films.TabIndex = 10
        Me.LV_Films.UseCompatibleStateImageBehavior = False
        '
        'TB_Search
        '
        Me.TB_Search.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Search.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_Search.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_Search.BackColor = System.Drawing.Color.White
        Me.TB_Search.Location = New System.Drawing.Point(39, 103)
        Me.TB_Search.Name = "TB_Search"
        Me.TB_Search.Size = New System.Drawing.Size(304, 20)
        Me.TB_Search.TabIndex = 60
        '
        'Bt_ClearRecherche
        '
        Me.Bt_ClearRecherche.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_ClearRecherche.Image = My.Resources.Resources.quitter_small
        Me.Bt_ClearRecherche.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ClearRecherche.Location = New System.Drawing.Point(348, 101)
        Me.Bt_ClearRecherche.Name = "Bt_ClearRecherche"
        Me.Bt_ClearRecherche.Size = New System.Drawing.Size(24, 23)
        Me.Bt_ClearRecherche.TabIndex = 81
        Me.Bt_ClearRecherche.UseVisualStyleBackColor = True
        '
        'P_DisplaySearch
        '
        Me.P_DisplaySearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_DisplaySearch.BackColor = System.Drawing.Color.Transparent
        Me.P_DisplaySearch.BackgroundImage = My.Resources.Resources.search_xsmall
        Me.P_DisplaySearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_DisplaySearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_DisplaySearch.Location = New System.Drawing.Point(11, 103)
        Me.P_DisplaySearch.Name = "P_DisplaySearch"
        Me.P_DisplaySearch.Size = New System.Drawing.Size(26, 21)
        Me.P_DisplaySearch.TabIndex = 59
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(877, 90)
        Me.Panel1.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.hdd_interne
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(2, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(108, 105)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.loupeBig
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(54, 7)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(52, 46)
        Me.Panel3.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(124, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Gérez vos films cachés"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(125, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(437, 26)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Si vous avez caché certains de vos films dans DivX Manager, ceux-ci se trouveront " & _
            "ici." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cochez ceux que vous voulez réafficher dans DivX Manager, pu" & _
            "is cliquez sur ""Réafficher""."
        '
        'Bt_Reafficher
        '
        Me.Bt_Reafficher.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Reafficher.Image = My.Resources.Resources.tick1
        Me.Bt_Reafficher.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Reafficher.Location = New System.Drawing.Point(702, 101)
        Me.Bt_Reafficher.Name = "Bt_Reafficher"
        Me.Bt_Reafficher.Size = New System.Drawing.Size(150, 23)
        Me.Bt_Reafficher.TabIndex = 11
        Me.Bt_Reafficher.Text = "      Réafficher les films"
        Me.Bt_Reafficher.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-3, 489)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(870, 22)
        Me.Panel4.TabIndex = 9
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-5, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(872, 16)
        Me.Panel21.TabIndex = 80
        '
        'GestionnaireFilmsCaches
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(864, 509)
        Me.Controls.Add(Me.Bt_ClearRecherche)
        Me.Controls.Add(Me.TB_Search)
        Me.Controls.Add(Me.P_DisplaySearch)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Bt_Reafficher)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.LV_Films)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestionnaireFilmsCaches"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestionnaire des films cachés"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LV_Films As System.Windows.Forms.ListView
    Friend WithEvents Bt_Reafficher As System.Windows.Forms.Button
    Friend WithEvents TB_Search As System.Windows.Forms.TextBox
    Friend WithEvents P_DisplaySearch As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Bt_ClearRecherche As System.Windows.Forms.Button
End Class
