''' <summary>
''' The command line `sysanex.exe &lt;script&gt; &lt;phone name&gt; &lt;setting&gt; start` runs a
''' second program, which connects to the stand-in phone over Wi-Fi and starts the script with no click.
''' </summary>
<TestFixture>
Public Class 명령줄실행Tests
    <TestCase("데모게임"), TestCase("Demo")>
    Public Sub 명령줄은_스크립_폰_설정을_고르고_바로_실행한다(ByVal 스크립 As String)
        Dim 기록 As String = Path.Combine(C_실행경로, "ADB", "device", "EMU0001", "input.log")
        File.Delete(기록)
        ' The phone was connected over Wi-Fi before, and the named setting was saved before.
        C_ADB.명령_실행("connect 192.0.2.10:5555")
        Directory.CreateDirectory(Path.Combine(C_실행경로, "SET"))
        If Not File.Exists(Path.Combine(C_실행경로, "SET", "기본설정.DMS")) Then File.WriteAllText(Path.Combine(C_실행경로, "SET", "기본설정.DMS"), "")
        ' A copy whose name has capitals.
        Dim 사본 As String = Path.Combine(C_실행경로, "SCRIPT", "Demo.ST1")
        File.Copy(Path.Combine(C_실행경로, "SCRIPT", "데모게임.ST1"), 사본, True)
        Dim 정보 As New ProcessStartInfo("mono", "sysanex.exe " & 스크립 & " SDX-800 기본설정 start") With {.WorkingDirectory = C_실행경로, .UseShellExecute = False}
        Using 프로그램 As Process = Process.Start(정보)
            Try
                Assert.IsTrue(대기(Function() File.Exists(기록) AndAlso File.ReadAllText(기록).Contains("shell input swipe 280 100 280 100 500"), 40000))
            Finally
                프로그램.Kill()
                C_ADB.명령_실행("kill-server")
                File.Delete(사본)
            End Try
        End Using
    End Sub
End Class
