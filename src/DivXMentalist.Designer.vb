<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DivXMentalist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DivXMentalist))
        Me.P_SearchInProgress = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.LV_FilmsPourcentage = New System.Windows.Forms.ListView
        Me.PourcentageProfilFilm = New System.Windows.Forms.ColumnHeader
        Me.NomFilm = New System.Windows.Forms.ColumnHeader
        Me.ElementCorrespondant = New System.Windows.Forms.ColumnHeader
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.P_SearchInProgress.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_SearchInProgress
        '
        Me.P_SearchInProgress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_SearchInProgress.Controls.Add(Me.Label1)
        Me.P_SearchInProgress.Controls.Add(Me.ProgressBar1)
        Me.P_SearchInProgress.Location = New System.Drawing.Point(12, 115)
        Me.P_SearchInProgress.Name = "P_SearchInProgress"
        Me.P_SearchInProgress.Size = New System.Drawing.Size(659, 307)
        Me.P_SearchInProgress.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(621, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "DivX Mentalist cherche à connaitre vos goûts"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(139, 51)
        Me.ProgressBar1.MarqueeAnimationSpeed = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(379, 13)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 5
        '
        'LV_FilmsPourcentage
        '
        Me.LV_FilmsPourcentage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_FilmsPourcentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV_FilmsPourcentage.CheckBoxes = True
        Me.LV_FilmsPourcentage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PourcentageProfilFilm, Me.NomFilm, Me.ElementCorrespondant})
        Me.LV_FilmsPourcentage.ForeColor = System.Drawing.Color.SteelBlue
        Me.LV_FilmsPourcentage.GridLines = True
        Me.LV_FilmsPourcentage.HideSelection = False
        Me.LV_FilmsPourcentage.LabelWrap = False
        Me.LV_FilmsPourcentage.Location = New System.Drawing.Point(15, 117)
        Me.LV_FilmsPourcentage.Name = "LV_FilmsPourcentage"
        Me.LV_FilmsPourcentage.Size = New System.Drawing.Size(652, 305)
        Me.LV_FilmsPourcentage.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.LV_FilmsPourcentage.TabIndex = 55
        Me.LV_FilmsPourcentage.UseCompatibleStateImageBehavior = False
        Me.LV_FilmsPourcentage.View = System.Windows.Forms.View.Details
        '
        'PourcentageProfilFilm
        '
        Me.PourcentageProfilFilm.Text = "Vous plaira à"
        Me.PourcentageProfilFilm.Width = 78
        '
        'NomFilm
        '
        Me.NomFilm.Text = "Nom du film"
        Me.NomFilm.Width = 246
        '
        'ElementCorrespondant
        '
        Me.ElementCorrespondant.Text = "Points de correspondances avec votre profil"
        Me.ElementCorrespondant.Width = 310
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-5, 435)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(693, 23)
        Me.Panel3.TabIndex = 30
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 102)
        Me.Panel1.TabIndex = 28
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.chapeau
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(20, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 100)
        Me.Panel2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(125, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(547, 39)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = resources.GetString("Label2.Text")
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
        Me.L_TitreFilm.Location = New System.Drawing.Point(124, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(110, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "DivX Mentalist"
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 88)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(697, 16)
        Me.Panel21.TabIndex = 80
        '
        'DivXMentalist
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(683, 457)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.P_SearchInProgress)
        Me.Controls.Add(Me.LV_FilmsPourcentage)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DivXMentalist"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DivX Mentalist"
        Me.P_SearchInProgress.ResumeLayout(False)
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
    Friend WithEvents LV_FilmsPourcentage As System.Windows.Forms.ListView
    Friend WithEvents PourcentageProfilFilm As System.Windows.Forms.ColumnHeader
    Friend WithEvents NomFilm As System.Windows.Forms.ColumnHeader
    Friend WithEvents ElementCorrespondant As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
End Class
