' Partial form class holding the calculator window's control fields and its state. The constructor
' must call InitializeComponent before anything else, because until then every WithEvents control
' field is Nothing. Dispose releases the designer's component container and then the base form.
' The remaining private fields carry state between events: six memory strings, the operator and
' operand arrays, bracket depth, the current number and base, the last answer and a ten-entry
' history.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when called from the finalizer, so managed components are touched
        ' only on an explicit dispose. The container stays Nothing when no designer component
        ' needed it, so it is checked first.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its window handle and child
        ' controls.
        MyBase.Dispose(Disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new control to a
    ''' field moves those handlers to it. The class is Friend, so the Public ones are reachable only
    ''' inside this assembly.
    ''' </summary>
    Public WithEvents Text9 As System.Windows.Forms.TextBox
    Public WithEvents Option10 As System.Windows.Forms.RadioButton
    Public WithEvents Option9 As System.Windows.Forms.RadioButton
    Public WithEvents Text13 As System.Windows.Forms.TextBox
    Public WithEvents Text12 As System.Windows.Forms.TextBox
    Public WithEvents Text11 As System.Windows.Forms.TextBox
    Public WithEvents Option8 As System.Windows.Forms.RadioButton
    Public WithEvents Option3 As System.Windows.Forms.RadioButton
    Public WithEvents Textn As System.Windows.Forms.TextBox
    Public WithEvents Textr As System.Windows.Forms.TextBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Text5 As System.Windows.Forms.TextBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents PcButton As System.Windows.Forms.PictureBox
    Public WithEvents FractionToDecimalButton As System.Windows.Forms.PictureBox
    Friend WithEvents DmsToDegreesButton As System.Windows.Forms.PictureBox
    Friend WithEvents DegreesToDmsButton As System.Windows.Forms.PictureBox
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents PcLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents L_sum As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.Panel
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents Option7 As System.Windows.Forms.RadioButton
    Friend WithEvents Option6 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents EButton As System.Windows.Forms.PictureBox
    Friend WithEvents Com_atan As System.Windows.Forms.PictureBox
    Friend WithEvents Com_acos As System.Windows.Forms.PictureBox
    Friend WithEvents Com_asin As System.Windows.Forms.PictureBox
    Friend WithEvents Com_abs As System.Windows.Forms.PictureBox
    Friend WithEvents Com_cos As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copys As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copyj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pastes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pastej As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Views As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Viewj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitConversionMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaysBetweenMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tshui As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalendarMenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Kept on the form so one dialog instance is reused across save operations.
    ''' </summary>
    Friend WithEvents SaveFileD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents file As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TLixi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Delxx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ttongji As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The six memory slots hold text, not Double, so any arithmetic on them needs a conversion
    ''' first.
    ''' </summary>
    Dim _memoryA As String
    Dim _memoryB As String
    Dim _memoryC As String
    Dim _memoryD As String
    Dim _memoryE As String
    Dim _memoryF As String
    '————————————————————
    Dim yunsuanfu1(0) As String    '运算符一
    Dim yunsuanfu2(0) As String    '运算符二
    Dim yunsuanfu3(0) As String    '运算符三
    Dim yunsuanshu1(0) As Double   '运算数一
    Dim yunsuanshu2(0) As Double   '运算数二
    Dim yunsuanshu3(0) As Double   '运算数三
    ''' <summary>
    ''' Short limits the depth to the range -32768 to 32767.
    ''' </summary>
    Dim _bracketDepth As Short      '单击括号数值
    Dim clear As Boolean     '是否清空文本框
    ''' <summary>
    ''' Byte holds only 0 to 255, so assigning a negative number or one above 255 raises an overflow
    ''' exception.
    ''' </summary>
    Dim Textcl As Byte       '用于控制清空文本框方式初始的
    ''' <summary>
    ''' Like the arrays above, this starts with one slot and must be resized before a second
    ''' operator is stored.
    ''' </summary>
    Dim _bracketOperators(0) As String      '储存过去的运算符号（计算布局用）
    Dim zhengfu As Boolean   '运算符号
    Dim _decimalValue As Double        '当前数字的十进制值
    Dim _baseIndex As Byte   '进制输入方式
    Dim Answer As String      'ans存储值
    ''' <summary>
    ''' Upper bound 9 gives ten slots, indices 0 through 9.
    ''' </summary>
    Dim History(9) As String    '历史数值
    Dim HasHistory As Boolean    '历史显示
    Dim shuanshi As Boolean '真分数或假分数
    Dim _operandSymbol As String    '算式中代替运算数的符号
    Dim dengyu As Boolean  '等于符号
    Dim _exponentText As String
    ''' <summary>
    ''' The explicit False equals the Boolean default. hanshu, by contrast, starts True.
    ''' </summary>
    Dim _exponentEntered As Boolean = False
    Dim hanshu As Boolean = True

End Class
