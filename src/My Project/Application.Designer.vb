Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LRD3_Parametrierung_1_3.LRD3_Parametrierung_1_3
        End Sub
    End Class
End Namespace
