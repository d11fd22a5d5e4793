' A stand-in for adb and the phones behind it. No phone can be had where the program is built and
' tested, so this console program answers the adb command lines that ADB_CLASS sends, as adb does.
' Its phones are the folders of device\ beside it, each named by its USB serial and holding model,
' screen.png (what the phone shows), address (ip:port) when the phone is reachable over Wi-Fi, and
' state when it is in another state than "device" (such as recovery). Commands sent to the phone
' (tcpip, shell input ..., reboot ...) are appended to its input.log.
' device\connected keeps the connected addresses. It opens no socket: no address is ever dialled.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Module 스탠드인_모듈
    Dim 기기폴더 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "device")
    Dim 연결파일 As String = Path.Combine(기기폴더, "connected")

    Function Main(ByVal 인수 As String()) As Integer
        Dim 목록 As New List(Of String)(인수)
        Dim 아이디 As String = ""
        If 목록.Count >= 2 AndAlso 목록(0) = "-s" Then
            아이디 = 목록(1)
            목록.RemoveRange(0, 2)
        End If
        If 목록.Count = 0 Then Console.Error.WriteLine("adb: no command") : Return 1

        Select Case 목록(0)
            Case "devices"
                Console.WriteLine("List of devices attached")
                For Each 보이는기기 As String In 기기목록()
                    Console.WriteLine(보이는기기 & vbTab & 상태(폰폴더(보이는기기)) & " model:" & 모델(폰폴더(보이는기기)))
                Next
                Console.WriteLine()
                Return 0
            Case "connect"
                Dim 주소 As String = 목록(1)
                If Not 주소.Contains(":") Then 주소 &= ":5555"
                If 주소폰(주소) = "" Then Console.WriteLine("failed to connect to " & 주소) : Return 1
                If 연결목록().Contains(주소) Then Console.WriteLine("already connected to " & 주소) : Return 0
                File.AppendAllText(연결파일, 주소 & vbLf)
                Console.WriteLine("connected to " & 주소)
                Return 0
            Case "kill-server"
                If File.Exists(연결파일) Then File.Delete(연결파일)
                Return 0
            Case "start-server"
                Return 0
        End Select

        ' Every other command acts on one phone: the one -s names, or the only one there is.
        If 아이디 = "" Then
            Dim 보이는기기들 As List(Of String) = 기기목록()
            If 보이는기기들.Count = 0 Then Console.Error.WriteLine("error: no devices/emulators found") : Return 1
            If 보이는기기들.Count > 1 Then Console.Error.WriteLine("error: more than one device/emulator") : Return 1
            아이디 = 보이는기기들(0)
        End If
        Dim 폰 As String = 폰폴더(아이디)
        If 폰 = "" Then Console.Error.WriteLine("error: device '" & 아이디 & "' not found") : Return 1

        Dim 명령줄 As String = String.Join(" ", 목록)
        Select Case True
            Case 명령줄 = "get-state"
                Console.WriteLine(상태(폰))
            Case 목록(0) = "tcpip"
                File.AppendAllText(Path.Combine(폰, "input.log"), 명령줄 & vbLf)
                Console.WriteLine("restarting in TCP mode port: " & 목록(1))
            Case 명령줄 = "shell getprop ro.product.model"
                Console.WriteLine(모델(폰))
            Case 명령줄 = "shell wm size"
                Using 화면 As New Bitmap(Path.Combine(폰, "screen.png"))
                    Console.WriteLine("Physical size: " & 화면.Width & "x" & 화면.Height)
                End Using
            Case 명령줄 = "exec-out screencap"
                화면_보내기(Path.Combine(폰, "screen.png"))
            Case 목록(0) = "shell" Or 목록(0) = "reboot" Or 목록(0) = "wait-for-device"
                File.AppendAllText(Path.Combine(폰, "input.log"), 명령줄 & vbLf)
            Case Else
                Console.Error.WriteLine("adb: unknown command " & 목록(0))
                Return 1
        End Select
        Return 0
    End Function

    ''' <summary>What adb sees: each connected address, then each phone folder by its serial.</summary>
    Function 기기목록() As List(Of String)
        Dim 목록 As New List(Of String)
        If Not Directory.Exists(기기폴더) Then Return 목록
        For Each 주소 As String In 연결목록()
            If 주소폰(주소) <> "" Then 목록.Add(주소)
        Next
        For Each 폴더 As String In Directory.GetDirectories(기기폴더).OrderBy(Function(글) 글)
            목록.Add(Path.GetFileName(폴더))
        Next
        Return 목록
    End Function

    Function 연결목록() As List(Of String)
        If Not File.Exists(연결파일) Then Return New List(Of String)
        Return File.ReadAllLines(연결파일).Where(Function(줄) 줄.Trim <> "").Select(Function(줄) 줄.Trim).ToList
    End Function

    ''' <summary>The folder of the phone whose address file holds 주소, or "".</summary>
    Function 주소폰(ByVal 주소 As String) As String
        If Not Directory.Exists(기기폴더) Then Return ""
        For Each 폴더 As String In Directory.GetDirectories(기기폴더)
            Dim 주소파일 As String = Path.Combine(폴더, "address")
            If File.Exists(주소파일) AndAlso File.ReadAllText(주소파일).Trim = 주소 Then Return 폴더
        Next
        Return ""
    End Function

    ''' <summary>The folder of a serial or of a connected address, or "" when adb does not see it.</summary>
    Function 폰폴더(ByVal 아이디 As String) As String
        If Directory.Exists(Path.Combine(기기폴더, 아이디)) Then Return Path.Combine(기기폴더, 아이디)
        If 연결목록().Contains(아이디) Then Return 주소폰(아이디)
        Return ""
    End Function

    Function 상태(ByVal 폰 As String) As String
        If File.Exists(Path.Combine(폰, "state")) Then Return File.ReadAllText(Path.Combine(폰, "state")).Trim
        Return "device"
    End Function

    Function 모델(ByVal 폰 As String) As String
        Return File.ReadAllText(Path.Combine(폰, "model")).Trim
    End Function

    ''' <summary>screencap's raw form: width, height and format 1 as little-endian int32, then RGBA.</summary>
    Sub 화면_보내기(ByVal 파일 As String)
        Using 화면 As New Bitmap(파일)
            Dim 데이터 As BitmapData = 화면.LockBits(New Rectangle(0, 0, 화면.Width, 화면.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            Dim 픽셀(화면.Width * 화면.Height * 4 - 1) As Byte
            Marshal.Copy(데이터.Scan0, 픽셀, 0, 픽셀.Length)
            화면.UnlockBits(데이터)
            ' GDI+ keeps BGRA in memory; the phone sends RGBA.
            For 위치 As Integer = 0 To 픽셀.Length - 1 Step 4
                Dim 파랑 As Byte = 픽셀(위치)
                픽셀(위치) = 픽셀(위치 + 2)
                픽셀(위치 + 2) = 파랑
            Next
            Dim 출력 As Stream = Console.OpenStandardOutput()
            For Each 값 As Integer In {화면.Width, 화면.Height, 1}
                출력.Write(BitConverter.GetBytes(값), 0, 4)
            Next
            출력.Write(픽셀, 0, 픽셀.Length)
            출력.Flush()
        End Using
    End Sub
End Module
