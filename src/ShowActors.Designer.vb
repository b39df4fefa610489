<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowActors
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
        Me.P_Actor2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.P_Actor1 = New System.Windows.Forms.Panel
        Me.P_Actor3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.P_Actor2.SuspendLayout()
        Me.P_Actor3.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Actor2
        '
        Me.P_Actor2.BackColor = System.Drawing.Color.White
        Me.P_Actor2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.actor
        Me.P_Actor2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_Actor2.Controls.Add(Me.Panel1)
        Me.P_Actor2.Location = New System.Drawing.Point(148, -1)
        Me.P_Actor2.Name = "P_Actor2"
        Me.P_Actor2.Size = New System.Drawing.Size(153, 146)
        Me.P_Actor2.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombreverticalbig
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Location = New System.Drawing.Point(-1, -6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(17, 159)
        Me.Panel1.TabIndex = 0
        '
        'P_Actor1
        '
        Me.P_Actor1.BackColor = System.Drawing.Color.White
        Me.P_Actor1.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.actor
        Me.P_Actor1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_Actor1.Location = New System.Drawing.Point(-1, -1)
        Me.P_Actor1.Name = "P_Actor1"
        Me.P_Actor1.Size = New System.Drawing.Size(153, 146)
        Me.P_Actor1.TabIndex = 2
        '
        'P_Actor3
        '
        Me.P_Actor3.BackColor = System.Drawing.Color.White
        Me.P_Actor3.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.actor
        Me.P_Actor3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_Actor3.Controls.Add(Me.Panel2)
        Me.P_Actor3.Location = New System.Drawing.Point(297, -1)
        Me.P_Actor3.Name = "P_Actor3"
        Me.P_Actor3.Size = New System.Drawing.Size(154, 146)
        Me.P_Actor3.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = Global.DivX_Manager.My.Resources.Resources.ombreverticalbig
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Location = New System.Drawing.Point(-1, -6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(17, 159)
        Me.Panel2.TabIndex = 1
        '
        'ShowActors
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(450, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.P_Actor1)
        Me.Controls.Add(Me.P_Actor2)
        Me.Controls.Add(Me.P_Actor3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ShowActors"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "ShowActors"
        Me.P_Actor2.ResumeLayout(False)
        Me.P_Actor3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P_Actor2 As System.Windows.Forms.Panel
    Friend WithEvents P_Actor1 As System.Windows.Forms.Panel
    Friend WithEvents P_Actor3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
