Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Bukkit_Configurator_ReBuIlD_.menual
        End Sub

    End Class

End Namespace
