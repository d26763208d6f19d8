Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.List_Box_1.Rmt_Main_List_Box_2
        End Sub

    End Class

End Namespace
