<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizardNewFilmsImported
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizardNewFilmsImported))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L_NbNewFilmsImported = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.CB_SearchInformations = New System.Windows.Forms.CheckBox
        Me.Bt_Valider = New System.Windows.Forms.Button
        Me.CB_RenameFilms = New System.Windows.Forms.CheckBox
        Me.CB_OrganiserFilms = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.L_NbNewFilmsImported)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(510, 90)
        Me.Panel1.TabIndex = 53
        '
        'L_NbNewFilmsImported
        '
        Me.L_NbNewFilmsImported.AutoSize = True
        Me.L_NbNewFilmsImported.BackColor = System.Drawing.Color.Transparent
        Me.L_NbNewFilmsImported.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NbNewFilmsImported.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_NbNewFilmsImported.Location = New System.Drawing.Point(110, 14)
        Me.L_NbNewFilmsImported.Name = "L_NbNewFilmsImported"
        Me.L_NbNewFilmsImported.Size = New System.Drawing.Size(245, 20)
        Me.L_NbNewFilmsImported.TabIndex = 5
        Me.L_NbNewFilmsImported.Text = "0 nouveaux films ont été importés"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(111, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(307, 26)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "DivX Manager a trouvé de nouveaux films dans vos collections." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Choisissez les actions q" & _
            "ue vous souhaitez faire sur ces films."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.video
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(20, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(83, 70)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.plusGreen
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(46, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(40, 27)
        Me.Panel3.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(-8, 238)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(511, 23)
        Me.Panel4.TabIndex = 54
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(12, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(198, 20)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "Que souhaitez-vous faire ?"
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
        Me.Panel21.Size = New System.Drawing.Size(511, 16)
        Me.Panel21.TabIndex = 102
        '
        'CB_SearchInformations
        '
        Me.CB_SearchInformations.AutoSize = True
        Me.CB_SearchInformations.Location = New System.Drawing.Point(57, 144)
        Me.CB_SearchInformations.Name = "CB_SearchInformations"
        Me.CB_SearchInformations.Size = New System.Drawing.Size(35, 17)
        Me.CB_SearchInformations.TabIndex = 0
        Me.CB_SearchInformations.Text = "..."
        Me.CB_SearchInformations.UseVisualStyleBackColor = True
        '
        'Bt_Valider
        '
        Me.Bt_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Valider.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.tick1
        Me.Bt_Valider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Bt_Valider.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Valider.Location = New System.Drawing.Point(452, 101)
        Me.Bt_Valider.Name = "Bt_Valider"
        Me.Bt_Valider.Size = New System.Drawing.Size(32, 32)
        Me.Bt_Valider.TabIndex = 104
        Me.Bt_Valider.UseVisualStyleBackColor = True
        '
        'CB_RenameFilms
        '
        Me.CB_RenameFilms.AutoSize = True
        Me.CB_RenameFilms.Location = New System.Drawing.Point(57, 172)
        Me.CB_RenameFilms.Name = "CB_RenameFilms"
        Me.CB_RenameFilms.Size = New System.Drawing.Size(38, 17)
        Me.CB_RenameFilms.TabIndex = 1
        Me.CB_RenameFilms.Text = "...."
        Me.CB_RenameFilms.UseVisualStyleBackColor = True
        '
        'CB_OrganiserFilms
        '
        Me.CB_OrganiserFilms.AutoSize = True
        Me.CB_OrganiserFilms.Location = New System.Drawing.Point(57, 201)
        Me.CB_OrganiserFilms.Name = "CB_OrganiserFilms"
        Me.CB_OrganiserFilms.Size = New System.Drawing.Size(41, 17)
        Me.CB_OrganiserFilms.TabIndex = 2
        Me.CB_OrganiserFilms.Text = "....."
        Me.CB_OrganiserFilms.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.search_xsmall
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel5.Location = New System.Drawing.Point(31, 143)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(18, 16)
        Me.Panel5.TabIndex = 105
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.realisateur_small_color
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(32, 170)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(18, 19)
        Me.Panel6.TabIndex = 106
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.treeview_folder
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(32, 199)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(18, 19)
        Me.Panel7.TabIndex = 107
        '
        'WizardNewFilmsImported
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(496, 260)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.CB_OrganiserFilms)
        Me.Controls.Add(Me.CB_RenameFilms)
        Me.Controls.Add(Me.Bt_Valider)
        Me.Controls.Add(Me.CB_SearchInformations)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WizardNewFilmsImported"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouveaux films importés"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_NbNewFilmsImported As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CB_SearchInformations As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_Valider As System.Windows.Forms.Button
    Friend WithEvents CB_RenameFilms As System.Windows.Forms.CheckBox
    Friend WithEvents CB_OrganiserFilms As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
End Class
