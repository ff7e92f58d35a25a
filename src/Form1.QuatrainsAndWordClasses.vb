' Generates five-character quatrains from phrase tables and shows reference lists of characters on
' a Windows Form. Button49_Click reads a rhyme set from Label20 and filters the Example phrase
' tables by it. It then splices random head and tail phrases into lines until the character-pair
' checks against strings built from table 13 pass, or until 500 passes run out. The other buttons
' either send a fixed or DzcAll-loaded character string through ShowWYc, which annotates each
' character with T2PZ, or switch which of GroupBox5, GroupBox13 and GroupBox15 is visible. ReadLIB
' and readDzcall are called only when a sentinel slot is still zero or empty.
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Cryptography
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character set used by Button49_Click to validate Label20: at least 16 of the label's first
    ''' 20 characters must occur in it.
    ''' </summary>
    Dim CK1 As String

    ''' <summary>
    ''' TextBox27 to TextBox30 receive the four line arrangements from Button49_Click, and TextBox28
    ''' also shows its rejection message; TextBox31 is the shared output for every character list.
    ''' </summary>
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button52, Button53 and Button60 each show exactly one of these group boxes, while ShowWYc
    ''' and Button56 hide all three.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox


    ''' <summary>
    ''' Builds up to six five-character lines, p1 to p6, by splicing a four-character head phrase
    ''' onto a six-character tail phrase, then writes four-line arrangements of them. Example: head
    ''' "ABCD" and tail "EFGHIJ" give p1 = "ABEFG" and p2 = "CDHIJ", so the couplet ends on the
    ''' tail's last character, which was filtered to be in the rhyme set.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim W1(20000) As String, W2(20000) As String
        Dim per As String
        Dim Nop As Integer, P As Integer, O As String
        Dim i, j, Rh, Rh1, Rh2 As Integer, s As String
        Dim Dex As Boolean
        Dim Rddpz As Integer
        Dim qy, Py1, Py2, Pq As String
        Dim p1, p2, p3, p4, p5, p6 As String
        qy = Label20.Text
        s = ""
        Nop = 0
        ' Validation needs more than 20 characters, with at least 16 of the first 20 found in CK1.
        ' A text of 20 characters or fewer leaves Nop at 0 and is rejected, and so is a text with
        ' only 15 matches.
        If Len(qy) > 20 Then
            For i = 1 To 20
                s = Mid(qy, i, 1)
                If InStr(CK1, s) > 0 Then
                    Nop += 1
                End If
            Next
        End If
        If Nop <= 15 Then
            TextBox28.Text = "必须先在模块[韵与韵尾]中指定韵。绝句，一定是平韵！"
            Label20.Text = ""
            Exit Sub
        End If

        Nop = 0
        ' A zero Examplen(8) means the phrase tables are not loaded yet, so ReadLIB runs before
        ' any Example entry is read.
        If Examplen(8) = 0 Then Call ReadLIB()
        '===============以上共用于确定主流山水诗，宜望望。 
        '主流：第13类(2),在第5类(1) 
        '不考虑韵字了，也不考虑与5相对的字

        j = 13
        Dim Pj1, Pj2, Pjf As String

        Pj1 = ""
        Pj2 = ""
        Pjf = ""
        ' Table 13 is split by entry index into three concatenated strings: entries 1 to 2174 go
        ' to Pj1, entries 2175 to 3011 go to Pj2, and the rest go to Pjf. The later checks search
        ' Pjf and Pj1 for two-character keys with InStr.
        For i = 1 To Examplen(j)
            qy = Example(j, i)
            If i <= 2174 Then Pj1 &= qy
            If i > 2174 And i <= 3011 Then Pj2 &= qy
            If i > 3011 Then Pjf &= qy
        Next

        O = Label20.Text
        If O = "" Then O = "东同童僮铜桐峒筒瞳中衷忠盅虫冲终忡崇嵩菘戎绒弓躬宫穹融雄熊穷冯风枫疯丰充隆窿空公功工攻蒙朦瞢笼胧栊咙聋珑砻泷蓬篷洪荭红虹鸿丛翁嗡匆葱聪骢通棕烘崆"
        '----------------------
        Randomize(Now.Millisecond)
        j = 11
        Nop = 0
        Rh = 0
        ' W1 gets every table-11 phrase whose last character is in the rhyme set O. Rh1 keeps this
        ' count because Rh is reused for W2.
        For i = 1 To Examplen(j)
            qy = Example(j, i)
            If InStr(O, Mid(qy, Len(qy), 1)) >= 1 Then
                Rh += 1
                W1(Rh) = qy
            End If
        Next
        Rh1 = Rh

        Dim Abx21(20000), Abx22(20000) As String
        Dim R12, R11, R22, R21, Oking, Rr As Integer
        Oking = 0
        p1 = ""
        p2 = ""
        p3 = ""
        p4 = ""
        p5 = ""
        p6 = ""
        ' Each pass rebuilds the poem from scratch, with Rddpz counting passes from its default of
        ' 0. The loop ends once p6 is produced or after 500 passes; in the second case, whatever
        ' lines the last pass left, possibly empty, are shown.
        Do While Oking < 1

            Rddpz += 1
            Py1 = W1(1 + Int(Rnd() * Rh1))  '出韵句句尾
            per = Py1

            J = 12 '出韵句去除第1字的韵尾，中间会有一字不算尾音韵，期限制△的作用

            ' W2 is rebuilt on every pass from the rhyming table-12 phrases, skipping any that
            ' if_Repeat flags against per, which at this point holds only Py1.
            Rh = 0
            For i = 1 To Examplen(j)
                qy = Example(j, i)
                If Not if_Repeat(per, qy) Then
                    If InStr(O, Mid(qy, Len(qy), 1)) >= 1 Then
                        Rh += 1
                        W2(Rh) = qy
                    End If
                End If
            Next
            Rh2 = Rh
            Py2 = W2(1 + Int(Rnd() * Rh))
            per &= Py2

            j = 16 '出韵句句首
            Nop = 0
            ' Head candidates for the first couplet come from table 16, excluding any flagged
            ' against the tails chosen so far.
            For i = 1 To Examplen(j)
                qy = Example(j, i)
                If Not if_Repeat(per, qy) Then '当前组合里面，如果出现了这个，就返回Truh,
                    Nop += 1
                    Abx21(Nop) = qy
                End If
            Next
            P = Nop
            R12 = 0
            ' A head is accepted only when each of its two lines has its second and fifth
            ' characters, taken as a pair, somewhere in Pjf; for "ABEFG" the key is "BG". Tries
            ' stop once the count exceeds half the candidate count. On failure p1 stays empty,
            ' which skips the rest of this pass.
            Do
                R12 += 1
                Pq = Abx21(1 + Int(Rnd() * Nop)) '出韵首句
                p1 = Mid(Pq, 1, 2) & Mid(Py1, 1, 3)
                p2 = Mid(Pq, 3, 2) & Mid(Py1, 4, 3)
                '出韵首句的组合
                Dex = True '必须要有押韵模式中的,中间的一字
                If InStr(Pjf, Mid(p1, 2, 1) & Mid(p1, 5, 1)) < 1 Then Dex = False
                If InStr(Pjf, Mid(p2, 2, 1) & Mid(p2, 5, 1)) < 1 Then Dex = False
                If Dex = False Then p1 = ""
            Loop Until Dex Or R12 > P / 2
            If p1 <> "" Then '成功再出一句
                ' Adding the accepted head to per stops the second couplet's head from repeating
                ' it.
                per &= Pq
                '--------
                j = 17
                Nop = 0
                For i = 1 To Examplen(j)
                    qy = Example(j, i)
                    If Not if_Repeat(per, qy) Then '当前组合里面，如果出现了这个，就返回Truh,
                        Nop += 1
                        Abx22(Nop) = qy
                    End If
                Next
                P = Nop
                R22 = 0
                ' The second couplet uses the same acceptance rule, pairing a table-17 head with
                ' Py2 to form p3 and p4; p3 stays empty on failure.
                Do
                    R22 += 1
                    Pq = Abx22(1 + Int(Rnd() * Nop)) '出韵末句
                    p3 = Mid(Pq, 1, 2) & Mid(Py2, 1, 3)
                    p4 = Mid(Pq, 3, 2) & Mid(Py2, 4, 3)
                    Dex = True '必须要有押韵模式中的,中间的一字
                    If InStr(Pjf, Mid(p3, 2, 1) & Mid(p3, 5, 1)) < 1 Then Dex = False
                    If InStr(Pjf, Mid(p4, 2, 1) & Mid(p4, 5, 1)) < 1 Then Dex = False
                    If Dex = False Then p3 = ""
                Loop Until Dex Or R22 > P / 2
            End If
            '--第一步结束-----------------
            p5 = "" : p6 = ""
            ' The extra lines reuse the first two characters of an existing line. p5 takes p3's
            ' opening plus the last three characters of a W1 phrase, and p6 takes p1's opening
            ' plus those of a W2 phrase.
            If p1 <> "" And p3 <> "" Then
                '以下为承转合,起承转合，刚好是一个无限循环的过程，思考，绕道，过桥，
                per = p1 & p2 & p3 & p4

                R11 = 0
                P = Rh1
                Do
                    R11 += 1
                    qy = W1(1 + Int(Rnd() * Rh1)) '出韵句句首
                    ' At most P redraws: when every phrase repeats the poem, this try fails.
                    Rr = 0
                    Do While if_Repeat(per, qy) And Rr < P
                        Rr += 1
                        qy = W1(1 + Int(Rnd() * Rh1))
                    Loop

                    p5 = Mid(p3, 1, 2) & Mid(qy, 4, 3)
                    ' Besides the Pjf check on characters 2 and 5, p5 needs characters 1 and 3 as
                    ' a pair in Pj1, and the drawn phrase must not repeat the poem. The outer loop
                    ' allows up to Rh1 + 1 tries.
                    Dex = Not if_Repeat(per, qy)
                    If InStr(Pjf, Mid(p5, 2, 1) & Mid(p5, 5, 1)) < 1 Then Dex = False
                    If InStr(Pj1, Mid(p5, 1, 1) & Mid(p5, 3, 1)) < 1 Then Dex = False
                    If Dex = False Then p5 = ""
                Loop Until Dex Or R11 > P

                If p5 <> "" Then

                    ' Adding p5 to per keeps the p6 draw from reusing it.
                    per = p1 & p2 & p3 & p4 & p5

                    R21 = 0
                    P = Rh2
                    Do
                        R21 += 1
                        qy = W2(1 + Int(Rnd() * Rh2)) '出韵句句尾
                        Rr = 0
                        Do While if_Repeat(per, qy) And Rr < P
                            Rr += 1
                            qy = W2(1 + Int(Rnd() * Rh2))
                        Loop
                        ' p6 goes through the same three checks as p5, with up to Rh2 + 1 tries.
                        p6 = Mid(p1, 1, 2) & Mid(qy, 4, 3)
                        Dex = Not if_Repeat(per, qy)
                        If InStr(Pjf, Mid(p6, 2, 1) & Mid(p6, 5, 1)) < 1 Then Dex = False
                        If InStr(Pj1, Mid(p6, 1, 1) & Mid(p6, 3, 1)) < 1 Then Dex = False
                        If Dex = False Then p6 = ""
                    Loop Until Dex Or R21 > P
                End If
            End If

            If p6 <> "" Then Oking = 10

            If Rddpz >= 500 Then Oking = 10
        Loop

        ' Each box gets two couplets separated by a blank line: p1 p2 / p3 p4, p6 p2 / p3 p4, p3
        ' p4 / p1 p2 and p5 p4 / p1 p2. p6 and p5 take the place of the line whose opening they
        ' copied.
        TextBox27.Text = p1 & vbNewLine & p2 & vbNewLine & vbNewLine & p3 & vbNewLine & p4
        TextBox30.Text = p6 & vbNewLine & p2 & vbNewLine & vbNewLine & p3 & vbNewLine & p4
        TextBox29.Text = p3 & vbNewLine & p4 & vbNewLine & vbNewLine & p1 & vbNewLine & p2
        TextBox28.Text = p5 & vbNewLine & p4 & vbNewLine & vbNewLine & p1 & vbNewLine & p2

    End Sub

    ''' <summary>
    ''' Writes the constant's characters five per row, each followed by its T2PZ text and two
    ''' spaces, then appends the notes ct(12) to ct(60) with a blank line after each. Unlike
    ''' ShowWYc, it leaves the group boxes as they are.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Const Cky As String = "不便别必嗤常才猝咚殆迭都呃凡甫非共刚呱更果概苟互很忽狠胡还亟仅决唧均将就极渐皆究竟绝谨较遽恐狂乱历另" & _
       "屡略咩弥猛莫蛮唔噗霹颇却岂恰确仍似始尚殊甚稍速遂太徒特突务勿唯妄宛惟未毋先呷咻唏旋相虚须也亦又尤已庸" & _
       "愈晏欲永犹约越预专乍再则只暂曾最正直真祗终骤"
        Dim ct(100) As String
        Dim i, j As Integer
        Dim s, pf As String

        s = ""
        j = 0
        For i = 1 To Len(Cky)
            j += 1
            pf = Mid(Cky, i, 1)
            s &= pf & T2PZ(pf) & "  "
            If j = 5 Then
                s &= vbNewLine & vbNewLine
                j = 0
            End If
        Next

        ct(13) = "文言虚词中副词最多最杂,分八类"
        ct(14) = "一、程度副词"
        ct(15) = "1、表程度进步：益、愈、弥、尤、加、倍"
        ct(16) = "2、表最高程度：甚、至、绝、殊、"
        ct(17) = "最、极、良、颇。"
        ct(18) = "3、表程度轻：少、稍、略。"
        ct(19) = ""

        ct(20) = "二、范围副词"
        ct(21) = "1、表范围广：  悉、咸、皆、尽、"
        ct(22) = "毕、具、胜、并、既。"
        ct(23) = "2、表范围有限：但、徒、第、直、"
        ct(24) = "独、止、啻、惟、唯。"
        ct(25) = "3、表总共或共同：  凡、共、俱、"
        ct(26) = "并、同、相、相与。"
        ct(27) = ""

        ct(28) = "三、时间副词"
        ct(29) = "1、表过去：向、曩、尝、曾、业、"
        ct(30) = "既已、即、适。"
        ct(31) = "2、表正进行或正巧 方、会、适、质"
        ct(32) = "3、表时间短：俄、俄而、有顷、旋"
        ct(33) = "少顷、寻、斯须、少间、未几、已而"
        ct(34) = "顷刻、既而。"
        ct(35) = "4、表动作将发生： 行、行将、且、垂。"
        ct(36) = "5、表时间终结：卒、终、遂、竟。"
        ct(37) = ""

        ct(38) = "四、情态副词"
        ct(39) = "表动作快：立、即、遽、猝、暴、亟、乍"
        ct(40) = "表连续或反复：乃、遂、更、复、亦、辄"
        ct(41) = "表动作经常与持久：每、时、雅、数、"
        ct(42) = "亟、恒、累、素。"
        ct(43) = "表短暂或特意：聊、且、姑、故、固、权"
        ct(44) = ""
        ct(45) = "五、肯定副词"
        ct(46) = "表的确、确实：  诚、信、良、必、果。"
        ct(47) = ""

        ct(48) = "六、否定副词"
        ct(49) = "弗、毋、无、勿、莫、微、未、非、匪。"
        ct(50) = ""

        ct(51) = "七、语气副词"
        ct(52) = "1、表猜测：殆、庶、几。"
        ct(53) = "2、表祈使：幸、唯、愿。"
        ct(54) = "3、表转折 ：顾。"
        ct(55) = "4、表反诘：岂、其、宁、独。"
        ct(56) = ""

        ct(57) = "八、谦敬副词"
        ct(58) = "1、谦词： 窃、请、敢、敬、谨。"
        ct(59) = "2、敬词 幸、垂、辱、惠。"
        ct(60) = ""
        ct(61) = ""
        ' ct(12) is never assigned, so it adds only line breaks before the first note; ct(61)
        ' falls outside the loop.
        For i = 12 To 60
            s &= ct(i) & vbNewLine & vbNewLine
        Next

        TextBox31.Text = s

    End Sub

    Private Sub TextBox31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Shows this constant character list through ShowWYc.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Const Cky As String = "哺奔悖搏泊葆蔽表辨辩霸颁偿彻怵惩措摧斥赤趁蹙辍餐凋啖导度敌旦盗睹贷趸蹈扼乏分发否奋富愤抚腐覆饭共感更构矜观购躬唤幻悔惑核" & _
        "话阂假具决击拒据教渐究纠绝继节藉警践踞集霁刊勘叩堪恐愧扩历履旅疗聆联莅览邻酹名命媚寐泯眠觅贸铆靡面凝逆匹迫却囚寝弃期栖祈" & _
        "祛穷窃趋迄驱濡燃稔糅丧书事似声始属抒损授摄涉疏示索署耸蚀视誓诉诵逝遂颂食驶汰为亡悟慰晤枉畏谓违享巡幸形徇徙循悉惜戏旋殉泄" & _
        "讯逊须飨骧与予亚刈厌囿圆夭宜寓御忆愈意抑曰欲浴疑盈育荫营蕴誉语诱越逾遗阅预主之伫兆召嘱尊展振撰滞瞻终绽臻著诊责赞逐酌骤"

        ShowWYc(Cky)

    End Sub

    ''' <summary>
    ''' Makes GroupBox5 the only visible group box and clears TextBox31; Button53 and Button60 do
    ''' the same for their own box.
    ''' </summary>
    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox5.Visible = True
        GroupBox13.Visible = False
        GroupBox15.Visible = False
        TextBox31.Text = ""
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = True
        GroupBox5.Visible = False
        GroupBox15.Visible = False
        TextBox31.Text = ""
    End Sub
    ''' <summary>
    ''' Formats dm one character at a time as the character, its T2PZ text and two spaces, with a
    ''' blank line after every fifth character; 12 characters give rows of 5, 5 and 2. All three
    ''' group boxes are hidden first.
    ''' </summary>
    Private Sub ShowWYc(ByVal dm As String)
        GroupBox5.Visible = False
        GroupBox13.Visible = False
        GroupBox15.Visible = False

        Dim i, j As Integer
        Dim s, pf As String

        s = ""
        j = 0
        For i = 1 To Len(dm)
            j += 1
            pf = Mid(dm, i, 1)
            s &= pf & T2PZ(pf) & "  "
            If j = 5 Then
                s &= vbNewLine & vbNewLine
                j = 0
            End If
        Next
        TextBox31.Text = s
    End Sub


    ''' <summary>
    ''' DzcAll is loaded on first use, detected by an empty DzcAll(1, 1); column 1 of row 22 is then
    ''' shown.
    ''' </summary>
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DzcAll(1, 1) = "" Then Call readDzcall()
        Dim Cky As String

        Cky = DzcAll(22, 1)

        ShowWYc(Cky)
    End Sub

    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Const Cky As String = "初春晨朝代冬底当旦点顿伏分古后回久今季纪节近间腊黎明暮末秒年前期秋日世刹岁时晌朔生瞬霎天午晚先夏夕宵息旬昔夜" & _
        "月周早昨钟"

        ShowWYc(Cky)

    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DzcAll(1, 1) = "" Then Call readDzcall()
        Dim Cky As String

        ' Rows 13 and 14 of column 1 are joined into one list before display.
        Cky = DzcAll(13, 1) + DzcAll(14, 1)

        ShowWYc(Cky)
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DzcAll(1, 1) = "" Then Call readDzcall()
        Dim Cky As String

        Cky = DzcAll(8, 1)

        ShowWYc(Cky)
    End Sub

    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox15.Visible = True
        GroupBox5.Visible = False
        GroupBox13.Visible = False
        TextBox31.Text = ""
    End Sub

    ''' <summary>
    ''' Hides all three group boxes, then shows the labelled lists ct(1) to ct(24), each followed by
    ''' a blank line.
    ''' </summary>
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim ct(100) As String
        Dim s As String
        GroupBox15.Visible = False
        GroupBox5.Visible = False
        GroupBox13.Visible = False

        ct(1) = "（颜色） 苍 葱 丹 红 棕 黄 金 灰 蓝 霓 青 彤 玄 幽 朱 绯 银 白 碧 藏 赤 翠 靛 赫 褐 黑 绿 素 紫 绛 赭 黛 黯"
        ct(2) = ""
        ct(3) = "（五行） 金 木 水 火 土"
        ct(4) = ""
        ct(5) = "（生肖） 鼠 牛 虎 兔 龙 蛇 马 羊 猴 鸡 狗 猪"
        ct(6) = ""
        ct(7) = "子 丑 寅 卯 辰 巳 午 未 申 酉 戌 亥"
        ct(8) = ""
        ct(9) = "（序词） 甲 乙 丙 丁 戊 己 庚 辛 壬 癸"
        ct(10) = ""
        ct(11) = "（数词） 零 一 二 三 四 五 六 七 八 九 十 百 千 万 兆 亿 半 倍 两 俩 仨 廿 卅"
        ct(12) = ""
        ct(13) = "（方位） 东 西 南 北 中 内 外 上 下 左 右 前 后 里 缘 边 侧 底 顶 间 端 末 角 头 首 尾 远 近 旁 濒 畔 滨 郊 麓"
        ct(14) = ""
        ct(15) = "（连词） 爰 但 倘 且 俾 既 或 暨 而 虽 及 和 并 宁"
        ct(16) = ""
        ct(17) = "（介词） 於 俟 自 偕 据 把 沿 由 与 按 往 同 比 因 在 除 向 于 以 被 从 对 经"
        ct(18) = ""
        ct(19) = "（代词） 咱 你 怎 朕 您 咋 伊 某 它 啥 何 敝 这 哪 她 俺 孰 兹 谁 他 己 吾 彼 今 诸 每 其 我 那 此 各 斯 之"
        ct(20) = ""
        ct(21) = "（叹词，多句首）噢 唉 唷 噫 嗨 嘿 哦 咦 唆 哎 哟 吁 呸 喏 嗄 嗯 呀 啊 嘻 嗟"
        ct(22) = ""
        ct(23) = "（叹词，多句末）呐 哉 嘛 啦 呕 啵 咧 兮 呢 喔 吧"
        ct(24) = ""

        s = ""
        For i = 1 To 24
            s &= ct(i) & vbNewLine & vbNewLine
        Next
        TextBox31.Text = s

    End Sub


    ''' <summary>
    ''' Passes the caret position and the full text to Get_Words2 and shows the first half of its
    ''' result in TextBox16, using integer division: a 6-character result shows 3 characters, and a
    ''' 5-character one shows 2.
    ''' </summary>
    Private Sub TextBox19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim x1 As Integer
        Dim lpX, Str1 As String
        x1 = TextBox19.SelectionStart
        Str1 = TextBox19.Text
        lpX = Get_Words2(Str1, x1)

        TextBox16.Text = Mid(lpX, 1, Len(lpX) \ 2)
    End Sub

    ''' <summary>
    ''' Keeps the selection length at zero while the mouse moves over TextBox19.
    ''' </summary>
    Private Sub TextBox19_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        TextBox19.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Shows this constant character list through ShowWYc.
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Const Cky As String = "安爱艾蔼便傧勃卑嬖孛宝巴彬忭拜斌棒毖炳白苞褒辟骠倡姹宠崇常慈成承昌昶淳澄澈灿痴睬称粲粹纯脆茌诚赤醇长馋到大妒定对当戴抖敦" & _
        "澹端笃谠达逗丰奉富斐肥芳芾菲蕃乖仡光公刚哏哿固恭感敢杲果炅瑰甘管耿艮贵过顾高鬼会华厚和哈好宏弘怀恒悍慧憨欢洪活浩滑灏火焕" & _
        "煌狠皓红花荟蕻豁豪贺赫还闳鸿佳佶佼俊俭健僭冀净劲吉嗟嘉均坚基奖姣娇娟嫉寂尖尽廑徼忌急挢捷敬晶杰洁浃济炯狷皎祭简精经荩菁觊" & _
        "謇警讲谨贱钧锦靓靖静侃剀匡叩可哙夸宽康快恪恳恺悃慨犒肯苦酷阔丽乐亮利娈廉恋懔戾朗洌浏溜灵烈牢率略粼胪良茏荦酹陋隆冥劢勉勐" & _
        "名妙宓密慕懋敏明曼满眄眇睦穆美茂蜜谧迷凝宁念能腻袅丕佩偏娉平朴盼缥裒企俅俏倩全劬勤巧庆强恰悄悫惬愀慊期浅清琦确祺绮绻芊萋" & _
        "虔谦趣轻钦锖阒齐仁仞娆容柔润热瑞睿肜苒荣认轫软锐韧饶上剡劭善圣埽姝实尚帅思悚慎是晟松殊淑深烁熟爽盛祀神竦绥胜舒赏适邃钐韶" & _
        "顺颂傥叹坦头妥婷恬惕推泰甜疼贪通铁锬阗陶伟妩婉完怃旺望武沃炜玮畏稳芜菀蓊蔚韪僖儇向喜娴小希忻恂惜想惺新显晰枭欣歆洵潇煊熙" & _
        "玄祥秀细绚羡翕行许详谐谢贤跹逊鑫雄需馐香驯骁鲜义仰优俨允勇匀友喁夤夷奕妍嫣宜尤嶷幽应怡怿悦愉愿懿拥揖易晔欲殷毅滟滢烨熠猗" & _
        "玉用益硬约耀腴艳荧莹要誉谒迎迓郁阳雅雩颖饫中倬准凿卓哲壮奘孳尊崭彰忠忮抓挚整昭智正注湛灼珍直真祗祝祯缜肫臧茁著蓁谆贞赞重" & _
        "钟铮锃锺"
        Dim s As String
        s = ""
        ShowWYc(Cky)
    End Sub

    ''' <summary>
    ''' Shows this constant character list through ShowWYc.
    ''' </summary>
    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Const Cky As String = "傲哀懊拗暗暧矮黯不别卑孛怖悖悲愎憋暴板甭白稗笨绷薄褊败鄙丑伧侈刍叱呲嗔嘈媸孱差忏忡怅怆怊怵恻惆惨惭愁憷撺斥次残潮猖痴碜粗" & _
        "糙绌羼臭舛草蚩蠢诧踟蹰错陈黪低刁单呆嗲堵大忉怛恫惦惮惰憝斗歹殆殚毒沓淡渎瘅笃荡诞贷钝阽黩噩恶愕讹诶乏反否复废弗彷怫悱棼泛" & _
        "浮烦纷菲讽负费非嘎垢孤寡干怪戆挂槁犷瞽矜聒虢诟诡贵鬼华呵坏害寒幻恚恨悍悔患惶憨憾昏晦横浑混滑火狠猴猾秽胡花荒诃谎豪骇黑侥" & _
        "倔倨假僭僵噍奸娇孑寂峻忌急恝惊惧拘挤掎旧桀沮犟狙狡狷畸疾瘠矍窘窭紧绝艰艽苴觖诘谫谲贱趄蹇骄龃亢侉倥哙恐愦愧抠枯狂狯空糠苛" & _
        "苦酷乱俚冷凉凛剌劣厉吝啷娄寥廪怜愣懒懔戾撸浪滥烂烈獠率癃碌老虑詈谅赖辣遴陋零鲁冒冥墨密寞悯愍懑懵暝朦木毛没渺湎满漠漫瞀瞑" & _
        "瞢秘糜缈茫莫莽蔑蛮谩谬闵闷骂麻哝嫩孬忸怒恧恼懦泞牛狃狞睨腻虐讷赧逆闹难馁驽怄偏僻坡怕批抨掊泼滂皮破贫骗凄峭崎巧强怯悛悭愀" & _
        "慊气浅潜硗穷窃缺茕诎诮谴轻辁骞黢冗娆弱缛肉荏轫软饶什伤似俗傻啬奢忪恕悚慑损散杀森死涩溲琐生疏瘦碎祟私竦索肃肆膻臊说谇酥酸" & _
        "骚佻偷傥图土徒忝恸淘痛秃腆讨贪颓饕伪勿妄威怃惋惘未杌枉歪污猥玩畏紊罔芜芴菀误阢顽龌下亵休儇凶哓喧嘘嫌小巽恂恟恤悬惜斜熊狎" & _
        "玄瞎系絮细羞腥萧葸虚辛邪险黠严亚厌原圆堙妖宥幽庸异忧怏怨恹悒愚愠挹殷油淫疑硬窳臆荫虞衍讶赝迂郁野阴隐馀黝龉卮咒宰左忮怍怔" & _
        "恣惴憎拙摭杂浊滞炸皱窄糟脏褶诅谪责贼赘躁轧轸重震颛鲰鸷"

        ShowWYc(Cky)
    End Sub


End Class
