' Declares what a Windows CE form uses. Every on-screen control is a Friend WithEvents field, so
' methods of the class can attach to their events with Handles clauses. A block of public and
' private fields holds values shared between the form's methods. Native coredll.dll entry points
' synthesize key presses, set the system clock, keep the device from idling, read battery status
' and issue kernel I/O control calls. Option Explicit On turns any use of an undeclared variable
' into a compile error, so shared state must be declared here or locally.
Option Explicit On
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    ''' <summary>
    ''' Holds designer-created components such as the timers and image list. Disposing the form
    ''' disposes them too, so they must not be used after the form closes.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control is Friend, so any code in the same assembly can reach it. It is also
    ''' WithEvents, so a method whose Handles clause names the field is hooked to whatever object
    ''' the field currently holds. Assigning a different control to one of these fields moves those
    ''' handlers to the new object and unhooks the old one.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblFront As System.Windows.Forms.Label
    Friend WithEvents LblBack As System.Windows.Forms.Label
    Friend WithEvents LblMid As System.Windows.Forms.Label
    Friend WithEvents Sky As System.Windows.Forms.PictureBox
    Friend WithEvents PBBack As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' FlyOverTimer, StartTimer and GPSTimer are System.Windows.Forms.Timer instances, whose Tick
    ''' event runs on the UI thread. Handlers can therefore touch controls directly, and ticks never
    ''' run concurrently. A slow Tick handler blocks painting and input until it returns.
    ''' </summary>
    Friend WithEvents FlyOverTimer As System.Windows.Forms.Timer
    Friend WithEvents PanelExtra As System.Windows.Forms.Panel
    Friend WithEvents PanelFinishHole As System.Windows.Forms.Panel
    Friend WithEvents BtnScoreCancel As System.Windows.Forms.Button
    Friend WithEvents BtnScoreOK As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PanelSelectCourse As System.Windows.Forms.Panel
    Friend WithEvents LVCourses As System.Windows.Forms.ListView
    Friend WithEvents SelectCourseCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnSelectCourse As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PanelScoreCard As System.Windows.Forms.Panel
    Friend WithEvents BtnScoreCardOK As System.Windows.Forms.Button
    Friend WithEvents BtnSelectCourseCancel As System.Windows.Forms.Button
    Friend WithEvents StartTimer As System.Windows.Forms.Timer
    Friend WithEvents GPSTimer As System.Windows.Forms.Timer
    Friend WithEvents DistPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents LblGPS As System.Windows.Forms.Label
    Friend WithEvents LblHole As System.Windows.Forms.Label
    Friend WithEvents LblCourse As System.Windows.Forms.Label
    Friend WithEvents BtnScorecard As System.Windows.Forms.PictureBox
    Friend WithEvents BtnMenu As System.Windows.Forms.PictureBox
    Friend WithEvents PanelStart As System.Windows.Forms.Panel
    Friend WithEvents PBStart As System.Windows.Forms.PictureBox
    Friend WithEvents LblStart As System.Windows.Forms.Label
    Friend WithEvents ImageList24 As System.Windows.Forms.ImageList
    Friend WithEvents BtnRight As System.Windows.Forms.PictureBox
    Friend WithEvents BtnLeft As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMenu As System.Windows.Forms.Panel
    Friend WithEvents BtnMenuOK As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.LinkLabel
    Friend WithEvents Btn2D As System.Windows.Forms.PictureBox
    Friend WithEvents Btn3D As System.Windows.Forms.PictureBox
    Friend WithEvents PanelOptions As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RbtNoMark As System.Windows.Forms.RadioButton
    Friend WithEvents RbtMark As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CBXDists As System.Windows.Forms.ComboBox
    Friend WithEvents CBXUnits As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelLoading As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CBXSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblBat As System.Windows.Forms.Label
    Friend WithEvents CBXPause As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CBXRecord As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnClubs As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelClubs As System.Windows.Forms.Panel
    Friend WithEvents LVClubs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnClubsOK As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnMark As System.Windows.Forms.Button
    Friend WithEvents PanelMark As System.Windows.Forms.Panel
    Friend WithEvents BtnMarkOK As System.Windows.Forms.Button
    Friend WithEvents BtnMarkBack As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' RbtLie1 to RbtLie7 are RadioButtons. Buttons sharing one parent container uncheck each other
    ''' automatically, so at most one per container is checked at a time. None need be checked until
    ''' code or the user picks one.
    ''' </summary>
    Friend WithEvents RbtLie7 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLie6 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLie5 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLie4 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLie3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLie2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLie1 As System.Windows.Forms.RadioButton
    Friend WithEvents LBMarkClubs As System.Windows.Forms.ListBox
    Friend WithEvents PanelScore As System.Windows.Forms.Panel
    Friend WithEvents PanelScoreInner As System.Windows.Forms.Panel
    Friend WithEvents LblScoreClub As System.Windows.Forms.Label
    Friend WithEvents LblScoreDist As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CHBDemo As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PanelPutt As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PanelEndHole As System.Windows.Forms.Panel
    ''' <summary>
    ''' BtnScore1 to BtnScore12 are declared out of numeric order. Declaration order has no effect
    ''' on layout, tab order or event wiring.
    ''' </summary>
    Friend WithEvents BtnScore4 As System.Windows.Forms.Button
    Friend WithEvents BtnScore3 As System.Windows.Forms.Button
    Friend WithEvents BtnScore2 As System.Windows.Forms.Button
    Friend WithEvents BtnScore1 As System.Windows.Forms.Button
    Friend WithEvents BtnEndHoleCancel As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnScore12 As System.Windows.Forms.Button
    Friend WithEvents BtnScore11 As System.Windows.Forms.Button
    Friend WithEvents BtnScore10 As System.Windows.Forms.Button
    Friend WithEvents BtnScore9 As System.Windows.Forms.Button
    Friend WithEvents BtnScore8 As System.Windows.Forms.Button
    Friend WithEvents BtnScore7 As System.Windows.Forms.Button
    Friend WithEvents BtnScore6 As System.Windows.Forms.Button
    Friend WithEvents BtnScore5 As System.Windows.Forms.Button
    Friend WithEvents ScoreCard As System.Windows.Forms.PictureBox
    Friend WithEvents BtnStats As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelStats As System.Windows.Forms.Panel
    Friend WithEvents Lbl As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblStatsGreenTitle As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LvStats As System.Windows.Forms.ListView
    Friend WithEvents Col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LblStatsPutts As System.Windows.Forms.Label
    Friend WithEvents LblStatsGreens As System.Windows.Forms.Label
    Friend WithEvents LblStatDrives As System.Windows.Forms.Label
    Friend WithEvents LblStatFairways As System.Windows.Forms.Label
    Friend WithEvents CBXScoreFix As System.Windows.Forms.ComboBox
    Friend WithEvents CHBPuttMess As System.Windows.Forms.CheckBox
    Friend WithEvents PanelReRead As System.Windows.Forms.Panel
    Friend WithEvents BtnReload As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' RbtNewRound and RbtContinueRound act as an either-or pair only if they share a parent
    ''' container.
    ''' </summary>
    Friend WithEvents RbtNewRound As System.Windows.Forms.RadioButton
    Friend WithEvents RbtContinueRound As System.Windows.Forms.RadioButton
    Friend WithEvents PanelContinue As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents BtnRight2 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnLeft2 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnScoreCard2 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnMenu2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblBat2 As System.Windows.Forms.Label
    Friend WithEvents PanelScoreBtns As System.Windows.Forms.Panel
    Friend WithEvents BtnDownload As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelDownload As System.Windows.Forms.Panel
    Friend WithEvents BtnDownloadCancel As System.Windows.Forms.Button
    Friend WithEvents LVDownloads As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnDownloadOK As System.Windows.Forms.Button
    Friend WithEvents LabelDownload As System.Windows.Forms.Label
    Friend WithEvents PanelDownloadProgress As System.Windows.Forms.Panel
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents PBDownload As System.Windows.Forms.ProgressBar
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RbtClubs As System.Windows.Forms.RadioButton
    Friend WithEvents RbtStats As System.Windows.Forms.RadioButton
    Friend WithEvents LblClubDist As System.Windows.Forms.Label
    Friend WithEvents LblUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelUpdate As System.Windows.Forms.Panel
    Friend WithEvents LblVer1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdateBack As System.Windows.Forms.Button
    Friend WithEvents LblVer2 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents PBUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents LblVer As System.Windows.Forms.Label
    Friend WithEvents PanelReg As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents BtnRegNext As System.Windows.Forms.Button
    Friend WithEvents PanelReg2 As System.Windows.Forms.Panel
    Friend WithEvents BtnCode As System.Windows.Forms.Button
    Friend WithEvents EditCode As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LblDevID As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents BtnRegDone As System.Windows.Forms.Button
    Friend WithEvents PanelKeyboard As System.Windows.Forms.Panel
    ''' <summary>
    ''' Sixteen plain Button fields, Button1 to Button16, whose numbers carry no value of their own.
    ''' </summary>
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' RBTReg1 differs in letter case from RbtReg2 and RbtReg3, which VB ignores when resolving
    ''' names.
    ''' </summary>
    Friend WithEvents RbtReg3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtReg2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTReg1 As System.Windows.Forms.RadioButton
    Friend WithEvents LblCodeGood As System.Windows.Forms.Label
    Friend WithEvents PanelReg3 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents BtnReg3Done As System.Windows.Forms.Button
    Friend WithEvents LblBuy As System.Windows.Forms.LinkLabel
    Friend WithEvents LblReg3Code As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents BtnReg3Back As System.Windows.Forms.Button
    Friend WithEvents BtnReg2Back As System.Windows.Forms.Button
    Friend WithEvents PanelHiVis As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents LblHiVisBack As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents LblHiVisMid As System.Windows.Forms.Label
    Friend WithEvents LblHiVisFront As System.Windows.Forms.Label
    Friend WithEvents LblHiVisShot As System.Windows.Forms.Label
    Friend WithEvents BtnHiVizBack As System.Windows.Forms.Button
    Friend WithEvents BtnMark2 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' CourseMenu is a ContextMenu with the items MenuItem1, MenuItem3 and MenDelCourse. On Windows
    ''' CE a ContextMenu opens on tap-and-hold over the control it is assigned to.
    ''' </summary>
    Friend WithEvents CourseMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenDelCourse As System.Windows.Forms.MenuItem
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    ''' <summary>
    ''' Whether EditLoginPW hides what is typed depends on its PasswordChar setting, not on its
    ''' TextBox type.
    ''' </summary>
    Friend WithEvents EditLoginPW As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents EditLogin As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents BtnLogin As System.Windows.Forms.Button
    Friend WithEvents BtnLogin2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' InputPanel1 wraps the Windows CE soft input panel. Setting Enabled shows or hides the
    ''' on-screen keyboard, and EnabledChanged fires when the user toggles it.
    ''' </summary>
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents BtnLock As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblCheck As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' String fields start as Nothing, not an empty string. Concatenating them with &amp; still
    ''' works, but calling a method on one before assignment throws NullReferenceException.
    ''' </summary>
    Public AppPath As String
    ''' <summary>
    ''' Arrays declared with empty parentheses are Nothing until ReDim or an assignment sizes them,
    ''' so indexing Holes or Greens before that throws. After ReDim x(n), valid indexes run from 0
    ''' to n, which is n+1 elements.
    ''' </summary>
    Public Holes() As HoleType 'holds holes for course
    Public Greens() As GreenType 'Holds check code for each green
    Public ViewAngle As Double
    Public WasPortrait As Boolean
    Public MyPoint As PointType
    ''' <summary>
    ''' Both ratios start at 0 until assigned. A Double division by 0 yields Infinity or NaN rather
    ''' than an exception, so a missed assignment would surface as bad numbers, not a crash.
    ''' </summary>
    Public ScreenXRatio As Double 'Screen I made it on IPaq 1 was 3 , IPaq 4 was 2.71...
    Public ScreenYRatio As Double 'Screen I made it on IPaq 1 was 2 , IPaq 4 was 2.65...
    ''' <summary>
    ''' ImageCentre, Front and back are System.Drawing.Point structures. Assigning one copies X and
    ''' Y, and each starts at (0, 0).
    ''' </summary>
    Private ImageCentre As Point
    Private Range As Integer
    ''' <summary>
    ''' CurrentHole is a Short, range -32768 to 32767. Converting a value outside that range into it
    ''' throws OverflowException.
    ''' </summary>
    Public CurrentHole As Short
    ''' <summary>
    ''' VB identifiers are case-insensitive, so back and Back name the same field anywhere in this
    ''' class.
    ''' </summary>
    Private Front, back As Point
    Public LoadedCourse As Boolean
    ''' <summary>
    ''' FlyOverPart and FlyOverRotate share one Short declaration, and both start at 0.
    ''' </summary>
    Private FlyOverPart, FlyOverRotate As Short
    ''' <summary>
    ''' Image is IDisposable and holds native bitmap memory. Whoever replaces BackImage owns
    ''' disposing the previous image; otherwise that memory stays held until finalization.
    ''' </summary>
    Private BackImage As Image
    Private CurrentCourse As String
    ''' <summary>
    ''' Date fields such as RoundStart and GPSDateTime start at Date.MinValue. Comparing a Date to
    ''' Nothing in VB tests for exactly that default.
    ''' </summary>
    Public RoundStart As Date
    Private TriedTime As Boolean
    Private SerialNo As String
    ''' <summary>
    ''' FrontDist, MidDist and BackDist are private Doubles starting at 0.0, readable only inside
    ''' FrmMain.
    ''' </summary>
    Private FrontDist As Double
    Private MidDist As Double
    Private BackDist As Double
    ''' <summary>
    ''' SatPanel holds Panel references and is Nothing until sized. ReDim without Preserve discards
    ''' any references already stored.
    ''' </summary>
    Public SatPanel() As Panel
    ''' <summary>
    ''' sPort is Private WithEvents, so only this class can bind handlers to it through Handles
    ''' sPort.EventName. Assigning a new port instance rebinds those handlers, and setting it to
    ''' Nothing unhooks them.
    ''' </summary>
    Private WithEvents sPort As SerialNET.Port
    ''' <summary>
    ''' ReDim fills new SatFix elements with False. ReDim Preserve keeps existing values.
    ''' </summary>
    Public SatFix() As Boolean
    ''' <summary>
    ''' TickCount is an Integer with a maximum of 2,147,483,647. With VB's default integer overflow
    ''' checking, going past that raises OverflowException.
    ''' </summary>
    Public TickCount As Integer
    Public Satellites As Integer
    Public SatQuality As Double
    ''' <summary>
    ''' LastLine, DateStr and Qual are Nothing until assigned.
    ''' </summary>
    Public LastLine As String
    Public DateStr As String
    Public Qual As String
    Public GPSDateTime As Date
    Private HDOP As Double
    ''' <summary>
    ''' IsYards, Is3D, FlyOverPaused, StillRunning and IsReg all start False until code sets them.
    ''' </summary>
    Public IsYards As Boolean
    Public Is3D As Boolean
    Public FlyOverPaused As Boolean
    Public DemoPos As PointType
    Public LastDemoPos As PointType
    Public StillRunning As Boolean
    ''' <summary>
    ''' version starts at 0. Because of case-insensitivity, it is the same identifier as Version
    ''' anywhere in the class.
    ''' </summary>
    Public version As Integer
    Public IsReg As Boolean
    ''' <summary>
    ''' LoginName and LoginPW are Public, so any code holding a reference to the form can read or
    ''' change them.
    ''' </summary>
    Public LoginName As String
    Public LoginPW As String


    ''' <summary>
    ''' keybd_event synthesizes one keyboard event: bVk is the virtual-key code and bScan the scan
    ''' code. dwFlags 0 means key down and KEYEVENTF_KEYUP (2) means key up. A full key press
    ''' therefore needs two calls, the second with the key-up flag, or the key stays reported as
    ''' held.
    ''' </summary>
    Public Declare Sub keybd_event Lib "coredll.dll" ( _
            ByVal bVk As Byte, _
            ByVal bScan As Byte, _
            ByVal dwFlags As Int32, _
            ByVal dwExtraInfo As Int32)


    ''' <summary>
    ''' SetSystemTime sets the clock from a SYSTEMTIME given in UTC, not local time. ByRef passes
    ''' the structure's address, so its layout must match the native eight 16-bit fields. It returns
    ''' False on failure.
    ''' </summary>
    Public Declare Function SetSystemTime Lib "CoreDll.dll" (ByRef theDateTime As SYSTEMTIME) As Boolean
    ''' <summary>
    ''' SystemIdleTimerReset restarts the Windows CE idle countdown only once. It must be called
    ''' again before each timeout elapses to keep the device from suspending or dimming.
    ''' </summary>
    Public Declare Sub SystemIdleTimerReset Lib "coredll" ()


    ''' <summary>
    ''' GetSystemPowerStatusEx fills a SYSTEM_POWER_STATUS_EX with battery and AC state. With
    ''' fUpdate True it asks the battery driver for fresh values instead of cached ones. A nonzero
    ''' result means success, and with no access keyword this Declare is Public.
    ''' </summary>
    Declare Function GetSystemPowerStatusEx Lib "CoreDll.dll" Alias "GetSystemPowerStatusEx" (ByVal lpSystemPowerStatus As SYSTEM_POWER_STATUS_EX, ByVal fUpdate As Boolean) As Integer
    ''' <summary>
    ''' KernelIoControl sends dwIoControlCode to the kernel, with IntPtr.Zero and 0 passed when
    ''' there is no input. The caller allocates the output array, and nOutBufSize must not exceed
    ''' its length, because the native side may write that many bytes. lpBytesReturned receives the
    ''' count actually written, and False means the call failed.
    ''' </summary>
    Public Declare Function KernelIoControl Lib "CoreDll.dll" Alias "KernelIoControl" (ByVal dwIoControlCode As Int32, ByVal lpInBuf As IntPtr, ByVal nInBufSize As Int32, ByVal lpOutBuf() As Byte, ByVal nOutBufSize As Int32, ByRef lpBytesReturned As Int32) As Boolean


End Class
