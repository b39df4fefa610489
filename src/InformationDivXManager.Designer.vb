<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformationDivXManager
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L_NbCollectionsAfficher = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.L_NbCollectionUnavailable = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.L_NbFilmsTrouve = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.L_NbFilmsAffiche = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.L_NbFilmSelectionne = New System.Windows.Forms.Label
        Me.P_SearchInProgress = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.P_SearchInProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.hdd_interne
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Location = New System.Drawing.Point(5, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 52)
        Me.Panel1.TabIndex = 0
        '
        'L_NbCollectionsAfficher
        '
        Me.L_NbCollectionsAfficher.AutoSize = True
        Me.L_NbCollectionsAfficher.BackColor = System.Drawing.Color.Transparent
        Me.L_NbCollectionsAfficher.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NbCollectionsAfficher.Location = New System.Drawing.Point(110, 17)
        Me.L_NbCollectionsAfficher.Name = "L_NbCollectionsAfficher"
        Me.L_NbCollectionsAfficher.Size = New System.Drawing.Size(164, 13)
        Me.L_NbCollectionsAfficher.TabIndex = 15
        Me.L_NbCollectionsAfficher.Text = "Nombre de collections affichées: "
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Location = New System.Drawing.Point(92, 14)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(18, 19)
        Me.Panel3.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(110, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Nombre de collections indisponibles: "
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(92, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(18, 19)
        Me.Panel2.TabIndex = 18
        '
        'L_NbCollectionUnavailable
        '
        Me.L_NbCollectionUnavailable.AutoSize = True
        Me.L_NbCollectionUnavailable.BackColor = System.Drawing.Color.Transparent
        Me.L_NbCollectionUnavailable.Location = New System.Drawing.Point(285, 42)
        Me.L_NbCollectionUnavailable.Name = "L_NbCollectionUnavailable"
        Me.L_NbCollectionUnavailable.Size = New System.Drawing.Size(16, 13)
        Me.L_NbCollectionUnavailable.TabIndex = 19
        Me.L_NbCollectionUnavailable.Text = "..."
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.video
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Location = New System.Drawing.Point(21, 81)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(65, 62)
        Me.Panel4.TabIndex = 21
        '
        'L_NbFilmsTrouve
        '
        Me.L_NbFilmsTrouve.AutoSize = True
        Me.L_NbFilmsTrouve.BackColor = System.Drawing.Color.Transparent
        Me.L_NbFilmsTrouve.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NbFilmsTrouve.Location = New System.Drawing.Point(110, 78)
        Me.L_NbFilmsTrouve.Name = "L_NbFilmsTrouve"
        Me.L_NbFilmsTrouve.Size = New System.Drawing.Size(16, 13)
        Me.L_NbFilmsTrouve.TabIndex = 22
        Me.L_NbFilmsTrouve.Text = "..."
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Location = New System.Drawing.Point(92, 75)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(18, 19)
        Me.Panel5.TabIndex = 23
        '
        'L_NbFilmsAffiche
        '
        Me.L_NbFilmsAffiche.AutoSize = True
        Me.L_NbFilmsAffiche.BackColor = System.Drawing.Color.Transparent
        Me.L_NbFilmsAffiche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_NbFilmsAffiche.Location = New System.Drawing.Point(110, 103)
        Me.L_NbFilmsAffiche.Name = "L_NbFilmsAffiche"
        Me.L_NbFilmsAffiche.Size = New System.Drawing.Size(16, 13)
        Me.L_NbFilmsAffiche.TabIndex = 24
        Me.L_NbFilmsAffiche.Text = "..."
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Location = New System.Drawing.Point(92, 100)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(18, 19)
        Me.Panel6.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(110, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Nombre de films sélectionnés:"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.Boutton
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Location = New System.Drawing.Point(92, 125)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(18, 19)
        Me.Panel7.TabIndex = 27
        '
        'L_NbFilmSelectionne
        '
        Me.L_NbFilmSelectionne.AutoSize = True
        Me.L_NbFilmSelectionne.BackColor = System.Drawing.Color.Transparent
        Me.L_NbFilmSelectionne.ForeColor = System.Drawing.Color.Green
        Me.L_NbFilmSelectionne.Location = New System.Drawing.Point(254, 128)
        Me.L_NbFilmSelectionne.Name = "L_NbFilmSelectionne"
        Me.L_NbFilmSelectionne.Size = New System.Drawing.Size(16, 13)
        Me.L_NbFilmSelectionne.TabIndex = 28
        Me.L_NbFilmSelectionne.Text = "..."
        '
        'P_SearchInProgress
        '
        Me.P_SearchInProgress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_SearchInProgress.BackColor = System.Drawing.Color.Transparent
        Me.P_SearchInProgress.Controls.Add(Me.Label3)
        Me.P_SearchInProgress.Controls.Add(Me.ProgressBar1)
        Me.P_SearchInProgress.Location = New System.Drawing.Point(4, 4)
        Me.P_SearchInProgress.Name = "P_SearchInProgress"
        Me.P_SearchInProgress.Size = New System.Drawing.Size(359, 148)
        Me.P_SearchInProgress.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(-2, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(361, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Actualisation en cours"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(37, 79)
        Me.ProgressBar1.MarqueeAnimationSpeed = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(282, 13)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 5
        '
        'InformationDivXManager
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.fond_dialog
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(366, 156)
        Me.ControlBox = False
        Me.Controls.Add(Me.P_SearchInProgress)
        Me.Controls.Add(Me.L_NbFilmSelectionne)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.L_NbFilmsAffiche)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.L_NbFilmsTrouve)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.L_NbCollectionUnavailable)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.L_NbCollectionsAfficher)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InformationDivXManager"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.P_SearchInProgress.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents L_NbCollectionsAfficher As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_NbCollectionUnavailable As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents L_NbFilmsTrouve As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents L_NbFilmsAffiche As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents L_NbFilmSelectionne As System.Windows.Forms.Label
    Friend WithEvents P_SearchInProgress As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
