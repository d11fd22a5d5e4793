' Keeps one form instance alive across user closes, sends every tab-button click through the
' shared C_컨트롤폼 object, stacks its three panels at one origin, and paints its own frame from
' slices of 메인_픽쳐박스's images. A tab click first applies coordinates, then switches the page by the
' clicked button's Tag, then refreshes the settings panel.
Partial Public Class 플레이어_제어_폼
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hiding and cancelling a user's close keeps this form instance alive, so it can be shown
    ''' again with its panel and tab state intact; a logoff or application exit is let through.
    ''' </summary>
    Private Sub 제어_폼_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Me.Hide()
        e.Cancel = True
    End Sub
    Private Sub 탭_버튼0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 탭_버튼0.Click, 탭_버튼1.Click, 탭_버튼2.Click, 탭_버튼3.Click, 탭_버튼10.Click, _
                                                                                                   탭_버튼11.Click, 탭_버튼4.Click, 탭_버튼5.Click, 탭_버튼6.Click, 탭_버튼7.Click, 탭_버튼8.Click, 탭_버튼9.Click
        C_컨트롤폼.좌표적용_루틴()
        ' Val reads the leading number of the Tag text, so a non-numeric Tag selects page 0.
        C_컨트롤폼.셋_뉴_폼체인지(Val(sender.tag))
        C_컨트롤폼.설정_컨트롤_패널.Refresh()
    End Sub

    Private Sub 제어_폼_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        제어컨트롤_패널.Left = 8
        제어컨트롤_패널.Top = 4
        제어컨트롤_패널.Width = Me.Width - 제어컨트롤_패널.Left - 제어컨트롤_패널.Left + 9

        설정저장_패널.Left = 제어컨트롤_패널.Left
        설정저장_패널.Top = 제어컨트롤_패널.Top

        설정추가_패널.Left = 제어컨트롤_패널.Left
        설정추가_패널.Top = 제어컨트롤_패널.Top

    End Sub
    Private Sub 제어_폼_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' sz is the edge slice size in pixels, used on both the image and the form.
        Dim sz As Integer = 45
        If Me.Height > 100 Then
            ' Corners are copied 45×45 without scaling, while the edges stretch a 45-pixel strip,
            ' so a 300-pixel-wide form stretches the top edge to 210 pixels.
            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(0, 0, sz, sz), New Rectangle(0, 0, sz, sz), GraphicsUnit.Pixel)
            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(sz, 0, Me.Width - sz - sz, sz), New Rectangle(sz, 0, sz, sz), GraphicsUnit.Pixel)
            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(Me.Width - sz, 0, sz, sz), New Rectangle(메인_픽쳐박스.Image.Width - sz, 0, sz, sz), GraphicsUnit.Pixel)

            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(0, sz, sz, Me.Height - sz - sz), New Rectangle(0, sz, sz, sz), GraphicsUnit.Pixel)
            ' The centre stretches the image's whole interior, minus its 45-pixel borders, over
            ' the form's interior.
            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(sz, sz, Me.Width - sz - sz, Me.Height - sz - sz), New Rectangle(sz, sz, 메인_픽쳐박스.Image.Width - sz - sz, 메인_픽쳐박스.Image.Height - sz - sz), GraphicsUnit.Pixel)
            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(Me.Width - sz, sz, sz, Me.Height - sz - sz), New Rectangle(메인_픽쳐박스.Image.Width - sz, sz, sz, sz), GraphicsUnit.Pixel)

            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(0, Me.Height - sz, sz, sz), New Rectangle(0, 메인_픽쳐박스.Image.Height - sz, sz, sz), GraphicsUnit.Pixel)
            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(sz, Me.Height - sz, Me.Width - sz - sz, sz), New Rectangle(sz, 메인_픽쳐박스.Image.Height - sz, sz, sz), GraphicsUnit.Pixel)
            e.Graphics.DrawImage(메인_픽쳐박스.Image, New Rectangle(Me.Width - sz, Me.Height - sz, sz, sz), New Rectangle(메인_픽쳐박스.Image.Width - sz, 메인_픽쳐박스.Image.Height - sz, sz, sz), GraphicsUnit.Pixel)

        Else
            ' At 100 pixels high or less, only a top strip is drawn, taken from BackgroundImage
            ' instead of Image.
            e.Graphics.DrawImage(메인_픽쳐박스.BackgroundImage, New Rectangle(0, 0, sz, sz), New Rectangle(0, 0, sz, sz), GraphicsUnit.Pixel)
            e.Graphics.DrawImage(메인_픽쳐박스.BackgroundImage, New Rectangle(sz, 0, Me.Width - sz - sz, sz), New Rectangle(sz, 0, sz, sz), GraphicsUnit.Pixel)
            e.Graphics.DrawImage(메인_픽쳐박스.BackgroundImage, New Rectangle(Me.Width - sz, 0, sz, sz), New Rectangle(메인_픽쳐박스.BackgroundImage.Width - sz, 0, sz, sz), GraphicsUnit.Pixel)

        End If

    End Sub

    Private Sub 제어_폼_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    End Sub


End Class
