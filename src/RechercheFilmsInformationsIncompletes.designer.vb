<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercheFilmsInformationsIncompletes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercheFilmsInformationsIncompletes))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RB_FilmsAucuneInformations = New System.Windows.Forms.RadioButton
        Me.RB_FilmsInformationsManquantes = New System.Windows.Forms.RadioButton
        Me.Bt_Rechercher = New System.Windows.Forms.Button
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.P_Info = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(591, 90)
        Me.Panel1.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(123, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(422, 26)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Il peut arriver que DivX Manager n'arrive pas à trouver toutes les informations sur" & _
            " un film." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous pouvez al" & _
            "ors rechercher les films dont certaines informations sont manquantes."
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
        Me.L_TitreFilm.Location = New System.Drawing.Point(122, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(354, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Recherche de films aux informations incomplètes"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.TexteStylo
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Location = New System.Drawing.Point(-29, 11)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(156, 72)
        Me.Panel6.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.warning
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Location = New System.Drawing.Point(85, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(51, 51)
        Me.Panel2.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-6, 156)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(589, 22)
        Me.Panel3.TabIndex = 27
        '
        'RB_FilmsAucuneInformations
        '
        Me.RB_FilmsAucuneInformations.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB_FilmsAucuneInformations.AutoSize = True
        Me.RB_FilmsAucuneInformations.Location = New System.Drawing.Point(15, 101)
        Me.RB_FilmsAucuneInformations.Name = "RB_FilmsAucuneInformations"
        Me.RB_FilmsAucuneInformations.Size = New System.Drawing.Size(330, 17)
        Me.RB_FilmsAucuneInformations.TabIndex = 1
        Me.RB_FilmsAucuneInformations.Text = "Rechercher tous les films n'ayant absolument aucune information"
        Me.RB_FilmsAucuneInformations.UseVisualStyleBackColor = True
        '
        'RB_FilmsInformationsManquantes
        '
        Me.RB_FilmsInformationsManquantes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB_FilmsInformationsManquantes.AutoSize = True
        Me.RB_FilmsInformationsManquantes.Checked = True
        Me.RB_FilmsInformationsManquantes.Location = New System.Drawing.Point(15, 124)
        Me.RB_FilmsInformationsManquantes.Name = "RB_FilmsInformationsManquantes"
        Me.RB_FilmsInformationsManquantes.Size = New System.Drawing.Size(400, 17)
        Me.RB_FilmsInformationsManquantes.TabIndex = 2
        Me.RB_FilmsInformationsManquantes.TabStop = True
        Me.RB_FilmsInformationsManquantes.Text = "Rechercher tous les films ayant au moins une information importante manquante"
        Me.RB_FilmsInformationsManquantes.UseVisualStyleBackColor = True
        '
        'Bt_Rechercher
        '
        Me.Bt_Rechercher.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Rechercher.Image = My.Resources.Resources.tick1
        Me.Bt_Rechercher.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Rechercher.Location = New System.Drawing.Point(467, 121)
        Me.Bt_Rechercher.Name = "Bt_Rechercher"
        Me.Bt_Rechercher.Size = New System.Drawing.Size(92, 23)
        Me.Bt_Rechercher.TabIndex = 3
        Me.Bt_Rechercher.Text = "     Valider"
        Me.Bt_Rechercher.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-7, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(590, 16)
        Me.Panel21.TabIndex = 80
        '
        'P_Info
        '
        Me.P_Info.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P_Info.BackgroundImage = My.Resources.Resources.bulle_info_blue
        Me.P_Info.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Info.Location = New System.Drawing.Point(413, 121)
        Me.P_Info.Name = "P_Info"
        Me.P_Info.Size = New System.Drawing.Size(23, 23)
        Me.P_Info.TabIndex = 85
        '
        'RechercheFilmsInformationsIncompletes
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(576, 177)
        Me.Controls.Add(Me.P_Info)
        Me.Controls.Add(Me.Bt_Rechercher)
        Me.Controls.Add(Me.RB_FilmsInformationsManquantes)
        Me.Controls.Add(Me.RB_FilmsAucuneInformations)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechercheFilmsInformationsIncompletes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche des informations incomplètes"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RB_FilmsAucuneInformations As System.Windows.Forms.RadioButton
    Friend WithEvents RB_FilmsInformationsManquantes As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Rechercher As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents P_Info As System.Windows.Forms.Panel
End Class
