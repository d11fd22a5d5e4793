<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 플레이어_브라우저_폼
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.웹브라우저 = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        '웹브라우저
        '
        Me.웹브라우저.AllowWebBrowserDrop = False
        Me.웹브라우저.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.웹브라우저.IsWebBrowserContextMenuEnabled = False
        Me.웹브라우저.Location = New System.Drawing.Point(10, 4)
        Me.웹브라우저.MinimumSize = New System.Drawing.Size(20, 20)
        Me.웹브라우저.Name = "웹브라우저"
        Me.웹브라우저.ScriptErrorsSuppressed = True
        Me.웹브라우저.ScrollBarsEnabled = False
        Me.웹브라우저.Size = New System.Drawing.Size(352, 253)
        Me.웹브라우저.TabIndex = 0
        Me.웹브라우저.TabStop = False
        Me.웹브라우저.Url = New System.Uri("about:blank", System.UriKind.Absolute)
        Me.웹브라우저.WebBrowserShortcutsEnabled = False
        '
        '플레이어_브라우저_폼
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(370, 262)
        Me.Controls.Add(Me.웹브라우저)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "플레이어_브라우저_폼"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "플레이어_브라우저_폼"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 웹브라우저 As System.Windows.Forms.WebBrowser
End Class
