' Holds program-wide state: version strings, the install folder, the window name and title, one
' shared instance of each form and two ADB objects. Setting text is kept as plain files under the
' SET folder, named from the chosen setting plus "." plus C_창이름 plus "S", so with "GA" a setting
' "A" lives in SET\A.GAS. In multi-setting mode the name comes from C_다중파일리스트 at index C_다중파일번호
' instead of C_선택셋팅파일명. The registry helpers keep the last IP and chosen setting under the current
' user.
Imports System.IO
Imports Microsoft.Win32
Module 플레이어_기본모듈
    Public 버전 As String = " [sysanex V1.71]"
    Public 매니저버전 As String = "1.71"
    Public C_실행경로 As String = My.Application.Info.DirectoryPath
    Public C_창이름 As String = "GA"
    Public C_창타이틀 As String = "게임"
    ''' <summary>
    ''' Frame border width and caption height are read once, when the module first initializes, so
    ''' later changes to system metrics are not picked up.
    ''' </summary>
    Public C_창두께 As Integer = SystemInformation.FrameBorderSize.Width
    Public C_창캡션 As Integer = SystemInformation.CaptionHeight
    Public 자동시작_단계 As Integer = 0

    ''' <summary>
    ''' Each form is created once with the module, so every caller reaches the same instance and its
    ''' state.
    ''' </summary>
    Public C_제어폼 As New 플레이어_제어_폼
    Public C_접속폼 As New 플레이어_접속_폼
    Public C_미리보기폼 As New 플레이어_미리보기_폼
    Public C_ADB As New ADB_모듈.ADB_CLASS
    Public C_ADB2 As New ADB_모듈.ADB_CLASS("2")
    Public C_컨트롤폼 As New 플레이어_컨트롤_폼
    Public C_플레이어_실행폼 As New 플레이어_실행_폼
    Public C_플레이어_이미지폼 As New 플레이어_이미지_폼
    Public C_스크립_로그_폼 As New 스크립_로그_폼
    Public C_플레이어_브라우저폼 As New 플레이어_브라우저_폼
    Public C_플레이어_설정_리스트폼 As New 플레이어_설정_리스트_폼

    Public C_선택셋팅파일명 As String

    ''' <summary>
    ''' When C_선택셋팅파일명 is "다중설정사용", C_다중파일번호 must be a valid index here; otherwise the list indexer
    ''' in 설정_오픈_루틴 throws outside any Try.
    ''' </summary>
    Public C_다중파일리스트 As New List(Of String)
    Public C_다중파일번호 As Integer = 0


    ''' <summary>
    ''' Waits Num milliseconds in 20 ms sleeps and runs DoEvents between them so the window keeps
    ''' repainting. Num is rounded by CInt, so 1500.6 waits about 1501 ms. The wait can run over by
    ''' one sleep plus event handling. A worker thread only sleeps: under Mono its DoEvents would
    ''' read the window thread's X connection, and the two could block each other for good.
    ''' </summary>
    Public Sub Delay2_밀리초(ByVal Num As Single)
        Dim 시작시각 As Date = Now
        Dim 대기밀리초 As Integer = CInt(Num) '3000 = 3초 
        Do While (Now - 시작시각).TotalMilliseconds <= 대기밀리초
            Sleep(20)
            If Not C_제어폼.InvokeRequired Then My.Application.DoEvents()
        Loop
    End Sub

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private 레지키 As RegistryKey

    ''' <summary>
    ''' Returns the whole setting file as text and shows the loaded name in 셋팅_선택_이름. It returns ""
    ''' when no setting is chosen, when the file was missing, or when reading fails.
    ''' </summary>
    Public Function 설정_오픈_루틴() As String
        설정_오픈_루틴 = ""
        If Trim(C_선택셋팅파일명) = "" Then Exit Function

        Dim 셋파일 As System.IO.StreamReader
        If Trim(C_선택셋팅파일명) = "다중설정사용" Then
            If System.IO.File.Exists(C_실행경로 & "\SET\" & C_다중파일리스트(C_다중파일번호) & "." & C_창이름 & "S") = False Then
                ' A missing file is created empty and "" is returned, so the next open finds the
                ' file and the caller starts with blank settings.
                Dim objFileStream As New System.IO.FileStream(C_실행경로 & "\SET\" & C_다중파일리스트(C_다중파일번호) & "." & C_창이름 & "S", System.IO.FileMode.Create)
                objFileStream.Close()
                Exit Function
            Else
                셋파일 = New System.IO.StreamReader(C_실행경로 & "\SET\" & C_다중파일리스트(C_다중파일번호) & "." & C_창이름 & "S")
                C_제어폼.셋팅_선택_이름.Text = C_다중파일리스트(C_다중파일번호)
                Try
                    설정_오픈_루틴 = 셋파일.ReadToEnd()
                Catch ex As Exception
                End Try
            End If
        Else
            If System.IO.File.Exists(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S") = False Then
                Dim objFileStream As New System.IO.FileStream(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S", System.IO.FileMode.Create)
                objFileStream.Close()
                Exit Function
            Else
                셋파일 = New System.IO.StreamReader(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S")
                C_제어폼.셋팅_선택_이름.Text = C_선택셋팅파일명
                Try
                    설정_오픈_루틴 = 셋파일.ReadToEnd()
                Catch ex As Exception
                End Try
            End If
        End If
        셋파일.Close()
    End Function

    ''' <summary>
    ''' Replaces the whole file with 문자 by deleting it and then creating it again. Multi-setting
    ''' mode is skipped so the listed files are only read. Write errors are swallowed, but the
    ''' Delete sits outside the Try.
    ''' </summary>
    Public Sub 설정_저장_루틴(ByVal 문자 As String)
        If Trim(C_선택셋팅파일명) = "" Then Exit Sub
        If Trim(C_선택셋팅파일명) = "다중설정사용" Then Exit Sub '다중설정사용시에는 저장되지 않게 한다.

        If System.IO.File.Exists(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S") = True Then
            System.IO.File.Delete(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S")
        End If

        Try
            Dim objFileStream As New System.IO.FileStream(C_실행경로 & "\SET\" & C_선택셋팅파일명 & "." & C_창이름 & "S", System.IO.FileMode.Create)

            Dim objStreamWriter As New System.IO.StreamWriter(objFileStream)
            objStreamWriter.Write(문자)
            objStreamWriter.Close()
            objFileStream.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 구분 1 writes the IP under the _IP key. Any other value writes 값 as the chosen setting under
    ''' _SET. The value names must match the ones read below.
    ''' </summary>
    Public Sub 레지아이피_저장(ByVal 구분 As Integer, ByVal 값 As String)
        Try
            ' Each branch opens the key writable and creates it when absent, then closes it after
            ' SetValue; any registry error is ignored.
            If 구분 = 1 Then
                레지키 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Ixtedex\" & C_창이름 & "_IP", True)
                If 레지키 Is Nothing Then
                    레지키 = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Ixtedex\" & C_창이름 & "_IP", RegistryKeyPermissionCheck.ReadWriteSubTree)
                End If
                레지키.SetValue(C_창이름 & "_lP", 값)
            Else
                레지키 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Ixtedex\" & C_창이름 & "_SET", True)
                If 레지키 Is Nothing Then
                    레지키 = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Ixtedex\" & C_창이름 & "_SET", RegistryKeyPermissionCheck.ReadWriteSubTree)
                End If
                레지키.SetValue(C_창이름 & "_SET", 값)
            End If
            레지키.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the values written by 레지아이피_저장. A missing key makes 레지키 Nothing, and the failing call
    ''' falls to the Catch, which gives "" for the IP and "0" for the setting.
    ''' </summary>
    Public Function 레지아이피_가져오기(ByVal 구분 As Integer) As String
        If 구분 = 1 Then
            Try
                레지키 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Ixtedex\" & C_창이름 & "_IP", True)
                레지아이피_가져오기 = CStr(레지키.GetValue(C_창이름 & "_lP"))
                레지키.Close()
            Catch ex As Exception
                레지아이피_가져오기 = ""
            End Try
        Else
            Try
                레지키 = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Ixtedex\" & C_창이름 & "_SET", True)
                레지아이피_가져오기 = CStr(레지키.GetValue(C_창이름 & "_SET"))
                레지키.Close()
            Catch ex As Exception
                레지아이피_가져오기 = "0"
            End Try
        End If
    End Function

End Module
