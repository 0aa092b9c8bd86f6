Namespace Cylaza.Sysatro.CAS.Core

    Public Class Criteria
    End Class

    Public Class GenFunction
        ' Registered through the ScriptManager so that the script also runs after partial postbacks.
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, addScriptTags)
        End Sub
    End Class

End Namespace
