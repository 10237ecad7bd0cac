Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TUSBK16DIO_LEARN01_VB2010.MainForm1
        End Sub
    End Class
End Namespace
