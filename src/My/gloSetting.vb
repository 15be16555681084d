' gloSetting.Forms: the forms' default instances, the same object as My.Forms.
Friend Module gloSetting

    Friend ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

End Module
