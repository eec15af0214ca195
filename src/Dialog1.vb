' Runs a unit-conversion dialog for a calculator form. Checking a radio button fills both unit
' combo boxes from one of the name arrays. Button1 converts TextBox1 from ComboBox1's unit into
' ComboBox2's unit and writes the result to TextBox2, and OK copies that result back to the
' calculator form. Each unit name is looked up by its text to get a factor relative to its
' category's base unit (yinzi1/yinzi2) and a category code (tong1/tong2); the factors are then
' divided or, for temperatures, combined as offsets. The flag bian records whether TextBox2 is
' stale: any edit to the input or to either unit sets it, and only a completed conversion clears
' it, so OK sends a result only for the inputs it was computed from.
Option Explicit On
Public Class Dialog1
    ''' <summary>
    ''' Length unit names; both combo boxes are filled from this array when its radio button is
    ''' checked. The order only sets the drop-down order, because Button1_Click matches names by
    ''' text. Each name here therefore needs an identical Case in both Select blocks, or it falls to
    ''' Case Else and yields an empty result.
    ''' </summary>
    Dim changdu() As String = {"千米", "米", "分米", "厘米", "毫米", "丝米", "忽米", "微米", "纳米", "埃", "光年", "里", "丈", "尺", "寸", "分", "厘", "毫", "海里", "英里", "码", "英尺", "英寸"}
    ''' <summary>
    ''' Area names; their factors in Button1_Click are in square metres, e.g. 公顷 = 10000.
    ''' </summary>
    Dim mianji() As String = {"平方千米", "公顷", "公亩", "平方米", "平方分米", "平方厘米", "平方毫米", "平方里", "平方丈", "平方尺", "平方寸", "平方分", "平方厘", "平方毫", "市顷", "市亩", "英亩", "平方英里", "平方码", "平方英尺", "平方英寸"}
    ''' <summary>
    ''' Volume names; their factors are in cubic metres, e.g. 升 = 0.001.
    ''' </summary>
    Dim tiji() As String = {"立方米", "立方分米", "立方厘米", "立方毫米", "石", "斗", "升", "合", "勺", "撮", "毫升", "立方码", "立方英尺", "立方英寸", "蒲式耳", "配克", "加伦", "夸脱", "品脱", "液量盎司"}
    ''' <summary>
    ''' Mass names; their factors are in grams, so 千克 = 1000 and 克 = 1.
    ''' </summary>
    Dim zhiliang() As String = {"砘", "千克", "克", "毫克", "担", "斤", "两", "钱", "磅", "盎司", "打兰", "格令"}
    ''' <summary>
    ''' Temperature names, converted with offsets and fixed formulas rather than a ratio of factors.
    ''' </summary>
    Dim wendu() As String = {"摄氏度", "华氏度", "开尔文"}
    ''' <summary>
    ''' Pressure names, with factors in pascals.
    ''' </summary>
    Dim yali() As String = {"千帕", "帕", "标准大气压", "工程大气压", "毫米汞柱", "毫米水柱"}
    ''' <summary>
    ''' Heat/work names, with factors in joules.
    ''' </summary>
    Dim regong() As String = {"焦耳", "大卡", "卡", "千瓦小时", "千克力米"}
    ''' <summary>
    ''' Force names, with factors in newtons.
    ''' </summary>
    Dim li() As String = {"牛顿", "千克力", "克力", "磅力", "达因"}
    ''' <summary>
    ''' yinzi1 and yinzi2 hold the source and target unit's factor relative to its category's base
    ''' unit, or an offset for temperatures. bian starts True, so OK pushes nothing until Button1
    ''' has produced a result.
    ''' </summary>
    Dim yinzi1 As Double, yinzi2 As Double, bian As Boolean = True
    ''' <summary>
    ''' tong1 and tong2 are category codes 1 to 8, set alongside the factors; a ratio conversion
    ''' happens only when they match. Unknown names set 100 and 99, which match neither each other
    ''' nor any real code.
    ''' </summary>
    Dim tong1 As Byte, tong2 As Byte
    ''' <summary>
    ''' Pushes the converted value into CalculatorForm.Text2 and adds a history line, but only when a result
    ''' exists and still matches the current input and units. The dialog closes with OK either way.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click '确定按钮
        ' An empty TextBox2 means nothing has been converted yet or the two units were in
        ' different categories, so nothing is copied in those cases either.
        If TextBox2.Text <> "" And bian = False Then
            CalculatorForm.Text2.Text = TextBox2.Text
            ' The history line is prepended, so Text9 lists the newest conversion first. The units
            ' it records are the ones actually used, since changing either combo box would have
            ' set bian.
            CalculatorForm.Text9.Text = "单位换算：" & TextBox1.Text & ComboBox1.Text & " = " & TextBox2.Text & ComboBox2.Text & vbCrLf & CalculatorForm.Text9.Text
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Leaves the calculator form untouched, whatever result is shown.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    '以下代码是改变项目
    Private Sub RBchang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBchang.CheckedChanged
        ' CheckedChanged fires for both the radio being checked and the one being unchecked; the
        ' Checked test lets only the newly selected category act. Setting the combo texts raises
        ' their TextChanged handlers, which marks any earlier result stale, and the default pair
        ' 千米 to 米 gives a ready conversion.
        If RBchang.Checked = True Then
            Me.GroupBox1.Text = "长度"
            Me.ComboBox1.Text = "千米"
            Me.ComboBox2.Text = "米"
            ' Both lists are cleared before AddRange, so switching categories replaces the units
            ' instead of appending to the previous category's names.
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(changdu)
            Me.ComboBox2.Items.AddRange(changdu)
        End If
    End Sub
    Private Sub RBli_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForceRadio.CheckedChanged
        ' Default pair 千克力 to 牛顿; an input of 1 gives 1 × 9.80665 / 1 = 9.80665.
        If ForceRadio.Checked = True Then
            Me.GroupBox1.Text = "力"
            Me.ComboBox1.Text = "千克力"
            Me.ComboBox2.Text = "牛顿"
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(li)
            Me.ComboBox2.Items.AddRange(li)
        End If
    End Sub
    Private Sub RBmian_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBmian.CheckedChanged
        ' Default pair 平方千米 to 平方米; an input of 1 gives 1000000.
        If RBmian.Checked = True Then
            Me.GroupBox1.Text = "面积"
            Me.ComboBox1.Text = "平方千米"
            Me.ComboBox2.Text = "平方米"
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(mianji)
            Me.ComboBox2.Items.AddRange(mianji)
        End If
    End Sub
    Private Sub RBre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeatWorkRadio.CheckedChanged
        ' Default pair 卡 to 焦耳; an input of 1 gives 4.18675.
        If HeatWorkRadio.Checked = True Then
            Me.GroupBox1.Text = "热功"
            Me.ComboBox1.Text = "卡"
            Me.ComboBox2.Text = "焦耳"
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(regong)
            Me.ComboBox2.Items.AddRange(regong)
        End If
    End Sub
    Private Sub RBti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeRadio.CheckedChanged
        ' Default pair 升 to 立方米; an input of 1 gives 1 × 0.001 / 1 = 0.001.
        If VolumeRadio.Checked = True Then
            Me.GroupBox1.Text = "体积/容积"
            Me.ComboBox1.Text = "升"
            Me.ComboBox2.Text = "立方米"
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(tiji)
            Me.ComboBox2.Items.AddRange(tiji)
        End If
    End Sub
    Private Sub RBwen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBwen.CheckedChanged
        ' Default pair 开尔文 to 摄氏度, which goes through the offset branch in Button1_Click: 300
        ' gives 26.85.
        If RBwen.Checked = True Then
            Me.GroupBox1.Text = "温度"
            Me.ComboBox1.Text = "开尔文"
            Me.ComboBox2.Text = "摄氏度"
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(wendu)
            Me.ComboBox2.Items.AddRange(wendu)
        End If
    End Sub
    Private Sub RBya_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressureRadio.CheckedChanged
        ' Default pair 标准大气压 to 帕; an input of 1 gives 101325.
        If PressureRadio.Checked = True Then
            Me.GroupBox1.Text = "压力"
            Me.ComboBox1.Text = "标准大气压"
            Me.ComboBox2.Text = "帕"
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(yali)
            Me.ComboBox2.Items.AddRange(yali)
        End If
    End Sub
    Private Sub RBzhi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MassRadio.CheckedChanged
        ' Default pair 砘 to 千克; an input of 1 gives 1 × 1000000 / 1000 = 1000.
        If MassRadio.Checked = True Then
            Me.GroupBox1.Text = "质量"
            Me.ComboBox1.Text = "砘"
            Me.ComboBox2.Text = "千克"
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.Items.Clear()
            Me.ComboBox1.Items.AddRange(zhiliang)
            Me.ComboBox2.Items.AddRange(zhiliang)
        End If
    End Sub
    '转换代码
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any runtime error from here on jumps to L0, which shows a message and skips clearing
        ' bian.
        On Error GoTo L0
        ' Val reads only the leading numeric part ("12abc" gives 12, "abc" gives 0), and writing
        ' it back shows the number that is actually converted. When the text changes, this raises
        ' TextBox1_TextChanged and sets bian True, which is why bian is cleared only at the end of
        ' this method.
        TextBox1.Text = Val(TextBox1.Text)
        ' Maps the source unit name to its factor in the category's base unit and to category code
        ' tong1. Each category has one unit with factor 1 (米, 平方米, 立方米, 克, 帕, 焦耳, 牛顿). Temperature
        ' units instead get the offsets 0, 32 or 273.15.
        Select Case ComboBox1.Text
            Case "千米"
                yinzi1 = 1000
                tong1 = 1
            Case "米"
                yinzi1 = 1
                tong1 = 1
            Case "分米"
                yinzi1 = 0.1
                tong1 = 1
            Case "厘米"
                yinzi1 = 0.01
                tong1 = 1
            Case "毫米"
                yinzi1 = 0.001
                tong1 = 1
            Case "丝米"
                yinzi1 = 0.0001
                tong1 = 1
            Case "忽米"
                yinzi1 = 0.00001
                tong1 = 1
            Case "微米"
                yinzi1 = 0.000001
                tong1 = 1
            Case "纳米"
                yinzi1 = 0.000000001
                tong1 = 1
            Case "埃"
                yinzi1 = 0.0000000001
                tong1 = 1
            Case "光年"
                yinzi1 = 9460000000000000
                tong1 = 1
            Case "里"
                yinzi1 = 500
                tong1 = 1
            Case "丈"
                ' Thirds such as 10/3 are written out as full-precision Double literals; each
                ' later factor from 尺 to 毫 is a tenth of the one before.
                yinzi1 = 3.3333333333333335
                tong1 = 1
            Case "尺"
                yinzi1 = 0.3333333333333333
                tong1 = 1
            Case "寸"
                yinzi1 = 0.03333333333333333
                tong1 = 1
            Case "分"
                yinzi1 = 0.0033333333333333335
                tong1 = 1
            Case "厘"
                yinzi1 = 0.0003333333333333333
                tong1 = 1
            Case "毫"
                yinzi1 = 0.000033333333333333335
                tong1 = 1
            Case "海里"
                yinzi1 = 1852
                tong1 = 1
            Case "英里"
                yinzi1 = 1609.3
                tong1 = 1
            Case "码"
                yinzi1 = 0.9144
                tong1 = 1
            Case "英尺"
                yinzi1 = 0.3048
                tong1 = 1
            Case "英寸"
                yinzi1 = 0.0254
                tong1 = 1
            Case "平方千米"
                yinzi1 = 1000000
                tong1 = 2
            Case "公顷"
                yinzi1 = 10000
                tong1 = 2
            Case "公亩"
                yinzi1 = 100
                tong1 = 2
            Case "平方米"
                yinzi1 = 1
                tong1 = 2
            Case "平方分米"
                yinzi1 = 0.01
                tong1 = 2
            Case "平方厘米"
                yinzi1 = 0.0001
                tong1 = 2
            Case "平方毫米"
                yinzi1 = 0.000001
                tong1 = 2
            Case "平方里"
                yinzi1 = 250000
                tong1 = 2
            Case "平方丈"
                yinzi1 = 11.11111111111111
                tong1 = 2
            Case "平方尺"
                yinzi1 = 0.1111111111111111
                tong1 = 2
            Case "平方寸"
                yinzi1 = 0.0011111111111111111
                tong1 = 2
            Case "平方分"
                yinzi1 = 0.000011111111111111112
                tong1 = 2
            Case "平方厘"
                yinzi1 = 0.00000011111111111111111
                tong1 = 2
            Case "平方毫"
                yinzi1 = 0.000000001111111111111111
                tong1 = 2
            Case "市顷"
                yinzi1 = 66666.66666666667
                tong1 = 2
            Case "市亩"
                yinzi1 = 666.6666666666666
                tong1 = 2
            Case "英亩"
                yinzi1 = 4046.864798
                tong1 = 2
            Case "平方英里"
                yinzi1 = 2590000
                tong1 = 2
            Case "平方码"
                yinzi1 = 0.8361
                tong1 = 2
            Case "平方英尺"
                yinzi1 = 0.0929
                tong1 = 2
            Case "平方英寸"
                yinzi1 = 0.00064516
                tong1 = 2
            Case "立方米"
                yinzi1 = 1
                tong1 = 3
            Case "立方分米"
                yinzi1 = 0.001
                tong1 = 3
            Case "立方厘米"
                yinzi1 = 0.000001
                tong1 = 3
            Case "立方毫米"
                yinzi1 = 0.000000001
                tong1 = 3
            Case "石"
                yinzi1 = 0.1
                tong1 = 3
            Case "斗"
                yinzi1 = 0.01
                tong1 = 3
            Case "升"
                yinzi1 = 0.001
                tong1 = 3
            Case "合"
                yinzi1 = 0.0001
                tong1 = 3
            Case "勺"
                yinzi1 = 0.00001
                tong1 = 3
            Case "撮"
                yinzi1 = 0.000001
                tong1 = 3
            Case "毫升"
                yinzi1 = 0.000001
                tong1 = 3
            Case "立方码"
                yinzi1 = 0.765
                tong1 = 3
            Case "立方英尺"
                yinzi1 = 0.0283
                tong1 = 3
            Case "立方英寸"
                yinzi1 = 0.0000164
                tong1 = 3
            Case "加伦"
                yinzi1 = 0.004546
                tong1 = 3
            Case "蒲式耳"
                yinzi1 = 0.036368
                tong1 = 3
            Case "配克"
                yinzi1 = 0.009092
                tong1 = 3
            Case "夸脱"
                yinzi1 = 0.0011365
                tong1 = 3
            Case "品脱"
                yinzi1 = 0.00056825
                tong1 = 3
            Case "液量盎司"
                yinzi1 = 0.0000284125
                tong1 = 3
            Case "砘"
                yinzi1 = 1000000
                tong1 = 4
            Case "千克"
                yinzi1 = 1000
                tong1 = 4
            Case "克"
                yinzi1 = 1
                tong1 = 4
            Case "毫克"
                yinzi1 = 0.001
                tong1 = 4
            Case "担"
                yinzi1 = 50000
                tong1 = 4
            Case "斤"
                yinzi1 = 500
                tong1 = 4
            Case "两"
                yinzi1 = 50
                tong1 = 4
            Case "钱"
                yinzi1 = 5
                tong1 = 4
            Case "磅"
                yinzi1 = 453.6
                tong1 = 4
            Case "盎司"
                yinzi1 = 28.35
                tong1 = 4
            Case "打兰"
                yinzi1 = 1.771875
                tong1 = 4
            Case "格令"
                yinzi1 = 0.0648
                tong1 = 4
            Case "千帕"
                yinzi1 = 1000
                tong1 = 5
            Case "帕"
                yinzi1 = 1
                tong1 = 5
            Case "标准大气压"
                yinzi1 = 101325
                tong1 = 5
            Case "工程大气压"
                yinzi1 = 98066.5
                tong1 = 5
            Case "毫米汞柱"
                yinzi1 = 133.322
                tong1 = 5
            Case "毫米水柱"
                yinzi1 = 9.80665
                tong1 = 5
            Case "焦耳"
                yinzi1 = 1
                tong1 = 6
            Case "大卡"
                yinzi1 = 4186.75
                tong1 = 6
            Case "卡"
                yinzi1 = 4.18675
                tong1 = 6
            Case "千瓦小时"
                yinzi1 = 3600000
                tong1 = 6
            Case "千克力米"
                yinzi1 = 9.80665
                tong1 = 6
            Case "牛顿"
                yinzi1 = 1
                tong1 = 7
            Case "千克力"
                yinzi1 = 9.80665
                tong1 = 7
            Case "克力"
                yinzi1 = 0.00980665
                tong1 = 7
            Case "磅力"
                yinzi1 = 4.45
                tong1 = 7
            Case "达因"
                yinzi1 = 0.00001
                tong1 = 7
            ' The temperature units share code 8. yinzi1 here is an offset, not a multiplier, and
            ' the value 32 is what later identifies Fahrenheit.
            Case "摄氏度"
                yinzi1 = 0
                tong1 = 8
            Case "华氏度"
                yinzi1 = 32
                tong1 = 8
            Case "开尔文"
                yinzi1 = 273.15
                tong1 = 8
            ' An unrecognised name, such as text typed into the combo box, sets code 100. yinzi1
            ' keeps its previous value but goes unused, because no target code can equal 100.
            Case Else
                tong1 = 100
        End Select
        ' The same table for the target unit. It must stay in step with the one above: if the two
        ' factors for a name differed, converting a unit to itself would not return the input.
        Select Case ComboBox2.Text
            Case "千米"
                yinzi2 = 1000
                tong2 = 1
            Case "米"
                yinzi2 = 1
                tong2 = 1
            Case "分米"
                yinzi2 = 0.1
                tong2 = 1
            Case "厘米"
                yinzi2 = 0.01
                tong2 = 1
            Case "毫米"
                yinzi2 = 0.001
                tong2 = 1
            Case "丝米"
                yinzi2 = 0.0001
                tong2 = 1
            Case "忽米"
                yinzi2 = 0.00001
                tong2 = 1
            Case "微米"
                yinzi2 = 0.000001
                tong2 = 1
            Case "纳米"
                yinzi2 = 0.000000001
                tong2 = 1
            Case "埃"
                yinzi2 = 0.0000000001
                tong2 = 1
            Case "光年"
                yinzi2 = 9460000000000000
                tong2 = 1
            Case "里"
                yinzi2 = 500
                tong2 = 1
            Case "丈"
                yinzi2 = 3.3333333333333335
                tong2 = 1
            Case "尺"
                yinzi2 = 0.3333333333333333
                tong2 = 1
            Case "寸"
                yinzi2 = 0.03333333333333333
                tong2 = 1
            Case "分"
                yinzi2 = 0.0033333333333333335
                tong2 = 1
            Case "厘"
                yinzi2 = 0.0003333333333333333
                tong2 = 1
            Case "毫"
                yinzi2 = 0.000033333333333333335
                tong2 = 1
            Case "海里"
                yinzi2 = 1852
                tong2 = 1
            Case "英里"
                yinzi2 = 1609.3
                tong2 = 1
            Case "码"
                yinzi2 = 0.9144
                tong2 = 1
            Case "英尺"
                yinzi2 = 0.3048
                tong2 = 1
            Case "英寸"
                yinzi2 = 0.0254
                tong2 = 1
            Case "平方千米"
                yinzi2 = 1000000
                tong2 = 2
            Case "公顷"
                yinzi2 = 10000
                tong2 = 2
            Case "公亩"
                yinzi2 = 100
                tong2 = 2
            Case "平方米"
                yinzi2 = 1
                tong2 = 2
            Case "平方分米"
                yinzi2 = 0.01
                tong2 = 2
            Case "平方厘米"
                yinzi2 = 0.0001
                tong2 = 2
            Case "平方毫米"
                yinzi2 = 0.000001
                tong2 = 2
            Case "平方里"
                yinzi2 = 250000
                tong2 = 2
            Case "平方丈"
                yinzi2 = 11.11111111111111
                tong2 = 2
            Case "平方尺"
                yinzi2 = 0.1111111111111111
                tong2 = 2
            Case "平方寸"
                yinzi2 = 0.0011111111111111111
                tong2 = 2
            Case "平方分"
                yinzi2 = 0.000011111111111111112
                tong2 = 2
            Case "平方厘"
                yinzi2 = 0.00000011111111111111111
                tong2 = 2
            Case "平方毫"
                yinzi2 = 0.000000001111111111111111
                tong2 = 2
            Case "市顷"
                yinzi2 = 66666.66666666667
                tong2 = 2
            Case "市亩"
                yinzi2 = 666.6666666666666
                tong2 = 2
            Case "英亩"
                yinzi2 = 4046.864798
                tong2 = 2
            Case "平方英里"
                yinzi2 = 2590000
                tong2 = 2
            Case "平方码"
                yinzi2 = 0.8361
                tong2 = 2
            Case "平方英尺"
                yinzi2 = 0.0929
                tong2 = 2
            Case "平方英寸"
                yinzi2 = 0.00064516
                tong2 = 2
            Case "立方米"
                yinzi2 = 1
                tong2 = 3
            Case "立方分米"
                yinzi2 = 0.001
                tong2 = 3
            Case "立方厘米"
                yinzi2 = 0.000001
                tong2 = 3
            Case "立方毫米"
                yinzi2 = 0.000000001
                tong2 = 3
            Case "石"
                yinzi2 = 0.1
                tong2 = 3
            Case "斗"
                yinzi2 = 0.01
                tong2 = 3
            Case "升"
                yinzi2 = 0.001
                tong2 = 3
            Case "合"
                yinzi2 = 0.0001
                tong2 = 3
            Case "勺"
                yinzi2 = 0.00001
                tong2 = 3
            Case "撮"
                yinzi2 = 0.000001
                tong2 = 3
            Case "毫升"
                yinzi2 = 0.000001
                tong2 = 3
            Case "立方码"
                yinzi2 = 0.765
                tong2 = 3
            Case "立方英尺"
                yinzi2 = 0.0283
                tong2 = 3
            Case "立方英寸"
                yinzi2 = 0.0000164
                tong2 = 3
            Case "加伦"
                yinzi2 = 0.004546
                tong2 = 3
            Case "蒲式耳"
                yinzi2 = 0.036368
                tong2 = 3
            Case "配克"
                yinzi2 = 0.009092
                tong2 = 3
            Case "夸脱"
                yinzi2 = 0.0011365
                tong2 = 3
            Case "品脱"
                yinzi2 = 0.00056825
                tong2 = 3
            Case "液量盎司"
                yinzi2 = 0.0000284125
                tong2 = 3
            Case "砘"
                yinzi2 = 1000000
                tong2 = 4
            Case "千克"
                yinzi2 = 1000
                tong2 = 4
            Case "克"
                yinzi2 = 1
                tong2 = 4
            Case "毫克"
                yinzi2 = 0.001
                tong2 = 4
            Case "担"
                yinzi2 = 50000
                tong2 = 4
            Case "斤"
                yinzi2 = 500
                tong2 = 4
            Case "两"
                yinzi2 = 50
                tong2 = 4
            Case "钱"
                yinzi2 = 5
                tong2 = 4
            Case "磅"
                yinzi2 = 453.6
                tong2 = 4
            Case "盎司"
                yinzi2 = 28.35
                tong2 = 4
            Case "打兰"
                yinzi2 = 1.771875
                tong2 = 4
            Case "格令"
                yinzi2 = 0.0648
                tong2 = 4
            Case "千帕"
                yinzi2 = 1000
                tong2 = 5
            Case "帕"
                yinzi2 = 1
                tong2 = 5
            Case "标准大气压"
                yinzi2 = 101325
                tong2 = 5
            Case "工程大气压"
                yinzi2 = 98066.5
                tong2 = 5
            Case "毫米汞柱"
                yinzi2 = 133.322
                tong2 = 5
            Case "毫米水柱"
                yinzi2 = 9.80665
                tong2 = 5
            Case "焦耳"
                yinzi2 = 1
                tong2 = 6
            Case "大卡"
                yinzi2 = 4186.75
                tong2 = 6
            Case "卡"
                yinzi2 = 4.18675
                tong2 = 6
            Case "千瓦小时"
                yinzi2 = 3600000
                tong2 = 6
            Case "千克力米"
                yinzi2 = 9.80665
                tong2 = 6
            Case "牛顿"
                yinzi2 = 1
                tong2 = 7
            Case "千克力"
                yinzi2 = 9.80665
                tong2 = 7
            Case "克力"
                yinzi2 = 0.00980665
                tong2 = 7
            Case "磅力"
                yinzi2 = 4.45
                tong2 = 7
            Case "达因"
                yinzi2 = 0.00001
                tong2 = 7
            Case "摄氏度"
                yinzi2 = 0
                tong2 = 8
            Case "华氏度"
                yinzi2 = 32
                tong2 = 8
            Case "开尔文"
                yinzi2 = 273.15
                tong2 = 8
            ' 99 differs from the source's 100, so two unknown names are not treated as the same
            ' category.
            Case Else
                tong2 = 99
        End Select
        ' Temperatures cannot use a plain ratio, so they are handled first; the checks compare
        ' offsets and combo texts to pick a formula.
        If tong1 = 8 And tong2 = 8 Then '温度
            ' Neither side is Fahrenheit, so the scales differ only by an offset: value − source
            ' offset + target offset. 300 开尔文 to 摄氏度 gives 300 − 273.15 + 0 = 26.85, and Celsius
            ' to Celsius returns the input.
            If yinzi1 <> 32 And yinzi2 <> 32 Then
                TextBox2.Text = TextBox1.Text - yinzi1 + yinzi2
            ElseIf ComboBox1.Text = "华氏度" Then
                ' The source is Fahrenheit; 0.5555555555555556 is 5/9. 212 华氏度 gives 100 摄氏度 or
                ' 373.15 开尔文.
                Select Case ComboBox2.Text
                    Case "摄氏度"
                        TextBox2.Text = 0.5555555555555556 * (TextBox1.Text - 32)
                    Case "开尔文"
                        TextBox2.Text = 0.5555555555555556 * (TextBox1.Text - 32) + 273.15
                    Case "华氏度"
                        TextBox2.Text = CDbl(TextBox1.Text)
                End Select
            ElseIf ComboBox1.Text = "摄氏度" Then '摄氏度
                ' Reaching here means the target is Fahrenheit, because the first branch failed
                ' and the source offset is not 32. 100 摄氏度 gives 100 × 9 / 5 + 32 = 212.
                TextBox2.Text = TextBox1.Text * 9 / 5 + 32
            Else
                ' Only Kelvin to Fahrenheit is left: 273.15 gives 32 and 373.15 gives 212.
                TextBox2.Text = (TextBox1.Text - 273.15) * 9 / 5 + 32
            End If
        ElseIf tong1 = tong2 Then
            ' Same category, so the value is converted into the base unit and then out of it. 3 斤
            ' to 千克 gives 3 × 500 / 1000 = 1.5, and 2 英尺 to 米 gives 2 × 0.3048 / 1 = 0.6096. The
            ' text of TextBox1 is converted implicitly for the arithmetic.
            TextBox2.Text = TextBox1.Text * yinzi1 / yinzi2
        Else
            ' Different categories or an unknown unit: the output is cleared, so OK finds TextBox2
            ' empty and pushes nothing, even though bian is cleared next.
            TextBox2.Text = ""
        End If
        ' Set last, after TextBox1 was rewritten, so the result counts as current only once
        ' TextBox2 holds it.
        bian = False
        Exit Sub
L0:
        ' Reached only through On Error. The jump skips the bian = False line, so a failed
        ' conversion is not marked as a current result.
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Any edit to the input makes the shown result stale; this also fires when Button1_Click
        ' rewrites the input.
        bian = True
    End Sub
    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        ' Changing the source unit, whether by typing or by a radio handler setting its default,
        ' also marks the result stale.
        bian = True
    End Sub
    Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        ' The same rule applies to the target unit.
        bian = True
    End Sub
End Class
