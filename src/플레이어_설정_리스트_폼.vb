' Placeholder: written by the run issue (#6).
Public Class 플레이어_설정_리스트_폼
    Inherits Form
End Class
