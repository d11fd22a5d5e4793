' Placeholder: written by the run issue (#6).
Public Class 스크립_로그_폼
    Inherits Form
End Class
