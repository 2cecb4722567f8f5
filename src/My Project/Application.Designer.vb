Namespace My

    'The program starts with the main window, Parent.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AOShopAgent.Parent
        End Sub

    End Class

End Namespace
