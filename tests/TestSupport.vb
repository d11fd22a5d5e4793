Imports System.Reflection
Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>
<Assembly: 창문맥>

''' <summary>
''' NUnit gives each test a plain synchronization context; the program's workers report back to the
''' window's thread only through the Windows Forms one, as under Application.Run.
''' </summary>
<AttributeUsage(AttributeTargets.Assembly)>
Public Class 창문맥Attribute
    Inherits Attribute
    Implements ITestAction

    Public Sub BeforeTest(test As Interfaces.ITest) Implements ITestAction.BeforeTest
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

    Public Sub AfterTest(test As Interfaces.ITest) Implements ITestAction.AfterTest
    End Sub

    Public ReadOnly Property Targets As ActionTargets Implements ITestAction.Targets
        Get
            Return ActionTargets.Test
        End Get
    End Property
End Class

''' <summary>
''' Lays the stand-in phone and the example script beside the program, as the README's start
''' command does, then starts the program's main form once for every test.
''' </summary>
<SetUpFixture>
Public Class 테스트준비
    <OneTimeSetUp>
    Public Sub 프로그램_시작()
        Dim 루트 As String = Path.GetFullPath(Path.Combine(C_실행경로, "..", ".."))
        For Each 폴더 In {"SET", "SCRIPT", Path.Combine("ADB", "device")}
            If Directory.Exists(Path.Combine(C_실행경로, 폴더)) Then Directory.Delete(Path.Combine(C_실행경로, 폴더), True)
        Next
        폴더복사(Path.Combine(루트, "stubs", "device"), Path.Combine(C_실행경로, "ADB", "device"))
        폴더복사(Path.Combine(루트, "stubs", "SCRIPT"), Path.Combine(C_실행경로, "SCRIPT"))
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Ixtedex", False)
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        응답타이머.Start()
        메인.Show()
        시작제목 = 메인.메인_타이틀.Text
        대기(Function() C_접속폼.디바이스_리스트_뷰.RowCount > 0, 5000)
    End Sub

    Private Sub 폴더복사(ByVal 원본 As String, ByVal 대상 As String)
        Directory.CreateDirectory(대상)
        If Not Directory.Exists(원본) Then Exit Sub
        For Each 파일 In Directory.GetFiles(원본, "*", SearchOption.AllDirectories)
            Dim 새파일 As String = Path.Combine(대상, 파일.Substring(원본.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(새파일))
            File.Copy(파일, 새파일, True)
        Next
    End Sub
End Class

''' <summary>
''' What a user does: clicks, keys, answers to message boxes, and waiting while the window works.
''' </summary>
Public Module 테스트도구
    ''' <summary>The main window's title as the start left it.</summary>
    Public 시작제목 As String

    Public ReadOnly Property 메인 As 플레이어_메인_폼
        Get
            Return My.MyProject.Forms.플레이어_메인_폼
        End Get
    End Property
    ''' <summary>Every message box text shown so far, in order.</summary>
    Public 메시지들 As New List(Of String)
    ''' <summary>How the next message boxes are answered.</summary>
    Public 응답 As DialogResult = DialogResult.OK
    Public WithEvents 응답타이머 As New System.Windows.Forms.Timer With {.Interval = 50}

    Private Sub 응답타이머_Tick(sender As Object, e As EventArgs) Handles 응답타이머.Tick
        For Each 창 As Form In Application.OpenForms.Cast(Of Form).ToList()
            If 창.GetType().Name = "MessageBoxForm" AndAlso 창.Visible Then
                메시지들.Add(창.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(창))
                창.DialogResult = 응답
            End If
        Next
    End Sub

    ''' <summary>Brings the program to the example script's control screen over USB, as a user does.</summary>
    Public Sub 예제_USB연결()
        If 메인.제어폼_패널.Visible And C_스크립.게임명 = "데모게임" Then Exit Sub
        If 메인.제어폼_패널.Visible Then 클릭(메인.작업창_종료_버튼)
        C_접속폼.스크립트이름_콤보.SelectedItem = "데모게임"
        C_접속폼.디바이스_리스트_뷰.Rows.Cast(Of DataGridViewRow).First(Function(줄) 줄.Cells(0).Value = "EMU0001").Selected = True
        클릭(C_접속폼.USB연결_라벨)
        클릭(C_접속폼.메세지_오케이_버튼)
        Assert.IsTrue(대기(Function() 메인.제어폼_패널.Visible And C_스크립.스텝변수.Count > 0, 10000), "USB 연결")
    End Sub

    ''' <summary>Pumps the window's events until 조건 holds or 최대 milliseconds pass; returns 조건.</summary>
    Public Function 대기(ByVal 조건 As Func(Of Boolean), Optional ByVal 최대 As Integer = 3000) As Boolean
        Dim 시작 As Date = Now
        Do Until 조건() OrElse (Now - 시작).TotalMilliseconds > 최대
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return 조건()
    End Function

    Public Sub 쉬기(ByVal 밀리초 As Integer)
        대기(Function() False, 밀리초)
    End Sub

    ''' <summary>A left click: the control raises Click, then MouseClick, as a real click does.</summary>
    Public Sub 클릭(ByVal 컨트롤 As Control)
        이벤트(컨트롤, "OnClick", EventArgs.Empty)
        이벤트(컨트롤, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Application.DoEvents()
    End Sub

    Public Sub 키(ByVal 컨트롤 As Control, ByVal 키값 As Keys)
        이벤트(컨트롤, "OnKeyUp", New KeyEventArgs(키값))
        Application.DoEvents()
    End Sub

    Public Sub 이벤트(ByVal 컨트롤 As Control, ByVal 이름 As String, ByVal 인수 As EventArgs)
        GetType(Control).GetMethod(이름, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(컨트롤, {인수})
    End Sub
End Module
