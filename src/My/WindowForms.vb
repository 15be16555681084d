' The form accessors that the code reaches through My.MyProject.MyForms and through
' App.Settings2.MyAccessors.WindowForms: one object under both names (MyForms inherits WindowForms).
' Each area adds the GetXxxForm() functions it needs to the partial class WindowForms.
Namespace My
    Partial Friend Module MyProject
        Partial Friend Class MyForms
            Inherits Global.App.Settings2.MyAccessors.WindowForms
        End Class
    End Module
End Namespace

Namespace Global.App.Settings2
    Friend Class MyAccessors
        Partial Friend Class WindowForms

            Friend Function GetMainForm() As Global.MilaTra.frmMain
                Return Global.MilaTra.My.MyProject.Forms.frmMain
            End Function

            Friend Function GetTimerMainForm() As Global.MilaTra.frmWeldaLioMain
                Return Global.MilaTra.My.MyProject.Forms.frmWeldaLioMain
            End Function

            Friend Function GetViewerForm() As Global.MilaTra.frmWeldaLioMain
                Return Global.MilaTra.My.MyProject.Forms.frmWeldaLioMain
            End Function

            Friend Function GetBigPopUpForm() As Global.MilaTra.frmBigPopUp
                Return Global.MilaTra.My.MyProject.Forms.frmBigPopUp
            End Function

            Friend Function GetDataForm() As Global.MilaTra.frmData
                Return Global.MilaTra.My.MyProject.Forms.frmData
            End Function

            Friend Function GetProjectForm() As Global.MilaTra.frmProject
                Return Global.MilaTra.My.MyProject.Forms.frmProject
            End Function

            Friend Function GetSwitchTaskForm() As Global.MilaTra.frmSwitchTask
                Return Global.MilaTra.My.MyProject.Forms.frmSwitchTask
            End Function

            Friend Function GetPleaseWaitForm() As Object
                Return Global.MilaTra.My.MyProject.Forms.frmPleaseWait
            End Function

            Friend Function GetAboutForm() As Object
                Return Global.MilaTra.My.MyProject.Forms.frmAbout
            End Function

            Friend Function GetLoadingDataForm() As Global.MilaTra.frmLoadingData
                Return Global.MilaTra.My.MyProject.Forms.frmLoadingData
            End Function

            Friend Function GetRegisterForm() As Global.MilaTra.frmRegister
                Return Global.MilaTra.My.MyProject.Forms.frmRegister
            End Function

            Friend Function GetPreparingReportForm() As Global.MilaTra.frmPreparingReport
                Return Global.MilaTra.My.MyProject.Forms.frmPreparingReport
            End Function

            Friend Function GetActivateWeldaLioForm() As Global.MilaTra.frmActivateWeldaLio
                Return Global.MilaTra.My.MyProject.Forms.frmActivateWeldaLio
            End Function

            Friend Function GetApplicationSettingsForm() As Global.MilaTra.frmApplicationSettings
                Return Global.MilaTra.My.MyProject.Forms.frmApplicationSettings
            End Function
        End Class
    End Class
End Namespace
