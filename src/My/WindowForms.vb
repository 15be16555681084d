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
        End Class
    End Class
End Namespace
