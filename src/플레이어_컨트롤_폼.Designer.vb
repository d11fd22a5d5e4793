<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 플레이어_컨트롤_폼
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
        Me.설정_컨트롤_패널 = New System.Windows.Forms.Panel()
        Me.컨트롤_테두리 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤1 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤2 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤3 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤4 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤5 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤6 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤7 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤8 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤9 = New System.Windows.Forms.PictureBox()
        Me.밑줄라인_컨트롤0 = New System.Windows.Forms.PictureBox()
        CType(Me.컨트롤_테두리, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.밑줄라인_컨트롤0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '설정_컨트롤_패널
        '
        Me.설정_컨트롤_패널.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.설정_컨트롤_패널.BackColor = System.Drawing.Color.Transparent
        Me.설정_컨트롤_패널.Location = New System.Drawing.Point(24, 7)
        Me.설정_컨트롤_패널.Name = "설정_컨트롤_패널"
        Me.설정_컨트롤_패널.Size = New System.Drawing.Size(448, 163)
        Me.설정_컨트롤_패널.TabIndex = 14
        '
        '컨트롤_테두리
        '
        Me.컨트롤_테두리.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.컨트롤_테두리.BackColor = System.Drawing.Color.Transparent
        Me.컨트롤_테두리.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.컨트롤_테두리.Location = New System.Drawing.Point(0, 0)
        Me.컨트롤_테두리.Name = "컨트롤_테두리"
        Me.컨트롤_테두리.Size = New System.Drawing.Size(486, 181)
        Me.컨트롤_테두리.TabIndex = 15
        Me.컨트롤_테두리.TabStop = False
        '
        '밑줄라인_컨트롤1
        '
        Me.밑줄라인_컨트롤1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤1.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤1.Location = New System.Drawing.Point(18, 35)
        Me.밑줄라인_컨트롤1.Name = "밑줄라인_컨트롤1"
        Me.밑줄라인_컨트롤1.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤1.TabIndex = 16
        Me.밑줄라인_컨트롤1.TabStop = False
        Me.밑줄라인_컨트롤1.Visible = False
        '
        '밑줄라인_컨트롤2
        '
        Me.밑줄라인_컨트롤2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤2.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤2.Location = New System.Drawing.Point(18, 51)
        Me.밑줄라인_컨트롤2.Name = "밑줄라인_컨트롤2"
        Me.밑줄라인_컨트롤2.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤2.TabIndex = 17
        Me.밑줄라인_컨트롤2.TabStop = False
        Me.밑줄라인_컨트롤2.Visible = False
        '
        '밑줄라인_컨트롤3
        '
        Me.밑줄라인_컨트롤3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤3.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤3.Location = New System.Drawing.Point(18, 68)
        Me.밑줄라인_컨트롤3.Name = "밑줄라인_컨트롤3"
        Me.밑줄라인_컨트롤3.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤3.TabIndex = 18
        Me.밑줄라인_컨트롤3.TabStop = False
        Me.밑줄라인_컨트롤3.Visible = False
        '
        '밑줄라인_컨트롤4
        '
        Me.밑줄라인_컨트롤4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤4.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤4.Location = New System.Drawing.Point(18, 91)
        Me.밑줄라인_컨트롤4.Name = "밑줄라인_컨트롤4"
        Me.밑줄라인_컨트롤4.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤4.TabIndex = 19
        Me.밑줄라인_컨트롤4.TabStop = False
        Me.밑줄라인_컨트롤4.Visible = False
        '
        '밑줄라인_컨트롤5
        '
        Me.밑줄라인_컨트롤5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤5.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤5.Location = New System.Drawing.Point(18, 102)
        Me.밑줄라인_컨트롤5.Name = "밑줄라인_컨트롤5"
        Me.밑줄라인_컨트롤5.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤5.TabIndex = 20
        Me.밑줄라인_컨트롤5.TabStop = False
        Me.밑줄라인_컨트롤5.Visible = False
        '
        '밑줄라인_컨트롤6
        '
        Me.밑줄라인_컨트롤6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤6.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤6.Location = New System.Drawing.Point(18, 114)
        Me.밑줄라인_컨트롤6.Name = "밑줄라인_컨트롤6"
        Me.밑줄라인_컨트롤6.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤6.TabIndex = 21
        Me.밑줄라인_컨트롤6.TabStop = False
        Me.밑줄라인_컨트롤6.Visible = False
        '
        '밑줄라인_컨트롤7
        '
        Me.밑줄라인_컨트롤7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤7.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤7.Location = New System.Drawing.Point(18, 126)
        Me.밑줄라인_컨트롤7.Name = "밑줄라인_컨트롤7"
        Me.밑줄라인_컨트롤7.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤7.TabIndex = 22
        Me.밑줄라인_컨트롤7.TabStop = False
        Me.밑줄라인_컨트롤7.Visible = False
        '
        '밑줄라인_컨트롤8
        '
        Me.밑줄라인_컨트롤8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤8.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤8.Location = New System.Drawing.Point(18, 141)
        Me.밑줄라인_컨트롤8.Name = "밑줄라인_컨트롤8"
        Me.밑줄라인_컨트롤8.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤8.TabIndex = 23
        Me.밑줄라인_컨트롤8.TabStop = False
        Me.밑줄라인_컨트롤8.Visible = False
        '
        '밑줄라인_컨트롤9
        '
        Me.밑줄라인_컨트롤9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤9.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤9.Location = New System.Drawing.Point(18, 157)
        Me.밑줄라인_컨트롤9.Name = "밑줄라인_컨트롤9"
        Me.밑줄라인_컨트롤9.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤9.TabIndex = 24
        Me.밑줄라인_컨트롤9.TabStop = False
        Me.밑줄라인_컨트롤9.Visible = False
        '
        '밑줄라인_컨트롤0
        '
        Me.밑줄라인_컨트롤0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.밑줄라인_컨트롤0.BackColor = System.Drawing.Color.White
        Me.밑줄라인_컨트롤0.Location = New System.Drawing.Point(18, 15)
        Me.밑줄라인_컨트롤0.Name = "밑줄라인_컨트롤0"
        Me.밑줄라인_컨트롤0.Size = New System.Drawing.Size(453, 5)
        Me.밑줄라인_컨트롤0.TabIndex = 17
        Me.밑줄라인_컨트롤0.TabStop = False
        Me.밑줄라인_컨트롤0.Visible = False
        '
        '플레이어_컨트롤_폼
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(486, 181)
        Me.Controls.Add(Me.밑줄라인_컨트롤0)
        Me.Controls.Add(Me.밑줄라인_컨트롤9)
        Me.Controls.Add(Me.밑줄라인_컨트롤8)
        Me.Controls.Add(Me.밑줄라인_컨트롤7)
        Me.Controls.Add(Me.밑줄라인_컨트롤6)
        Me.Controls.Add(Me.밑줄라인_컨트롤5)
        Me.Controls.Add(Me.밑줄라인_컨트롤4)
        Me.Controls.Add(Me.밑줄라인_컨트롤3)
        Me.Controls.Add(Me.밑줄라인_컨트롤2)
        Me.Controls.Add(Me.밑줄라인_컨트롤1)
        Me.Controls.Add(Me.설정_컨트롤_패널)
        Me.Controls.Add(Me.컨트롤_테두리)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "플레이어_컨트롤_폼"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "컨트롤_폼"
        CType(Me.컨트롤_테두리, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.밑줄라인_컨트롤0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 설정_컨트롤_패널 As System.Windows.Forms.Panel
    Friend WithEvents 컨트롤_테두리 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤1 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤2 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤3 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤4 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤5 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤6 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤7 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤8 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤9 As System.Windows.Forms.PictureBox
    Friend WithEvents 밑줄라인_컨트롤0 As System.Windows.Forms.PictureBox
End Class
