<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformationRapideFilm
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
        Me.P_AfficheFilm = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.P_EtatLecture = New System.Windows.Forms.Panel
        Me.P_ImageNoSynopsis = New System.Windows.Forms.Panel
        Me.L_Synopsis = New System.Windows.Forms.Label
        Me.P_Note5 = New System.Windows.Forms.Panel
        Me.P_Note4 = New System.Windows.Forms.Panel
        Me.P_Note3 = New System.Windows.Forms.Panel
        Me.P_Note2 = New System.Windows.Forms.Panel
        Me.P_Note1 = New System.Windows.Forms.Panel
        Me.P_JaquetteInfoRapideFilm = New System.Windows.Forms.Panel
        Me.P_PG = New System.Windows.Forms.Panel
        Me.BW_CloseWhenMouseMoves = New System.ComponentModel.BackgroundWorker
        Me.P_AfficheFilm.SuspendLayout()
        Me.P_JaquetteInfoRapideFilm.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_AfficheFilm
        '
        Me.P_AfficheFilm.BackColor = System.Drawing.Color.Transparent
        Me.P_AfficheFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_AfficheFilm.Controls.Add(Me.Panel1)
        Me.P_AfficheFilm.Controls.Add(Me.P_EtatLecture)
        Me.P_AfficheFilm.Controls.Add(Me.P_ImageNoSynopsis)
        Me.P_AfficheFilm.Controls.Add(Me.L_Synopsis)
        Me.P_AfficheFilm.Controls.Add(Me.P_Note5)
        Me.P_AfficheFilm.Controls.Add(Me.P_Note4)
        Me.P_AfficheFilm.Controls.Add(Me.P_Note3)
        Me.P_AfficheFilm.Controls.Add(Me.P_Note2)
        Me.P_AfficheFilm.Controls.Add(Me.P_Note1)
        Me.P_AfficheFilm.Controls.Add(Me.P_JaquetteInfoRapideFilm)
        Me.P_AfficheFilm.Location = New System.Drawing.Point(-4, -49)
        Me.P_AfficheFilm.Name = "P_AfficheFilm"
        Me.P_AfficheFilm.Size = New System.Drawing.Size(579, 758)
        Me.P_AfficheFilm.TabIndex = 34
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.Location = New System.Drawing.Point(36, 219)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 11)
        Me.Panel1.TabIndex = 75
        '
        'P_EtatLecture
        '
        Me.P_EtatLecture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_EtatLecture.BackgroundImage = My.Resources.Resources.BouttonGray
        Me.P_EtatLecture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_EtatLecture.Location = New System.Drawing.Point(12, 214)
        Me.P_EtatLecture.Name = "P_EtatLecture"
        Me.P_EtatLecture.Size = New System.Drawing.Size(22, 23)
        Me.P_EtatLecture.TabIndex = 74
        '
        'P_ImageNoSynopsis
        '
        Me.P_ImageNoSynopsis.BackgroundImage = My.Resources.Resources.EditText
        Me.P_ImageNoSynopsis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_ImageNoSynopsis.Location = New System.Drawing.Point(205, 77)
        Me.P_ImageNoSynopsis.Name = "P_ImageNoSynopsis"
        Me.P_ImageNoSynopsis.Size = New System.Drawing.Size(128, 128)
        Me.P_ImageNoSynopsis.TabIndex = 35
        Me.P_ImageNoSynopsis.Visible = False
        '
        'L_Synopsis
        '
        Me.L_Synopsis.AutoEllipsis = True
        Me.L_Synopsis.BackColor = System.Drawing.Color.Transparent
        Me.L_Synopsis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Synopsis.Location = New System.Drawing.Point(179, 56)
        Me.L_Synopsis.Name = "L_Synopsis"
        Me.L_Synopsis.Size = New System.Drawing.Size(385, 172)
        Me.L_Synopsis.TabIndex = 34
        Me.L_Synopsis.Text = "..."
        '
        'P_Note5
        '
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note5.Location = New System.Drawing.Point(145, 213)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 33
        '
        'P_Note4
        '
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note4.Location = New System.Drawing.Point(119, 213)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 32
        '
        'P_Note3
        '
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note3.Location = New System.Drawing.Point(93, 213)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 31
        '
        'P_Note2
        '
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note2.Location = New System.Drawing.Point(67, 213)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 30
        '
        'P_Note1
        '
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_Note1.Location = New System.Drawing.Point(41, 213)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 29
        '
        'P_JaquetteInfoRapideFilm
        '
        Me.P_JaquetteInfoRapideFilm.BackColor = System.Drawing.Color.Transparent
        Me.P_JaquetteInfoRapideFilm.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_JaquetteInfoRapideFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_JaquetteInfoRapideFilm.Controls.Add(Me.P_PG)
        Me.P_JaquetteInfoRapideFilm.Location = New System.Drawing.Point(12, 56)
        Me.P_JaquetteInfoRapideFilm.Name = "P_JaquetteInfoRapideFilm"
        Me.P_JaquetteInfoRapideFilm.Size = New System.Drawing.Size(157, 162)
        Me.P_JaquetteInfoRapideFilm.TabIndex = 28
        '
        'P_PG
        '
        Me.P_PG.BackgroundImage = My.Resources.Resources.PG_10
        Me.P_PG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_PG.Location = New System.Drawing.Point(107, 117)
        Me.P_PG.Name = "P_PG"
        Me.P_PG.Size = New System.Drawing.Size(20, 20)
        Me.P_PG.TabIndex = 48
        '
        'BW_CloseWhenMouseMoves
        '
        '
        'InformationRapideFilm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(569, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.P_AfficheFilm)
        Me.DoubleBuffered = True
        Me.Name = "InformationRapideFilm"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.P_AfficheFilm.ResumeLayout(False)
        Me.P_JaquetteInfoRapideFilm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P_AfficheFilm As System.Windows.Forms.Panel
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    Friend WithEvents P_JaquetteInfoRapideFilm As System.Windows.Forms.Panel
    Friend WithEvents P_PG As System.Windows.Forms.Panel
    Friend WithEvents L_Synopsis As System.Windows.Forms.Label
    Friend WithEvents BW_CloseWhenMouseMoves As System.ComponentModel.BackgroundWorker
    Friend WithEvents P_ImageNoSynopsis As System.Windows.Forms.Panel
    Friend WithEvents P_EtatLecture As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
