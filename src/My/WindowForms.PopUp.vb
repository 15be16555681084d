' The accessors of the pop-up's small forms (see WindowForms.vb).
Namespace Global.App.Settings2
    Partial Friend Class MyAccessors
        Partial Friend Class WindowForms
            Friend Function GetConfirmSavingTaskForm() As Global.MilaTra.frmConfirmSavingTask
                Return Global.MilaTra.My.MyProject.Forms.frmConfirmSavingTask
            End Function

            Friend Function GetConfirmSavingItemForm() As Global.MilaTra.frmConfirmSavingItem
                Return Global.MilaTra.My.MyProject.Forms.frmConfirmSavingItem
            End Function

            Friend Function GetPcResumedFromSleepForm() As Global.MilaTra.frmPcResumedFromSleep
                Return Global.MilaTra.My.MyProject.Forms.frmPcResumedFromSleep
            End Function

            Friend Function GetVerifyDialogForm() As Global.MilaTra.frmVerifyDialog
                Return Global.MilaTra.My.MyProject.Forms.frmVerifyDialog
            End Function

            Friend Function GetVerifyPromptForm() As Global.MilaTra.frmVerifyPrompt
                Return Global.MilaTra.My.MyProject.Forms.frmVerifyPrompt
            End Function

            Friend Function GetAskToReportWhenTurnedOnForm() As Global.MilaTra.frmAskToReportWhenTurnedOn
                Return Global.MilaTra.My.MyProject.Forms.frmAskToReportWhenTurnedOn
            End Function

            Friend Function GetTaskIsPausedReminderForm() As Global.MilaTra.frmPausedTaskReminder
                Return Global.MilaTra.My.MyProject.Forms.frmPausedTaskReminder
            End Function

            Friend Function GetAskUserIfToEndTaskForm() As Global.MilaTra.frmAskUserIfToEndTask
                Return Global.MilaTra.My.MyProject.Forms.frmAskUserIfToEndTask
            End Function

            Friend Function GetAskIfToReduceMinutesForm() As Global.MilaTra.frmAskIfToReduceMinutes
                Return Global.MilaTra.My.MyProject.Forms.frmAskIfToReduceMinutes
            End Function

            Friend Function GetTaskStoppedAtMidnightForm() As Global.MilaTra.frmMidnightTaskStop
                Return Global.MilaTra.My.MyProject.Forms.frmMidnightTaskStop
            End Function

            Friend Function GetSupportTitleForm() As Global.MilaTra.frmSupportTitle
                Return Global.MilaTra.My.MyProject.Forms.frmSupportTitle
            End Function

            ' The Real Time items' window: the real-time task window.
            Friend Function GetSupportEntriesForm() As Global.MilaTra.frmSwitchTask
                Return Global.MilaTra.My.MyProject.Forms.frmSwitchTask
            End Function
        End Class
    End Class
End Namespace
