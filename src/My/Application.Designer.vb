Namespace My

    ''' <summary>
    ''' Le framework d'application Visual Basic (MyType WindowsForms) démarre DivX Manager : la
    ''' fenêtre principale est l'instance par défaut My.Forms.DivXManager, celle que les autres
    ''' classes utilisent.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DivX_Manager.My.Forms.DivXManager
        End Sub
    End Class

End Namespace
