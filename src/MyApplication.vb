Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The application framework calls this at startup to choose the form it shows first.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = 플레이어_메인_폼
        End Sub
    End Class
End Namespace
