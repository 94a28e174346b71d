Namespace My
    ''' <summary>
    ''' The start: logFileAnalyzer is the main window; its Load handler opens the Filter window.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.logFileAnalyzer.logFileAnalyzer
        End Sub
    End Class
End Namespace
