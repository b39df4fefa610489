<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechercheManuelleInformations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechercheManuelleInformations))
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Bt_Termine = New System.Windows.Forms.Button
        Me.L_Synopsis = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PB_Etat = New System.Windows.Forms.ProgressBar
        Me.WB_ChercheManuel = New System.Windows.Forms.WebBrowser
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.P_PageSuivante = New System.Windows.Forms.Panel
        Me.P_PagePrecedente = New System.Windows.Forms.Panel
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.Bt_Termine)
        Me.Panel6.Controls.Add(Me.L_Synopsis)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Panel3)
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1004, 86)
        Me.Panel6.TabIndex = 48
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(142, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(17, 16)
        Me.Panel2.TabIndex = 39
        '
        'Bt_Termine
        '
        Me.Bt_Termine.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Termine.Image = My.Resources.Resources.tick1
        Me.Bt_Termine.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Termine.Location = New System.Drawing.Point(904, 55)
        Me.Bt_Termine.Name = "Bt_Termine"
        Me.Bt_Termine.Size = New System.Drawing.Size(88, 23)
        Me.Bt_Termine.TabIndex = 44
        Me.Bt_Termine.Text = "    Terminé"
        Me.Bt_Termine.UseVisualStyleBackColor = True
        '
        'L_Synopsis
        '
        Me.L_Synopsis.AutoSize = True
        Me.L_Synopsis.BackColor = System.Drawing.Color.Transparent
        Me.L_Synopsis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Synopsis.Location = New System.Drawing.Point(155, 13)
        Me.L_Synopsis.Name = "L_Synopsis"
        Me.L_Synopsis.Size = New System.Drawing.Size(467, 13)
        Me.L_Synopsis.TabIndex = 38
        Me.L_Synopsis.Text = "1- Dans la barre de recherche du site AlloCine, saisissez ou modifiez le nom de vo" & _
            "tre film si besoin."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(155, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(630, 13)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "3- Une fois que vous êtes sur la page de votre film et que vous voyez sa jaquette " & _
            "et/ou son synopsis, cliquez sur le boutton Terminé."
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(142, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(17, 16)
        Me.Panel3.TabIndex = 41
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.Boutton
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel4.Location = New System.Drawing.Point(142, 59)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(17, 16)
        Me.Panel4.TabIndex = 43
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(155, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(474, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "2- Une fois la recherche effectuée, cliquez sur le bon film dans la liste des rés" & _
            "ultats de la recherche."
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.Earth
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Location = New System.Drawing.Point(8, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(141, 81)
        Me.Panel5.TabIndex = 46
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.loupeBig
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel8.Location = New System.Drawing.Point(46, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(79, 75)
        Me.Panel8.TabIndex = 47
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.PB_Etat)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 530)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 22)
        Me.Panel1.TabIndex = 49
        '
        'PB_Etat
        '
        Me.PB_Etat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB_Etat.Location = New System.Drawing.Point(838, 6)
        Me.PB_Etat.Name = "PB_Etat"
        Me.PB_Etat.Size = New System.Drawing.Size(157, 9)
        Me.PB_Etat.TabIndex = 46
        Me.PB_Etat.Visible = False
        '
        'WB_ChercheManuel
        '
        Me.WB_ChercheManuel.AllowWebBrowserDrop = False
        Me.WB_ChercheManuel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WB_ChercheManuel.Location = New System.Drawing.Point(0, 115)
        Me.WB_ChercheManuel.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB_ChercheManuel.Name = "WB_ChercheManuel"
        Me.WB_ChercheManuel.ScriptErrorsSuppressed = True
        Me.WB_ChercheManuel.Size = New System.Drawing.Size(1004, 415)
        Me.WB_ChercheManuel.TabIndex = 50
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.P_PageSuivante)
        Me.Panel7.Controls.Add(Me.P_PagePrecedente)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 86)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1004, 29)
        Me.Panel7.TabIndex = 51
        '
        'P_PageSuivante
        '
        Me.P_PageSuivante.BackColor = System.Drawing.Color.Transparent
        Me.P_PageSuivante.BackgroundImage = My.Resources.Resources.Fleche
        Me.P_PageSuivante.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_PageSuivante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_PageSuivante.Location = New System.Drawing.Point(54, 2)
        Me.P_PageSuivante.Name = "P_PageSuivante"
        Me.P_PageSuivante.Size = New System.Drawing.Size(26, 24)
        Me.P_PageSuivante.TabIndex = 48
        '
        'P_PagePrecedente
        '
        Me.P_PagePrecedente.BackColor = System.Drawing.Color.Transparent
        Me.P_PagePrecedente.BackgroundImage = My.Resources.Resources.Fleche2
        Me.P_PagePrecedente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_PagePrecedente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_PagePrecedente.Location = New System.Drawing.Point(10, 2)
        Me.P_PagePrecedente.Name = "P_PagePrecedente"
        Me.P_PagePrecedente.Size = New System.Drawing.Size(26, 24)
        Me.P_PagePrecedente.TabIndex = 47
        '
        'RechercheManuelleInformations
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1004, 552)
        Me.Controls.Add(Me.WB_ChercheManuel)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechercheManuelleInformations"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche manuelle d'informations"
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Bt_Termine As System.Windows.Forms.Button
    Friend WithEvents L_Synopsis As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PB_Etat As System.Windows.Forms.ProgressBar
    Friend WithEvents WB_ChercheManuel As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents P_PagePrecedente As System.Windows.Forms.Panel
    Friend WithEvents P_PageSuivante As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
End Class
