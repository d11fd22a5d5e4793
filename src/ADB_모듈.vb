Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Public Module ADB_모듈
    Public Class 가상에뮬_선택
        ''' <summary>The model of the device that the last successful select picked.</summary>
        Public Shared 기기이름 As String = ""
    End Class

    ''' <summary>
    ''' Drives the devices through ADB\Adb&lt;번호&gt;.exe beside the program and reads what it prints.
    ''' It runs on the workers' threads, so it touches no control.
    ''' </summary>
    Public Class ADB_CLASS
        Public 제어디바이스리스트 As New List(Of String)
        Public 제어디바이스리스트명 As New List(Of String)
        Public 해상도 As New Point(800, 480)
        Public C_기기오류 As Integer = 0
        Dim ADB경로 As String
        Dim 선택기기 As String = ""

        Public Sub New(Optional ByVal 번호 As String = "")
            ' Path.Combine gives the separator of the system, so the started adb knows its own folder.
            ADB경로 = Path.Combine(My.Application.Info.DirectoryPath, "ADB", "Adb" & 번호 & ".exe")
        End Sub

#Region "명령실행"
        ''' <summary>Runs adb with 인수 and returns its standard output as bytes.</summary>
        Private Function 명령_바이트(ByVal 인수 As String, ByRef 오류글 As String, ByRef 결과코드 As Integer) As Byte()
            Dim 정보 As New ProcessStartInfo(ADB경로, 인수)
            정보.UseShellExecute = False
            정보.CreateNoWindow = True
            정보.RedirectStandardOutput = True
            정보.RedirectStandardError = True
            Using 프로세스 As Process = Process.Start(정보)
                ' The error stream is read alongside, so neither pipe can fill up and block adb.
                Dim 오류읽기 = 프로세스.StandardError.ReadToEndAsync()
                Dim 버퍼 As New MemoryStream
                프로세스.StandardOutput.BaseStream.CopyTo(버퍼)
                프로세스.WaitForExit()
                오류글 = 오류읽기.Result
                결과코드 = 프로세스.ExitCode
                Return 버퍼.ToArray
            End Using
        End Function

        ''' <summary>Runs adb with 인수 and returns what it printed, output then errors; "" when adb cannot run.</summary>
        Friend Function 명령_실행(ByVal 인수 As String, Optional ByRef 결과코드 As Integer = 0) As String
            Try
                Dim 오류글 As String = ""
                Dim 출력 As Byte() = 명령_바이트(인수, 오류글, 결과코드)
                Return Text.Encoding.UTF8.GetString(출력) & 오류글
            Catch ex As Exception
                결과코드 = -1
                Return ""
            End Try
        End Function

        ''' <summary>adb's own rule: an address without a port means port 5555.</summary>
        Private Function 와이파이주소(ByVal 주소 As String) As String
            If InStr(주소, ":") = 0 Then Return 주소 & ":5555"
            Return 주소
        End Function
#End Region

#Region "연결"
        Public Sub COM_DEVICES()
            Dim 목록 As New List(Of String)
            Dim 목록명 As New List(Of String)
            ' After the header, each line reads "<id>\tdevice ... model:<model> ...". Devices in
            ' another state (offline, unauthorized) cannot be driven and are left out.
            For Each 줄 As String In 명령_실행("devices -l").Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim 칸 As String() = 줄.Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
                If 칸.Length < 2 OrElse 칸(1) <> "device" Then Continue For
                Dim 모델 As String = ""
                For Each 항목 As String In 칸
                    If 항목.StartsWith("model:") Then 모델 = 항목.Substring(6)
                Next
                목록.Add(칸(0))
                목록명.Add(모델)
            Next
            제어디바이스리스트명 = 목록명
            제어디바이스리스트 = 목록
        End Sub

        Public Sub COM_TCPIP(ByVal 주소 As String)
            명령_실행("-s " & 주소 & " tcpip 5555")
        End Sub

        ''' <summary>연결모드 names the way the caller connects; adb's connect is the same for each.</summary>
        Public Function COM_WIFI_CONNECT(ByVal 주소 As String, ByVal 연결모드 As String) As Boolean
            Dim 결과 As String = 명령_실행("connect " & 와이파이주소(주소))
            Return InStr(결과, "connected to") > 0
        End Function

        Public Function COM_WIFI_SEL_NAME(ByVal 주소 As String) As Boolean
            Return 기기_선택(와이파이주소(주소))
        End Function

        Public Function COM_USB_SEL_NAME(ByVal 주소 As String) As Boolean
            Return 기기_선택(주소)
        End Function

        ''' <summary>Makes 기기 the device of later calls when it tells its model.</summary>
        Private Function 기기_선택(ByVal 기기 As String) As Boolean
            Dim 결과코드 As Integer
            Dim 모델 As String = 명령_실행("-s " & 기기 & " shell getprop ro.product.model", 결과코드).Trim
            If 결과코드 <> 0 Or 모델 = "" Then Return False
            선택기기 = 기기
            가상에뮬_선택.기기이름 = 모델
            Return True
        End Function

        Public Function COM_USB_CONNECT(ByVal 주소 As String) As Boolean
            Return 명령_실행("-s " & 주소 & " get-state").Trim = "device"
        End Function

        Public Function COM_EMUL_NO() As Boolean
            If 선택기기 = "" Then Return False
            Return COM_USB_CONNECT(선택기기)
        End Function

        ''' <summary>Runs `shell 명령` on the selected device; true when it ends with exit code 0.</summary>
        Public Function COM_SHELL(ByVal 명령 As String) As Boolean
            Dim 결과코드 As Integer = -1
            If 선택기기 = "" Then Return False
            명령_실행("-s " & 선택기기 & " shell " & 명령, 결과코드)
            Return 결과코드 = 0
        End Function

        ''' <summary>`reboot`, then `wait-for-device`; true when the device answers again.</summary>
        Public Function COM_REBOOT() As Boolean
            If 선택기기 = "" Then Return False
            명령_실행("-s " & 선택기기 & " reboot")
            명령_실행("-s " & 선택기기 & " wait-for-device")
            Return COM_EMUL_NO()
        End Function

        ''' <summary>
        ''' Reads "Physical size: WxH" (an "Override size" line after it wins, as it is what the screen
        ''' shows). 스타일 0 puts the longer side in X, 1 puts it in Y.
        ''' </summary>
        Public Function COM_RESOLUCTION(ByVal 스타일 As Integer) As Boolean
            If 선택기기 = "" Then Return False
            Dim 찾음 As Boolean = False
            For Each 맞음 As Match In Regex.Matches(명령_실행("-s " & 선택기기 & " shell wm size"), "size:\s*(\d+)x(\d+)")
                Dim 긴쪽 As Integer = Math.Max(CInt(맞음.Groups(1).Value), CInt(맞음.Groups(2).Value))
                Dim 짧은쪽 As Integer = Math.Min(CInt(맞음.Groups(1).Value), CInt(맞음.Groups(2).Value))
                If 스타일 = 0 Then 해상도 = New Point(긴쪽, 짧은쪽) Else 해상도 = New Point(짧은쪽, 긴쪽)
                찾음 = True
            Next
            Return 찾음
        End Function

        Public Function 가상에뮬_재시작() As String
            명령_실행("kill-server")
            명령_실행("start-server")
            ' A device reached over the network is forgotten with the server and is connected again.
            If InStr(선택기기, ":") > 0 Then 명령_실행("connect " & 선택기기)
            If COM_EMUL_NO() Then Return "ADB 재시작 성공 : " & 선택기기
            Return "ADB 재시작 실패 : " & 선택기기
        End Function

        ''' <summary>Ends the running script; its worker then restarts adb, as C_기기오류 asks.</summary>
        Public Sub 셋_강제종료()
            C_플레이어_실행폼.C_작동중 = 0
            C_플레이어_실행폼.액션용_주_백그라운드.CancelAsync()
        End Sub
#End Region

#Region "화면"
        ''' <summary>Saves the raw screenshot of 기기 ("" for the selected device) to 파일, relative to the program folder.</summary>
        Public Function COM_RAW(ByVal 파일 As String, ByVal 기기 As String) As Boolean
            If 기기 = "" Then 기기 = 선택기기
            If 기기 = "" Then Return False
            Try
                Dim 오류글 As String = ""
                Dim 결과코드 As Integer
                Dim 화면 As Byte() = 명령_바이트("-s " & 기기 & " exec-out screencap", 오류글, 결과코드)
                If 결과코드 <> 0 Or 화면.Length < 12 Then Return False
                File.WriteAllBytes(My.Application.Info.DirectoryPath & "\" & 파일, 화면)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The whole screen is taken; RAW2IMG cuts 영역 out of it.</summary>
        Public Function COM_RAW(ByVal 파일 As String, ByVal 영역 As Rectangle, ByVal 기기 As String) As Boolean
            Return COM_RAW(파일, 기기)
        End Function

        ''' <summary>
        ''' The raw screenshot as a Bitmap: width, height and format as little-endian int32, then RGBA.
        ''' Newer devices put one more int32 in the header, so the pixels are read from the end.
        ''' 회전 1, 2, 3 turn it by 90, 180, 270 degrees.
        ''' </summary>
        Public Function RAW2IMG(ByVal 회전 As Integer, ByVal 파일 As String) As Bitmap
            Try
                Dim 화면 As Byte() = File.ReadAllBytes(My.Application.Info.DirectoryPath & "\" & 파일)
                Dim 폭 As Integer = BitConverter.ToInt32(화면, 0)
                Dim 높이 As Integer = BitConverter.ToInt32(화면, 4)
                Dim 픽셀(폭 * 높이 * 4 - 1) As Byte
                Array.Copy(화면, 화면.Length - 픽셀.Length, 픽셀, 0, 픽셀.Length)
                ' RGBA to the BGRA that a 32bpp Bitmap keeps in memory.
                For 위치 As Integer = 0 To 픽셀.Length - 1 Step 4
                    Dim 빨강 As Byte = 픽셀(위치)
                    픽셀(위치) = 픽셀(위치 + 2)
                    픽셀(위치 + 2) = 빨강
                Next
                Dim 비트맵 As New Bitmap(폭, 높이, PixelFormat.Format32bppArgb)
                Dim 데이터 As BitmapData = 비트맵.LockBits(New Rectangle(0, 0, 폭, 높이), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb)
                Marshal.Copy(픽셀, 0, 데이터.Scan0, 픽셀.Length)
                비트맵.UnlockBits(데이터)
                If 회전 <> 0 Then 비트맵.RotateFlip(CType(회전, RotateFlipType))
                Return 비트맵
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>소스영역 of the raw screenshot, scaled to the size of 화면영역.</summary>
        Public Function RAW2IMG(ByVal 파일 As String, ByVal 소스영역 As Rectangle, ByVal 화면영역 As Rectangle) As Bitmap
            Dim 전체 As Bitmap = RAW2IMG(0, 파일)
            If 전체 Is Nothing Then Return Nothing
            Dim 비트맵 As New Bitmap(화면영역.Width, 화면영역.Height, PixelFormat.Format32bppArgb)
            Using 그래픽 As Graphics = Graphics.FromImage(비트맵)
                ' Nearest pixels with half-pixel offset copy 1:1 cuts exactly.
                그래픽.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
                그래픽.PixelOffsetMode = Drawing2D.PixelOffsetMode.Half
                그래픽.DrawImage(전체, New Rectangle(0, 0, 화면영역.Width, 화면영역.Height), 소스영역, GraphicsUnit.Pixel)
            End Using
            전체.Dispose()
            Return 비트맵
        End Function
#End Region
    End Class
End Module

Partial Public Module 트리뷰_모듈
    Public Class 검색기기목록
        Public Shared Sub 셋_ADB_KILL()
            C_ADB.명령_실행("kill-server")
        End Sub

        ''' <summary>1 when 글 is an IPv4 address, with or without ":port"; else 0.</summary>
        Public Shared Function 겟_와이파이확인(ByVal 글 As String) As Integer
            Dim 맞음 As Match = Regex.Match(If(글, ""), "^(\d{1,3})\.(\d{1,3})\.(\d{1,3})\.(\d{1,3})(:\d{1,5})?$")
            If Not 맞음.Success Then Return 0
            For 칸 As Integer = 1 To 4
                If CInt(맞음.Groups(칸).Value) > 255 Then Return 0
            Next
            Return 1
        End Function
    End Class
End Module
