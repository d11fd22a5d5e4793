' The setting list form: a plain Form that 플레이어_기본모듈 creates and nothing else calls.
Public Class 플레이어_설정_리스트_폼
    Inherits Form
End Class
