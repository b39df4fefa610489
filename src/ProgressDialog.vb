Public Class ProgressDialog

    ''' <summary>
    ''' Only ForceClose may close this dialog: the user cannot close it while the work runs.
    ''' </summary>
    Dim autorizedExit As Boolean = False

    ''' <summary>
    ''' Set once the dialog is on screen, in its modal loop, and cleared when it closes.
    ''' </summary>
    Dim estAffiche As Boolean = False

    Public Sub New(ByVal message As String)
        InitializeComponent()
        L_Message.Text = message
    End Sub

    ''' <summary>
    ''' Shows the dialog modally; once closed it is disposed, so Created reads False again and a
    ''' worker that polls Created does not take it for the next dialog.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        ShowDialog = MyBase.ShowDialog()
        estAffiche = False
        Me.Dispose()
    End Function

    ''' <summary>
    ''' What the workers poll before ForceClose: True only once the dialog is shown, so that the
    ''' close reaches its modal loop and is not handled while the window is still being created.
    ''' </summary>
    Public Shadows ReadOnly Property Created() As Boolean
        Get
            Return estAffiche
        End Get
    End Property

    Private Sub ProgressDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        estAffiche = True
    End Sub

    ''' <summary>
    ''' Called from the worker thread: the text is changed on the dialog's own thread.
    ''' </summary>
    Public Sub SetMessage(ByVal message As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf SetMessage), message)
        Else
            L_Message.Text = message
        End If
    End Sub

    ''' <summary>
    ''' Called from the worker thread once its work is done: closes the dialog on its own thread.
    ''' </summary>
    Public Sub ForceClose()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf ForceClose))
        Else
            autorizedExit = True
            ' Ending the modal loop through DialogResult closes it even where a window manager
            ' keeps a plain Close from reaching a dialog shown over another one.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub ProgressDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If autorizedExit = False Then e.Cancel = True
    End Sub

End Class
