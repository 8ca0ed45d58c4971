''' <summary>
''' Starts the application and coordinates the main form, the shared data manager and supply
''' adjudication, which runs on a background worker. Main creates the worker and a data manager
''' before showing the main form modally. adjudicateSupply and informDataDayHasChanged record the
''' starting day and launch the worker with a day argument. The worker's DoWork runs the data
''' manager's adjudication, and the completion handler shows results, errors or warnings. It
''' notifies the form when the data manager's day differs from the recorded start. Error and warning
''' forms share one field that each call replaces.
''' </summary>
Public Class clsMain

    Public Shared f_formMain As frmMain
    Private Shared f_errorForm As frmErrorMessages

    Public Shared WithEvents c_dataManager As clsDataManager
    Public Shared Event e_dataManagerCreated As EventHandler

    Private Shared WithEvents bw_adjudication As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Set just before each worker launch and compared in workerCompleted to decide whether the
    ''' form must refresh for a new day.
    ''' </summary>
    Private Shared i_dayAtAdjudicationStart As Integer
    <STAThread> _
    Public Shared Sub Main()
        bw_adjudication = New System.ComponentModel.BackgroundWorker
        ' Progress reporting and cancellation are off, so an adjudication cannot be interrupted
        ' once started.
        bw_adjudication.WorkerReportsProgress = False
        bw_adjudication.WorkerSupportsCancellation = False
        ' The form's Load and its menus read dataManager, so an empty one exists before it opens.
        createNewDataManager()
        f_formMain = New frmMain
        f_formMain.ShowDialog()
    End Sub

    Public Shared ReadOnly Property dataManager As clsDataManager
        Get
            Return c_dataManager
        End Get
    End Property

    Public Shared ReadOnly Property mainForm As frmMain
        Get
            Return f_formMain
        End Get
    End Property

    Private Shared Sub _adjudicateSupply(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_adjudication.DoWork
        ' The argument is the day passed to RunWorkerAsync, and the returned Result object becomes
        ' e.Result for workerCompleted.
        e.Result = dataManager.performSupplyAdjudication(CInt(e.Argument))
    End Sub

    Private Shared Sub workerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_adjudication.RunWorkerCompleted

        Dim adjudicationResult As Adjudicators.clsSupplyAdjudication.Result = e.Result
        Select Case adjudicationResult.Status
            ' NOT_RUN and ERRORS return before the day check, so the form is not told of a day
            ' change in those cases.
            Case Enumerations.clsEnumerations.eSupplyAdjudicationStatus.NOT_RUN : Exit Sub
            Case Enumerations.clsEnumerations.eSupplyAdjudicationStatus.ERRORS
                showAdjudicationErrorMessages(adjudicationResult.ErrorMessage)
                Exit Sub
            Case Enumerations.clsEnumerations.eSupplyAdjudicationStatus.WARNINGS
                f_formMain.showResultViewer()
                showAdjudicationWarningMessages(adjudicationResult.WarningMessage)
            Case Enumerations.clsEnumerations.eSupplyAdjudicationStatus.CLEAN : f_formMain.showResultViewer()
        End Select
        ' Example: a run that starts on day 3 and finishes with the data manager on day 4 triggers
        ' dayHasChanged.
        If Not adjudicationResult.DataManagerCurrentDay = i_dayAtAdjudicationStart Then
            informUIDayHasChanged()
        End If

    End Sub

    Public Shared Sub adjudicateSupply()
        ' A request made while an adjudication is running is ignored rather than queued.
        If Not bw_adjudication.IsBusy Then
            i_dayAtAdjudicationStart = dataManager.CurrentDay
            bw_adjudication.RunWorkerAsync(dataManager.CurrentDay)
        End If
    End Sub

    Public Shared Sub informDataDayHasChanged(newDay As Integer)
        ' Days are zero-based, so GameDuration - 1 is the last day and 0 the first.
        If newDay > dataManager.CurrentDay Then
            'If the requested day is greater than the current day, then the user is wanting to adjudicate.
            If dataManager.CurrentDay = dataManager.GameDuration - 1 Then Exit Sub ' data manager is already at the last day -- can't go forward.
            If Not bw_adjudication.IsBusy Then
                i_dayAtAdjudicationStart = dataManager.CurrentDay
                bw_adjudication.RunWorkerAsync(newDay)
            End If
        Else
            'otherwise, the user is just revisiting previous results.
            If dataManager.CurrentDay = 0 Then Exit Sub ' data manager is already at the first day -- can't go backward.
            dataManager.CurrentDay -= 1
            informUIDayHasChanged()
        End If

    End Sub

    Public Shared Sub informUIDayHasChanged()
        f_formMain.dayHasChanged()
    End Sub

    Public Shared Function showInputErrorMessages(errorMsgs As String) As Boolean
        f_errorForm = New frmErrorMessages()
        f_errorForm.setUp("Encountered issues reading game data:", errorMsgs, frmErrorMessages.eFormMode.AcceptRejectChanges)
        ' Shown modally, so loading waits for the user's accept or reject choice, which is
        ' returned.
        f_errorForm.ShowDialog()
        Return f_errorForm.ChangesAccepted
    End Function

    Public Shared Sub showAdjudicationErrorMessages(errorMessage As String)
        f_errorForm = New frmErrorMessages
        f_errorForm.setUp("Encountered critical errors adjudicating supply:", errorMessage, frmErrorMessages.eFormMode.InformationOnly)
        ' Shown modeless and then selected to bring it to the front; the form field now refers
        ' only to this latest window.
        f_errorForm.Show()
        f_errorForm.Select()
    End Sub

    Public Shared Sub showAdjudicationWarningMessages(errorMessage As String)
        f_errorForm = New frmErrorMessages
        f_errorForm.setUp("Supply adjudication generated the following warnings:", errorMessage, frmErrorMessages.eFormMode.InformationOnly)
        f_errorForm.Show()
        f_errorForm.Select()
    End Sub

    Public Shared Sub createNewDataManager()
        c_dataManager = New clsDataManager
        ' The new manager is passed as sender so listeners can rebind to it.
        RaiseEvent e_dataManagerCreated(dataManager, New System.EventArgs)
    End Sub

End Class
