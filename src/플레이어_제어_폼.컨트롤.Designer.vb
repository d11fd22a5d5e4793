Partial Public Class 플레이어_제어_폼
    Inherits System.Windows.Forms.Form

    Friend WithEvents 미리보기_셋팅_버튼 As System.Windows.Forms.Label
    Friend WithEvents 제어컨트롤_패널 As System.Windows.Forms.Panel
    Friend WithEvents 자동루틴_상황_그래프_패널 As System.Windows.Forms.Panel
    Friend WithEvents 오토시작_버튼 As System.Windows.Forms.Label
    Friend WithEvents 오토일시정지_버튼 As System.Windows.Forms.Label
    Friend WithEvents 타이머_라벨 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_선택_콤보 As System.Windows.Forms.ComboBox
    Friend WithEvents 셋팅_추가_버튼 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_저장_버튼 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_취소_버튼 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_삭제_버튼 As System.Windows.Forms.Label
    Friend WithEvents 설정저장_패널 As System.Windows.Forms.Panel
    Friend WithEvents 셋팅_추가_이름_라벨 As System.Windows.Forms.TextBox
    Friend WithEvents 셋팅_확인_버튼 As System.Windows.Forms.Label
    Friend WithEvents 설정추가_패널 As System.Windows.Forms.Panel
    Friend WithEvents 상황판_타이머 As System.Windows.Forms.Timer
    Friend WithEvents 메인_픽쳐박스 As System.Windows.Forms.PictureBox
    Friend WithEvents 컨트롤폼_패널 As System.Windows.Forms.Panel
    Friend WithEvents 오토일시정지_아이콘 As System.Windows.Forms.PictureBox
    Friend WithEvents 오토시작_아이콘 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents 툴팁 As System.Windows.Forms.ToolTip
    Friend WithEvents 자동루틴_상황_라벨 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 재접속시간_라벨 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LED_녹 As System.Windows.Forms.PictureBox
    Friend WithEvents LED_적 As System.Windows.Forms.PictureBox
    Friend WithEvents LED_청 As System.Windows.Forms.PictureBox
    Friend WithEvents LED_노 As System.Windows.Forms.PictureBox
    Friend WithEvents 로그창_보기_버튼 As System.Windows.Forms.Label
    Friend WithEvents LED_노_아이콘 As System.Windows.Forms.PictureBox
    Friend WithEvents LED_적_아이콘 As System.Windows.Forms.PictureBox
    Friend WithEvents LED_청_아이콘 As System.Windows.Forms.PictureBox
    Friend WithEvents LED_녹_아이콘 As System.Windows.Forms.PictureBox
End Class
