' Declares Windows API entry points for finding, raising, focusing, placing and messaging windows,
' for opening files through the shell and for copying files. It also holds add-in state in
' module-level fields that any code in the assembly can read or write. Dialog objects are built by
' field initializers, so they exist once the module is first used and stay until reassigned; two
' separate Form7 objects are kept. Most fields are typed Object, so calls through them bind at run
' time. The declares pass strings as ANSI, the Declare default.
Imports System.ServiceProcess
Imports System.Windows.Forms


Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.ApplicationServices.Application
Imports Autodesk.AutoCAD.Colors

Namespace WindowInterop
Module FormLauncher


    ''' <summary>
    ''' The caller must pass a string already sized to at least scrLen characters, since the title
    ''' is written into that buffer; the return is the count of characters copied, 0 when there is
    ''' no title or the call fails.
    ''' </summary>
    Public Declare Function GetWindowTextA Lib "user32" (ByVal hWnd As Integer, _
                                                         ByVal lpString As String, _
                                                         ByVal scrLen As Integer) As Integer '取程序标题
    Public Declare Function GetForegroundWindow Lib "user32" () As Integer '获得当前活动窗口的句柄

    ''' <summary>
    ''' Returns nonzero only when Windows actually brings the window forward.
    ''' </summary>
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hWnd As Integer) As Integer 'SetForegroundWindow 实现窗体前置

    Public Declare Function ShowWindow Lib "user32" (ByVal as1 As Integer, ByVal as2 As Integer) As Integer

    Public Declare Function SetFocus Lib "user32" (ByVal hWnd As Integer) As Integer
    ''' <summary>
    ''' Either argument may be Nothing to match any class or any title; 0 means no window matched.
    ''' </summary>
    Public Declare Function FindWindowA Lib "user32" (ByVal lpClassName As String, _
                                                      ByVal lpWindowName As String) As Integer

    ''' <summary>
    ''' The wFlags value decides whether X, Y, cx and cy are applied or ignored, so a call can
    ''' reorder a window without moving or resizing it.
    ''' </summary>
    Public Declare Function SetWindowPos Lib "user32" (ByVal hWnd As Integer, _
                                                       ByVal hWndInsertAfter As Integer, _
                                                       ByVal X As Integer, ByVal Y As Integer, _
                                                       ByVal cx As Integer, ByVal cy As Integer, _
                                                       ByVal wFlags As Integer) As Integer '用于设置cad窗口为最前

    ''' <summary>
    ''' The call waits until the target window has processed the message; the meaning of the return
    ''' value depends on Msg.
    ''' </summary>
    Public Declare Function SendMessageA Lib "user32" (ByVal hWnd As Integer, _
                                                       ByVal Msg As Integer, _
                                                       ByVal wParam As Integer, _
                                                       ByVal lParam As Integer) As Integer


    ''' <summary>
    ''' Only affects windows attached to the calling thread's message queue.
    ''' </summary>
    Public Declare Function SetActiveWindow Lib "user32.dll" (ByVal hWnd As Integer) As Integer '设置当前窗口到另一窗口


    ''' <summary>
    ''' wCmd selects which related window (owner, child, next or previous) is returned; 0 means none
    ''' exists.
    ''' </summary>
    Public Declare Function GetWindow Lib "user32" (ByVal hWnd As Integer, ByVal wCmd As Integer) As Integer

    ''' <summary>
    ''' A return above 32 means the file was handed to the shell; 32 or less is an error code.
    ''' </summary>
    Public Declare Function ShellExecuteA Lib "Shell32.dll" _
        (ByVal Hwnd As Integer, _
         ByVal lpOperation As String, _
         ByVal lpFile As String, _
         ByVal lpParameters As String, _
         ByVal lpDirectory As String, _
         ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' A nonzero bFailIfExists makes the copy fail when the target exists, while 0 overwrites it; a
    ''' nonzero return means success.
    ''' </summary>
    Public Declare Function CopyFileA Lib "kernel32" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer


    ''' <summary>
    ''' These initializers run once, in declaration order, the first time any member of FormLauncher
    ''' is touched; if a form constructor throws, the module's type initialization fails and every
    ''' later access to the module throws as well.
    ''' </summary>
    Public Form13Instance As Object = New kuaid.Form13()
    Public Form14Instance As Object = New kuaid.Form14()
    ''' <summary>
    ''' Fields without initializers start at 0, False or Nothing until some caller assigns them.
    ''' </summary>
    Public PendingState As Object
    Public RetryCount As Integer
    Public TimeoutMs As Integer
    Public LastError As Integer
    Public SourceObject As Object
    Public TargetObject As Object
    Public MaxItems As Integer
    Public BufferSize As Integer
    Public PosX As Integer
    Public PosY As Integer
    Public Width As Integer
    Public Owner As Object
    Public FlagMode As Integer
    Public StepIndex As Integer
    Public ColumnCount As Integer
    Public RowCount As Integer
    Public CellIndex As Integer
    Public Level As Integer
    Public Priority As Integer
    Public Label As Object
    Public Tag As Object
    Public Cache As Object
    Public Config As Object
    Public Attempts As Integer
    Public Index As Integer
    Public Document As Object
    Public Status As Integer
    Public Session As Object
    Public Handler As Object
    Public Version As Integer
    Public IsLoaded As Boolean
    Public IsVisible As Boolean
    Public StateCode As Integer
    Public Settings As Object
    Public Theme As Object
    Public Form11Instance As Object = New kuaid.Form11()
    Public Form1Instance As Object = New kuaid.Form1()
    Public Form7Instance As Object = New kuaid.Form7()
    Public Form2Instance As Object = New kuaid.Form2()
    Public Offset As Integer
    Public ItemCount As Integer
    Public Delay As Integer
    Public Form3Instance As Object = New kuaid.Form3()
    Public Form12Instance As Object = New kuaid.Form12()
    Public MainFormInstance As Object = New kuaid.MainForm()
    Public Form9Instance As Object = New kuaid.Form9()
    ''' <summary>
    ''' This Form7 object is distinct from Form7Instance, so state set on one does not appear on the
    ''' other.
    ''' </summary>
    Public SecondForm7Instance As Object = New kuaid.Form7()
    Public Scale As Integer
    ''' <summary>
    ''' New Integer(10) gives indices 0 through 10, eleven elements all starting at zero; because it
    ''' is held as Object, element access is late-bound.
    ''' </summary>
    Public Indices As Object = New Integer(10) {}
    Public Ticks As Integer
    Public Mask As Integer
    Public Tooltip As Object
    Private pendingCount As Integer
    Public Points As Object
    Public Gap As Integer
    Public Form4Instance As Object = New kuaid.Form4()
    Public Form5Instance As Object = New kuaid.Form5()
    Public Anchor As Object
    Public Layer As Object
    Public Pattern As Object
    Public BlockRef As Object
    Public Host As Object
    Public Margin As Integer
    Public Span As Integer
    Public Caption As Object
    Public Filter As Object
    Public Key As Object
    Public Source As Object
    Public Elevation As Double
    Public Distance As Double
    Public Selection As Object
    Public Result As Object
    Public Threshold As Integer
    Public Limit As Integer
    Public Sequence As Integer
    Public StartTicks As Long
    Public EndTicks As Long
    Public ElapsedTicks As Long
    Public Marker As Object
    Public Rank As Integer
    Public Weight As Integer
    Public Order As Integer
    Public Payload As Object
    Public Template As Object
    Public Slot As Integer
    Public Tier As Integer
    Public Group As Integer
    Public Segment As Integer
    Public Bucket As Integer
    Public Batch As Integer
    ''' <summary>
    ''' Friend limits this field to the current assembly, unlike the Public fields around it.
    ''' </summary>
    Friend Catalog As Object
End Module
End Namespace

Namespace StartupServices
Module StartupModule
    ''' <summary>
    ''' This field lives in its own module and namespace and starts as Nothing, independent of the
    ''' FormLauncher fields.
    ''' </summary>
    Public SharedState As Object
End Module
End Namespace
