' Mirrors the checked state of the settings list view onto settings files under the SET folder by
' rewriting each file's creation month, then rebuilds the multi-file list that enables auto start.
Partial Public Class 플레이어_제어_폼
    Inherits System.Windows.Forms.Form

    Private Sub 셋팅_선택_리스트뷰_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles 셋팅_선택_리스트뷰.ItemChecked

        ' Returns at once while 파일셋팅중 is true, leaving file dates and the list untouched.
        If 파일셋팅중 Then Exit Sub


        C_다중파일번호 = 0
        C_다중파일리스트.Clear()


        ' Any exception ends the loop silently, so later files keep their dates.
        Try
            For 카운트 As Integer = 0 To 셋팅_선택_리스트뷰.Items.Count - 1

                ' The year is kept from the file's creation date.
                Dim 년도, 월 As Integer
                년도 = IO.File.GetCreationTime(My.Application.Info.DirectoryPath & "\SET\" & 셋팅_선택_리스트뷰.Items(카운트).SubItems(1).Text & "." & C_창이름 & "S").Year
                ' Checked items get month 1, unchecked month 2; a file created in 2021 becomes 1
                ' January or 1 February 2021.
                If 셋팅_선택_리스트뷰.Items(카운트).Checked Then
                    월 = 1
                Else
                    월 = 2
                End If
                Dim 생성시간 As New Date(년도, 월, 1)
                IO.File.SetCreationTime(My.Application.Info.DirectoryPath & "\SET\" & 셋팅_선택_리스트뷰.Items(카운트).SubItems(1).Text & "." & C_창이름 & "S", 생성시간)
            Next
        Catch ex As Exception

        End Try

        For 카운트 As Integer = 0 To 셋팅_선택_리스트뷰.Items.Count - 1
            If 셋팅_선택_리스트뷰.Items(카운트).Checked Then
                C_다중파일리스트.Add(셋팅_선택_리스트뷰.Items(카운트).SubItems(1).Text)
            End If
        Next

        ' Auto start is disabled only when 다중설정사용 is already selected with nothing checked.
        If Trim(C_선택셋팅파일명) = "다중설정사용" And C_다중파일리스트.Count = 0 Then
            오토시작_버튼.Enabled = False
        Else
            오토시작_버튼.Enabled = True
            셋팅_선택_콤보.SelectedIndex = -1
            셋팅_선택_콤보.SelectedItem = "다중설정사용"
        End If


    End Sub


    Private Sub 셋팅_확인_버튼_Click(sender As Object, e As EventArgs) Handles 셋팅_확인_버튼.Click
    End Sub
    Private Sub 셋팅_선택_리스트뷰_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 셋팅_선택_리스트뷰.SelectedIndexChanged
    End Sub

    Private Sub 오토일시정지_버튼_Click(sender As Object, e As EventArgs) Handles 오토일시정지_버튼.Click
    End Sub
End Class
