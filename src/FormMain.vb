' Holds the designer-managed part of the main window. It declares the controls, including chart
' and e-mail error-display components, alongside form-wide state for temperature and humidity
' readings: extremes, averages, calibration offsets, wave thresholds, send counters and timing
' counters. The constructor runs InitializeComponent, and Dispose releases the component
' container.
Imports System.Net.Mail
Imports System.Media
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing is True), and only if
        ' components was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is released after the components, and on every path, so its own handles
        ' are freed whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents gboxWaveHumidity As System.Windows.Forms.GroupBox
    Friend WithEvents btnHumWaveBrowse As System.Windows.Forms.Button
    Friend WithEvents txtHumWaveLower As System.Windows.Forms.TextBox
    Friend WithEvents txtHumidityWave As System.Windows.Forms.TextBox
    Friend WithEvents txtHumWaveUpper As System.Windows.Forms.TextBox
    Friend WithEvents labTempWavDown As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its txt prefix, this field is declared as a Label, not a TextBox.
    ''' </summary>
    Friend WithEvents txtTempWavUpper As System.Windows.Forms.Label
    Friend WithEvents labHumWaveLower As System.Windows.Forms.Label
    Friend WithEvents labHumWavUpper As System.Windows.Forms.Label
    Friend WithEvents chbWaveHumidity As System.Windows.Forms.CheckBox
    Friend WithEvents AxTChart1 As AxTeeChart.AxTChart
    Friend WithEvents AxTeeCommander1 As AxTeeChart.AxTeeCommander
    Friend WithEvents gboxCalibration As System.Windows.Forms.GroupBox
    Friend WithEvents labCalibrationTEMP As System.Windows.Forms.Label
    Friend WithEvents labCalibrationHUM As System.Windows.Forms.Label
    Friend WithEvents btnWriteType As System.Windows.Forms.Button
    Friend WithEvents labSaveFileItem As System.Windows.Forms.Label
    Friend WithEvents btnFileSaveItem As System.Windows.Forms.Button
    Friend WithEvents cboSaveFileItems As System.Windows.Forms.ComboBox
    Friend WithEvents chbAutoTest As System.Windows.Forms.CheckBox
    Friend WithEvents labFileNameMark As System.Windows.Forms.Label
    Friend WithEvents btnShowFolder As System.Windows.Forms.Button
    Friend WithEvents ErrorProviderEmail As System.Windows.Forms.ErrorProvider
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

    Public THstrX As String
    Public thPUBReadSHT As Decimal
    Public PUBthreadWorkFlagHum As Boolean = False
    Public PUBthreadWorkflagEE As Boolean = False
    ''' <summary>
    ''' Shared fields exist once per program and are shared by every FormMain instance.
    ''' </summary>
    Public Shared Temp_Buffer As Double
    Public Shared Read_flag As Boolean

    Public Shared NowTEMP As Object, ix As Integer

    ''' <summary>
    ''' In this multi-name declaration, both counters take the trailing As Double type.
    ''' </summary>
    Public Shared TotalSend_ok, Totalsend_err As Double
    Public Shared TEMPmax, TEMPmin, TEMPave, Hummax, Hummin, Humave As Double
    Dim timeEmailCount As Integer = 0       'E-mail interval
    Dim numReadFlag As Integer = 0
    ''' <summary>
    ''' With no As clause, this field is typed Object and holds a boxed True.
    ''' </summary>
    Private UnitCorF = True
    Public ReadingInterval As Integer = 0
    Public timeReadCount As Integer = 0

    Public HumTEMPCalibration As Double = 0.0
    Public HumHUMCalibration As Double = 0.0

    Private tempWavUpper As Double
    Private tempWaveLower As Double
    ''' <summary>
    ''' Humidity bounds are Integer, while the temperature bounds above are Double.
    ''' </summary>
    Private HumWaveUpper As Integer
    Private HumWaveLower As Integer

    '2012-7-7 新增加的welcome版本
    Private isFirstReadData As Boolean = True
    Private firstLoadTimeCount As Integer = 0
    Private isFormLoadOver As Boolean = False


    '定义主要使用文字的缓存对象
    Dim htShowText As Hashtable = New Hashtable

    '定義記錄器型號信息
    Private upd() As Byte = New Byte(5) {}
    ''' <summary>
    ''' VB array sizes give the upper index, so upd has six zeroed bytes and id has five.
    ''' </summary>
    Private id() As Byte = New Byte(4) {}
    Private dataFileName As String = String.Empty

    '定义是否可以关闭Timer1000
    Private isCloseTimer As Boolean = False

    Private HumTEMP As Double
    Private HumHUM As Double
    Private threadFlag As Boolean = False
    Private isFirst As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, because until then every
    ''' control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
