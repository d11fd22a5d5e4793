Imports System.Threading
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 플레이어_제어_폼
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs even if disposing the
        ' components container throws.
        Try
            ' Managed components are released only on an explicit Dispose. The field stays Nothing
            ' until something assigns it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The DoWork handler runs off the UI thread and must not touch the LED picture boxes directly.
    ''' ProgressChanged and RunWorkerCompleted come back on the UI thread when the worker is started
    ''' from it.
    ''' </summary>
    Friend WithEvents LED_백그라운드 As System.ComponentModel.BackgroundWorker
    Friend WithEvents 탭_버튼2 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼3 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼1 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼0 As System.Windows.Forms.PictureBox
    Friend WithEvents 스피드_버튼 As System.Windows.Forms.PictureBox
    Friend WithEvents 스피드이미지 As System.Windows.Forms.ImageList
    Friend WithEvents 스피드_업_버튼 As System.Windows.Forms.PictureBox
    Friend WithEvents 스피드_다운_버튼 As System.Windows.Forms.PictureBox
    Friend WithEvents 인식률_버튼 As System.Windows.Forms.PictureBox
    Friend WithEvents 인식률_업_버튼 As System.Windows.Forms.PictureBox
    Friend WithEvents 인식률_다운_버튼 As System.Windows.Forms.PictureBox
    Friend WithEvents 추가인식률이미지 As System.Windows.Forms.ImageList
    Friend WithEvents 탭_버튼4 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼5 As System.Windows.Forms.PictureBox
    Friend WithEvents 색상변환이미지 As System.Windows.Forms.ImageList
    Friend WithEvents 탭_버튼6 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼7 As System.Windows.Forms.PictureBox
    Friend WithEvents 채팅창_보기_버튼 As System.Windows.Forms.Label
    Friend WithEvents 탭_버튼10 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼8 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼11 As System.Windows.Forms.PictureBox
    Friend WithEvents 탭_버튼9 As System.Windows.Forms.PictureBox
    Friend WithEvents 설정다중_패널 As System.Windows.Forms.Panel
    Friend WithEvents 셋팅_다중설정_버튼 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_업_버튼 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_다운_버튼 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_닫기_버튼 As System.Windows.Forms.Label
    Friend WithEvents 셋팅_선택_리스트뷰 As System.Windows.Forms.ListView
    Friend WithEvents NO As System.Windows.Forms.ColumnHeader
    Friend WithEvents LNAME As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents 셋팅_선택_이름 As System.Windows.Forms.Label


    Public C_속도 As Integer = 0
    Public C_인식률 As Integer = 0
    Public C_터치위치 As Integer = 0
    Public C_터치폭 As Integer = 0
    Public C_타임어택 As Integer = 0
    Public C_재실행타임 As Integer = 0
    Public C_시작아이콘위치 As New Point(100, 100)

    ''' <summary>
    ''' Single fields start at 0 until assigned.
    ''' </summary>
    Dim C_타임맥스 As Single
    Dim C_타임값 As Single
    ''' <summary>
    ''' Now is read when the form instance is built, not when a routine starts, so any elapsed time
    ''' measured from these fields counts from form creation until they are set again.
    ''' </summary>
    Dim C_타임스타트 As DateTime = Now    '초깃값을 현재 날자시간
    Dim C_타임재시작스타트 As DateTime = Now    '초깃값을 현재 날자시간

    Dim C_타임바 As Integer = 0
    Dim C_LED타입 As String = ""
    Dim C_보조실행 As Boolean

    Dim LED상황 As New Rectangle(0, 0, 0, 0) 'LED 이미지 상황

    Dim 파일셋팅중 As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it has.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
