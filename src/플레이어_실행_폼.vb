' Placeholder: written by the run issue (#6).
Public Class 플레이어_실행_폼
    Inherits Form
    Public C_작동중 As Integer = 0
    Public C_일시정지 As Integer = 0
    Public C_속도 As Integer = 0
    Public WithEvents 액션용_주_백그라운드 As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True, .WorkerReportsProgress = True}
    Public Sub 스크립_실행_주_루틴()
    End Sub
End Class
