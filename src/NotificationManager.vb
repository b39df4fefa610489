''' <summary>
''' Shows a message in a small form placed 10 pixels in from the right and bottom of the primary
''' screen's working area, fading it in when shown and out when closing. The size captured at Load
''' is restored whenever the form is repositioned, so a user resize snaps back.
''' </summary>
Public Class NotificationManager
    Dim defaultWindowSize As Size

    Private Sub NotificationManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        defaultWindowSize = Me.Size
    End Sub
    Private Sub AutoSizeMe()
        ' Restores the Load size before placing the form, e.g. a 1920-wide work area and a
        ' 300-wide form give Left = 1610.
        Me.Size = defaultWindowSize

        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width) - Me.Width - 10
        Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 10
    End Sub
    Public Sub SetNotificationToShow(ByVal notification As String)
        Me.L_Message.Text = notification
    End Sub

    Private Sub P_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Close.Click
        Me.Close()
    End Sub

    Private Sub NotificationManager_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Single = 1
        Do
            Me.Opacity = i
            Wait(10)
            ' About 50 steps of 0.02 with a Wait between each; the loop's last opacity is slightly
            ' above zero, so it is set to 0 afterwards.
            i = i - 0.02F
        Loop Until i < 0

        Me.Opacity = 0
    End Sub

    Private Sub NotificationManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Call AutoSizeMe()

        ' Repaints at the new position before the fade-in starts.
        Me.Refresh()

        Dim i As Single = 0
        Do
            Me.Opacity = i
            Wait(10)
            i = i + 0.02F
        Loop Until i > 1

        ' The loop's last step leaves opacity just below 1, so full opacity is set here.
        Me.Opacity = 1

    End Sub


    Private Sub NotificationManager_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call AutoSizeMe()
    End Sub

End Class
