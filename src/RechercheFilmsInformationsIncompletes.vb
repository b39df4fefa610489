' Filters the global films collection on a worker thread by each film's information status,
' following the checked radio button, while a modal progress dialog blocks the form. The worker
' waits for the dialog to exist, closes it, then shows a no-result message or closes the form
' through Invoke, leaving matches in searchFilmsResults.
Imports System.Threading

Public Class RechercheFilmsInformationsIncompletes

    ''' <summary>
    ''' Cleared at the start of every search and filled only with matching films, so it holds just
    ''' the latest result once the form closes.
    ''' </summary>
    Public searchFilmsResults As New Collections.ObjectModel.Collection(Of Film)
    Dim pd_wait As New ProgressDialog("")
    Dim searchAucuneInformations As Boolean
    Dim searchInformationsManquantes As Boolean

    Private Sub SearchFilms_thread()
        Dim searchThread As New System.Threading.Thread(AddressOf SearchFilms)
        ' The radio states are copied into fields before Start so the worker reads plain booleans
        ' instead of the controls.
        searchAucuneInformations = RB_FilmsAucuneInformations.Checked
        searchInformationsManquantes = RB_FilmsInformationsManquantes.Checked
        searchThread.Priority = ThreadPriority.Normal
        searchThread.Start()
        pd_wait = New ProgressDialog("Recherche des films en cours...")
        pd_wait.ShowDialog()
    End Sub
    Private Sub SearchFilms()
        searchFilmsResults.Clear()

        Dim f As Film
        For Each f In films

            ' Status 1 is kept only for the missing-information option; status 2 is kept under
            ' either option; any other status is never kept.
            Select Case f.GetInformationsStatus()
                Case 1
                    If searchInformationsManquantes Then searchFilmsResults.Add(f)
                Case 2
                    If searchAucuneInformations Then searchFilmsResults.Add(f) _
                    Else If searchInformationsManquantes Then searchFilmsResults.Add(f)
            End Select

        Next
        ' The dialog is shown after Start, so the worker waits until its handle is created before
        ' closing it.
        While pd_wait Is Nothing Or Not pd_wait.Created
            System.Threading.Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
        ' With no match the form stays open behind the message; otherwise it closes with the
        ' results set.
        If searchFilmsResults.Count = 0 Then
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoFilmFound))
        Else
            Me.Invoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub
    Private Sub ShowMessage_NoFilmFound()
        MessageBox.Show("DivX Manager n'a trouvé aucun film !", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Bt_Rechercher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Rechercher.Click
        SearchFilms_thread()
    End Sub

    Private Sub RechercheFilmsInformationsIncompletes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' SearchFilms calls ForceClose on the progress dialog from its worker thread.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub P_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Info.Click
        MessageBox.Show("Certaines informations, comme la date de sortie DVD, les récompenses sont ignorées." & ControlChars.NewLine + _
        "En effet, il est parfois normal qu'un film ne dispose pas de ces informartions sur internet." & ControlChars.NewLine + _
        "Tout simplement parce que celui-ci n'a aucune récompense et n'est jamais sortit en DVD ou Blu-Ray.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
