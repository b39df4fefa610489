<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformationDisque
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
        Me.P_Actualisation = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.P_CollectionIndisponible = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.P_InfoDisque = New System.Windows.Forms.Panel()
        Me.L_InfosNbFilmsEspaceRestant = New System.Windows.Forms.Label()
        Me.P_Disque = New System.Windows.Forms.Panel()
        Me.L_NomDD = New System.Windows.Forms.Label()
        Me.L_EspaceLibre = New System.Windows.Forms.Label()
        Me.PB_EspaceUtiliser = New System.Windows.Forms.ProgressBar()
        Me.P_ContainerInfo = New System.Windows.Forms.Panel()
        Me.P_Actualisation.SuspendLayout()
        Me.P_CollectionIndisponible.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.P_InfoDisque.SuspendLayout()
        Me.P_ContainerInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Actualisation
        '
        Me.P_Actualisation.BackColor = System.Drawing.Color.White
        Me.P_Actualisation.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.P_Actualisation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Actualisation.Controls.Add(Me.Label1)
        Me.P_Actualisation.Controls.Add(Me.ProgressBar1)
        Me.P_Actualisation.Location = New System.Drawing.Point(0, 0)
        Me.P_Actualisation.Name = "P_Actualisation"
        Me.P_Actualisation.Size = New System.Drawing.Size(399, 112)
        Me.P_Actualisation.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(83, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Recherche des informations en cours..."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(32, 61)
        Me.ProgressBar1.MarqueeAnimationSpeed = 3
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(336, 13)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 3
        '
        'P_CollectionIndisponible
        '
        Me.P_CollectionIndisponible.BackColor = System.Drawing.Color.White
        Me.P_CollectionIndisponible.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.P_CollectionIndisponible.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_CollectionIndisponible.Controls.Add(Me.Label3)
        Me.P_CollectionIndisponible.Controls.Add(Me.Label2)
        Me.P_CollectionIndisponible.Controls.Add(Me.Panel4)
        Me.P_CollectionIndisponible.Location = New System.Drawing.Point(0, 111)
        Me.P_CollectionIndisponible.Name = "P_CollectionIndisponible"
        Me.P_CollectionIndisponible.Size = New System.Drawing.Size(399, 112)
        Me.P_CollectionIndisponible.TabIndex = 65
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(126, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 32)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Est-elle connectée ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vérifiez égalemen" & _
            "t votre réseau."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(125, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Collection indisponible"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.hdd_externe
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Location = New System.Drawing.Point(15, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(116, 59)
        Me.Panel4.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.quitter
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Location = New System.Drawing.Point(64, 25)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(32, 32)
        Me.Panel5.TabIndex = 0
        '
        'P_InfoDisque
        '
        Me.P_InfoDisque.BackColor = System.Drawing.Color.White
        Me.P_InfoDisque.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.P_InfoDisque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_InfoDisque.Controls.Add(Me.L_InfosNbFilmsEspaceRestant)
        Me.P_InfoDisque.Controls.Add(Me.P_Disque)
        Me.P_InfoDisque.Controls.Add(Me.L_NomDD)
        Me.P_InfoDisque.Controls.Add(Me.L_EspaceLibre)
        Me.P_InfoDisque.Controls.Add(Me.PB_EspaceUtiliser)
        Me.P_InfoDisque.Location = New System.Drawing.Point(0, 222)
        Me.P_InfoDisque.Name = "P_InfoDisque"
        Me.P_InfoDisque.Size = New System.Drawing.Size(399, 112)
        Me.P_InfoDisque.TabIndex = 66
        '
        'L_InfosNbFilmsEspaceRestant
        '
        Me.L_InfosNbFilmsEspaceRestant.AutoEllipsis = True
        Me.L_InfosNbFilmsEspaceRestant.AutoSize = True
        Me.L_InfosNbFilmsEspaceRestant.BackColor = System.Drawing.Color.Transparent
        Me.L_InfosNbFilmsEspaceRestant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_InfosNbFilmsEspaceRestant.Location = New System.Drawing.Point(104, 80)
        Me.L_InfosNbFilmsEspaceRestant.Name = "L_InfosNbFilmsEspaceRestant"
        Me.L_InfosNbFilmsEspaceRestant.Size = New System.Drawing.Size(230, 13)
        Me.L_InfosNbFilmsEspaceRestant.TabIndex = 66
        Me.L_InfosNbFilmsEspaceRestant.Text = "Encore assez d'espace pour environ xxxxx films"
        '
        'P_Disque
        '
        Me.P_Disque.BackColor = System.Drawing.Color.Transparent
        Me.P_Disque.BackgroundImage = My.Resources.Resources.hdd_cd
        Me.P_Disque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_Disque.Location = New System.Drawing.Point(15, 19)
        Me.P_Disque.Name = "P_Disque"
        Me.P_Disque.Size = New System.Drawing.Size(83, 53)
        Me.P_Disque.TabIndex = 62
        '
        'L_NomDD
        '
        Me.L_NomDD.AutoEllipsis = True
        Me.L_NomDD.AutoSize = True
        Me.L_NomDD.BackColor = System.Drawing.Color.Transparent
        Me.L_NomDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NomDD.ForeColor = System.Drawing.Color.Black
        Me.L_NomDD.Location = New System.Drawing.Point(104, 19)
        Me.L_NomDD.Name = "L_NomDD"
        Me.L_NomDD.Size = New System.Drawing.Size(89, 18)
        Me.L_NomDD.TabIndex = 64
        Me.L_NomDD.Text = "Inspiron (C:)"
        '
        'L_EspaceLibre
        '
        Me.L_EspaceLibre.AutoEllipsis = True
        Me.L_EspaceLibre.AutoSize = True
        Me.L_EspaceLibre.BackColor = System.Drawing.Color.Transparent
        Me.L_EspaceLibre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_EspaceLibre.Location = New System.Drawing.Point(104, 61)
        Me.L_EspaceLibre.Name = "L_EspaceLibre"
        Me.L_EspaceLibre.Size = New System.Drawing.Size(124, 13)
        Me.L_EspaceLibre.TabIndex = 65
        Me.L_EspaceLibre.Text = "100 Go libres sur 200 Go"
        '
        'PB_EspaceUtiliser
        '
        Me.PB_EspaceUtiliser.Location = New System.Drawing.Point(107, 41)
        Me.PB_EspaceUtiliser.Name = "PB_EspaceUtiliser"
        Me.PB_EspaceUtiliser.Size = New System.Drawing.Size(272, 13)
        Me.PB_EspaceUtiliser.TabIndex = 63
        '
        'P_ContainerInfo
        '
        Me.P_ContainerInfo.Controls.Add(Me.P_Actualisation)
        Me.P_ContainerInfo.Controls.Add(Me.P_InfoDisque)
        Me.P_ContainerInfo.Controls.Add(Me.P_CollectionIndisponible)
        Me.P_ContainerInfo.Location = New System.Drawing.Point(0, 0)
        Me.P_ContainerInfo.Name = "P_ContainerInfo"
        Me.P_ContainerInfo.Size = New System.Drawing.Size(399, 334)
        Me.P_ContainerInfo.TabIndex = 67
        '
        'InformationDisque
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(399, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.P_ContainerInfo)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InformationDisque"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.P_Actualisation.ResumeLayout(False)
        Me.P_Actualisation.PerformLayout()
        Me.P_CollectionIndisponible.ResumeLayout(False)
        Me.P_CollectionIndisponible.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.P_InfoDisque.ResumeLayout(False)
        Me.P_InfoDisque.PerformLayout()
        Me.P_ContainerInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P_Actualisation As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents P_CollectionIndisponible As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents P_InfoDisque As System.Windows.Forms.Panel
    Friend WithEvents P_Disque As System.Windows.Forms.Panel
    Friend WithEvents L_NomDD As System.Windows.Forms.Label
    Friend WithEvents L_EspaceLibre As System.Windows.Forms.Label
    Friend WithEvents PB_EspaceUtiliser As System.Windows.Forms.ProgressBar
    Friend WithEvents L_InfosNbFilmsEspaceRestant As System.Windows.Forms.Label
    Friend WithEvents P_ContainerInfo As System.Windows.Forms.Panel
End Class
