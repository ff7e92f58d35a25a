' Fills TextBox31 with fixed character lists, each entry followed by its T2PZ result, and runs an
' interactive pairing lookup for one line of text. The lookup starts in Ju2Words, which cuts
' TextBox6 into one- and two-character segments, each ending in "*", and writes them to TextBox37.
' Button121Click then splits TextBox37 into ww and builds a matching candidate string in wd for
' each segment. The candidates come from BK_w2w_Sz or BK_w2w_dz, and only those passing
' Check_DL_PZ are kept. TextBox38_MouseClick walks the segments one click at a time, with
' TextBox38.Tag as the current index and Button121.Tag as the segment count, and appends each pick
' to TextBox39, so Button121Click must run before any click in TextBox38. The other handlers pass
' DzcAll rows loaded on demand, Dlc_aa entries or a fixed list to ShowWYc or TextBox3.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Segments of TextBox37 split on "*", indexed in step with wd, which holds the concatenated
    ''' candidates for each segment.
    ''' </summary>
    Dim ww() As String
    Dim wd() As String
    ''' <summary>
    ''' Current segment index for TextBox38_MouseClick; Button121Click declares its own local j, so
    ''' only the click handler uses this field.
    ''' </summary>
    Dim j As Integer
    ''' <summary>
    ''' Only element 0 is read here, as the default input line when TextBox6 is empty.
    ''' </summary>
    Dim Txt1() As String


    ''' <summary>
    ''' Pairing panel controls: TextBox6 holds the input line, TextBox37 its segmentation, TextBox38
    ''' the candidate list, TextBox39 the picks so far and Label29 the prompt.
    ''' </summary>
    Friend WithEvents Button121 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label

    ''' <summary>
    ''' Builds two lists in one string: first single characters five per row, then two-character
    ''' words three per row, each item written as its text, its T2PZ result and two spaces.
    ''' </summary>
    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "花清金白明雪青光阴红黄翠火碧暗绿通堂丹苍紫彩朱素昏粉精沉银艳乌茫枯冥净茶辉蒙殷浓澄赤血丽黑灰润杂淡墨鲜皎藻瓦洁黛滞斑皓烂柔绛厚森朗透耀蓝油褐蜡晦腻黯豁湛荫煌漆亮彤显皂闪晶馥莹黔驼澈烁驳橙棕绯铮邃晃蔚赭熠嫣璨皑酡锱灿斓璀绚黝黧熹靛"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            ' cd1 counts the items in the current row; at 5 it ends the row with a blank line and
            ' restarts, so 12 characters give rows of 5, 5 and 2.
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        ' Every word is two characters plus one space, and each appended piece ends with a space,
        ' so word starts fall at positions 1, 4, 7 and so on across the whole string, which the
        ' Step 3 loop below depends on.
        Ts1 = "清光 苍茫 丹青 青冥 清净 红粉 皎洁 苍翠 清辉 红艳 苍黄 辉光 金碧 明光 澄清 花红 朱紫 光明 金翠 "
        Ts1 = Ts1 & "金紫 青翠 洁白 阴森 黑白 青紫 粉黛 清白 殷红 澄明 碧油 暗淡 鲜明 沉冥 斑白 斑驳 "
        Ts1 = Ts1 & "浓艳 碧鲜 晦明 净绿 紫金 浓翠 澄碧 赤白 红鲜 浓淡 冥蒙 璀璨 斓斑 灿烂 粉白 红白 花白 辉煌 昏黑 "
        Ts1 = Ts1 & "青红 青黄 素彩 雪白 艳粉 朱翠 熠耀 皓彩 皓雪 精彩 明丽 冥茫 赤血 丹彩 淡红 红绿 晦冥 明艳 阴沉 嫣红 "
        Ts1 = Ts1 & "暗粉 澄辉 淡黄 光鲜 昏蒙 火红 明净 浓绿 清澈 清莹 阴晦 皓白 黯淡 闪烁 黑暗 斑斓 金辉 "
        Ts1 = Ts1 & "青蓝 碧绿 漆黑 柔和 青碧 浓墨 净洁 金黄 红润 光润 光洁 橙黄 亮丽 浓厚 闪亮 绚丽 光耀 明朗 黑斑 金红 "
        Ts1 = Ts1 & "通透 精湛 银灰 明亮 透明 蓝绿 净白 暗红 黄绿 阴柔 鲜丽 晶莹 洁净 鲜绿 素白 翠绿 碧蓝 油亮 血红 闪耀 "
        Ts1 = Ts1 & "浓荫 蒙阴 火漆 火亮 辉耀 黄褐 花粉 花茶 黑晶 褐藻 湛蓝 油墨 阴暗 鲜红 乌黑 素净 柔润 清亮 "
        Ts1 = Ts1 & "墨绿 明澈 昏暗 灰褐 赤红 黧黑 黝黑 赭红 皓洁 铮亮 绯红 绛紫 棕黄 棕黑 紫红 紫黑 朱红 油绿 "
        Ts1 = Ts1 & "油光 油茶 油彩 油驳 油斑 莹润 银朱 银亮 银辉 银白 耀斑 艳丽 艳红 血花 血粉 血沉 血斑 雪青 雪亮 雪粉 "
        Ts1 = Ts1 & "绚烂 显耀 鲜艳 鲜亮 乌青 乌亮 蔚蓝 瓦蓝 瓦灰 透亮 通明 通红 素洁 烁亮 清丽 青绿 浓黑 明黄 "
        Ts1 = Ts1 & "蜡黄 枯黄 豁亮 昏黄 晦暗 灰黄 灰黑 灰白 灰暗 红亮 黑亮 黑红 光艳 光亮 粉红 靛蓝 淡青 淡绿 淡蓝 淡灰 "
        Ts1 = Ts1 & "橙红 苍白 驳杂 碧青 白净 暗绿 暗灰 "
        cd1 = 0
        ' Blank line separating the single-character list from the word list in the same output.
        dd = dd & vbNewLine & vbNewLine
        For n = 1 To Len(Ts1) Step 3
            cd1 = cd1 + 1
            ' Takes two characters at each word start: for "清光 苍茫 ", n = 1 gives 清光 and n = 4
            ' gives 苍茫.
            tt = Mid(Ts1, n, 2)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 3 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    ''' <summary>
    ''' Same five-per-row layout as the first pass of Button102_Click, over a different fixed list;
    ''' the assignment at the end replaces whatever TextBox31 held.
    ''' </summary>
    Private Sub Button98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "长高空清下远明草深闲尽老古平华微近神幽好木疏浮和散凉通迟苦正真灵径直荒绝苍细贫死信薄低隐圣贤易偏劳俗干美昏精凝繁浅艳绮短雄英枯肯冥强要密勤圆巴蒙漫利广陈逸实熟芜雅浩丽累富切秀辛妙润淡烦约巧彻委麻健忙浑鲁拙激宽郁滞愚絮稳僻烂稚倦厚辟饱爽趣超艰练透活智逆毒缓典烈顺博顿涩整专晦粗混乖效谬板刚痴靡腻快劲顽湛俊谙警婉鄙酸庸妄叨俭陋肆恣沓幼聪显乏昧狭腐谐哲尖慧伶畅钝锐宏劣碌奥诞燥刁黠蠢沌颖恳邃硬纯冗迂确僵糊敏赘详琰缛拗呆裸悍遒懵隽宕妥噩辣聱笨俐傻娓犷娴瘪唆"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "生长高寒清闲老重独松难孤平满华大轻微少惊神安小遥好木病先疏浮和觉虚乐凉主苦节寂直荒细贫足悠亲冷薄定低贵衰劳破危宁美昏全沉尊余枯幸甘强凄壮盛利养省殷寞阔逸寿娇实盈升严恶丽贱富险弱辛炎淡促丰展绵约适豪运单麻健祥固宽肥阻枉温福稳康颠舒稚倦厚冤饱爽艰维朗活悴软困泰逍颓顺顿疲欣憔晦庶乖效优靡吉淫充顽凶竭矫鄙酸俭幼朴乏亏敝潦恬坎奢伶紧绰吝挺酥酷孑侈厄孱硬肿僵匮琰歪歉窘裕惫怠俜妥颤舛跚旺畸坷嫡仃蹒霉"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "生高寒空清深新闲开愁松难平满阴轻惊静安楚笑火疏乱虚散乐凉恨悲苦堂真径疑亲飘喜薄低隐欢忧伤惜急异泥怅宁迷美恐沉惭张甘陌津凄惆奇壮怪漠达厌醒遂实羞愧恶切灰辛屈淡诚烦旷丰展适豪委麻刻号热浑惨宽郁酣卑戚舒倦爽趣耿滋朗活痛崇泰烈顺顿疲涩怯欣油焦效灼慰释突恼憎闷快缭蹊豁昂愤拘惬奋酸洽惧蜜亮恍豫乏抑淋恻恸迫耐畅锐遑紧绰坦躁虔惚谦漓甜憧慌敏琰歉懊悍悒忡憨窝怖辣忐忑讪悱疚憾挚怍诧忱跷腌"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "长高清重轻微沙幽乱迟细悠冷低破干沉扬放雄喧凄密响圆壮咽嘶润杂袅绵浑激衰浊嫩柔舒洪厚爽朗缓涩怯粗悄昂缠哄锵婉亮悦闹脆嚣谐尖哑锐铿嘹轰铮聒嘈哗亢"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "高寒空清落远明深新香古平阴大微静幽芳翠曲疏晴乱凉寂萧灵直荒苍死悠暖冷低隐衰稀缘异蓬湿美繁艳绮枯纷丛凄密奇壮盛浓阔逸荡娇芜暑雅浩丽瑟秀纤妙润袅瘦丰翩渺热浑郁肥洁浊蔓僻茂爽森滋活毒妍媚馨迤葱湛茸逶竭穆荫鄙芬缈馥蕤槁暧葳燥挺萎烘沱荠蔚缪娆炽绸缤盎谧宥蓊蜒"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "长高空远平满方大小遥乱正斜直细低横浅短茫雄纵涯奇圆广漠阔荡实浩恶丽险秀纤袅旷巧碎峨渺浑宽肥厚漾缕缓峭簇犀耸峻兀削突莽劲弯伸窄狭巍穹嵬敝峥尖嵘瑰崎锐宏敞岖坦挺秃隘歪洼扭凹陡"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "中空名华神幽好浮虚正真灵荒绝胜锦俗异迷美精良茫端冥绣奇娇实丽秀妙巧假柔骄妍秘优庸妄煌亮瑕幻谐瑰糟确嫣谲隽"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "时生长高落处明新千飞万古旧成后发初神先火迟登兴忽死足悠始薄定荣急尚异蓬本原全沉繁没盛养疾鼎陈达进腾绵鲜巧徐领续固滞吞败烂溜朽慢昌缓猛兀板摩突速快骤顽款倏捷腐剧遽迈碌隆现迅瞬颖式硬髦旺型"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "落明闲万重难方轻微复先乱散灵细飘便易沉繁端纷丛要蒙芜浩简杂烦巧单碎委麻渺洁滞略艰练错琐巨博棘甸捷陋沓朴屑庞概纯冗肿苛纭偬笨倥"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    ''' <summary>
    ''' The buttons from Button98_Click to this one differ only in their fixed list.
    ''' </summary>
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox13.Visible = False
        Dim cd1, n As Integer
        Dim tt As String
        Dim Ts1 As String
        Ts1 = "无高多深别万松分同过边公大间轻微非共疏散常正直度定横极根机本积沉消底放端余泛强密漫广阔实顶限严界次绵甚私个彻刻反厚溜猛烈专秘粗害具基厉宏紧准统弛详缜"

        Dim dd As String = ""
        cd1 = 0
        For n = 1 To Len(Ts1)
            cd1 = cd1 + 1
            tt = Mid(Ts1, n, 1)
            dd = dd & tt & T2PZ(tt) & "  "
            If cd1 = 5 Then
                dd = dd & vbNewLine & vbNewLine
                cd1 = 0
            End If
        Next
        TextBox31.Text = dd

    End Sub

    ''' <summary>
    ''' The other characters of c's DzcAll row, run together ("" when c is in no row).
    ''' </summary>
    Private Function BK_w2w_dz(ByVal c As String) As String
        ' A row of 0 means c belongs to no DzcAll row.
        Dim row As Integer = GETdzCX(c)
        If row = 0 Then Return ""
        ' Replace removes every occurrence of c, so the remaining characters keep their row order.
        Return Replace(DzcAll(row, 1), c, "")
    End Function

    ''' <summary>
    ''' The two-character words of TxK(2), other than w, whose GETsZcx code equals that of w, run
    ''' together with no separator.
    ''' </summary>
    Private Function BK_w2w_Sz(ByVal w As String) As String
        ' Loads TxK on demand when its word list has at most one character.
        If Len(TxK(2)) <= 1 Then ReadTxk()
        Dim code As Integer = GETsZcx(w)
        Dim sb As New System.Text.StringBuilder()
        Dim p As String
        ' TxK(2) is read as two-character words, each followed by one separator, so each word
        ' starts at 1, 4, 7 and so on.
        For i As Integer = 1 To Len(TxK(2)) Step 3
            p = Mid(TxK(2), i, 2)
            ' The length check drops a short piece at the end of the string; the result always has
            ' even length with a word at every odd position, which Button121Click relies on when
            ' it steps by 2.
            If Len(p) = 2 AndAlso p <> w AndAlso GETsZcx(p) = code Then sb.Append(p)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Runs the lookup: it fills TextBox6 if empty, segments it, builds wd for every segment and
    ''' shows the candidates for segment 0.
    ''' </summary>
    Private Sub Button121Click()

        Dim i, n, nn, j As Integer
        Dim p1, p2, p3, p4 As String
        '对子查询
        GroupBox14.Visible = True
        If Txt1(0) <> "" Then
            If TextBox6.Text = "" Then
                TextBox6.Text = Txt1(0)
            End If
        Else
            If TextBox6.Text = "" Then
                TextBox6.Text = "白日依山尽黄河入海流"
            End If
        End If
        ' Re-segments here so that TextBox37 matches TextBox6 as it now stands, including a
        ' default just written into it.
        Ju2Words()
        Dim ch1 As String
        ch1 = TextBox37.Text
        TextBox39.Text = ""
        ' Ju2Words always ends the text with "*", so the last element of ww is empty: "白日*依山*尽*"
        ' gives {"白日","依山","尽",""} and n = 3, which is also the number of segments.
        ww = Split(ch1, "*")
        n = UBound(ww)
        For i = 0 To n
            wd(i) = ""
            If Len(ww(i)) = 2 Then
                p1 = BK_w2w_Sz(ww(i))
                p2 = Mid(ww(i), 2, 1)
                ' Each candidate pair is tested on its second character against the segment's
                ' second character: with p1 = "ABCD", j = 2 tests "B" and keeps "AB", and j = 4
                ' tests "D" and keeps "CD".
                For j = 2 To Len(p1) Step 2

                    p3 = Mid(p1, j, 1)
                    If Check_DL_PZ(p3, p2) = True Then
                        p4 = Mid(p1, j - 1, 2) '取出一个字
                        wd(i) = wd(i) + p4
                    End If
                Next
            End If
            ' Single-character segments take their candidates from the DzcAll row of the
            ' character; segments of any other length, including the trailing empty one, keep
            ' wd(i) = "".
            If Len(ww(i)) = 1 Then
                p1 = BK_w2w_dz(ww(i))
                p2 = ww(i)
                For j = 1 To Len(p1)

                    p3 = Mid(p1, j, 1)
                    If Check_DL_PZ(p3, p2) = True Then
                        p4 = Mid(p1, j, 1) '取出一个字
                        wd(i) = wd(i) + p4
                    End If
                Next
            End If
        Next
        Dim nn1 As String
        nn1 = ""
        ' Button121.Tag holds the segment count and TextBox38.Tag the current segment;
        ' TextBox38_MouseClick compares the two to detect the end.
        Button121.Tag = n
        TextBox38.Tag = 0
        nn = 0
        TextBox38.Text = ""
        If Len(ww(nn)) = 2 Then
            For i = 1 To Len(wd(nn)) Step 2
                p1 = Mid(wd(nn), i, 2)
                nn1 = nn1 & p1 & T2PZ(p1) & vbNewLine
                TextBox38.Text = nn1
            Next
        End If
        If Len(ww(nn)) = 1 Then
            For i = 1 To Len(wd(nn))
                p1 = Mid(wd(nn), i, 1)
                nn1 = nn1 & p1 & T2PZ(p1) & vbNewLine
                TextBox38.Text = nn1
            Next
        End If
        nn1 = nn1 & vbNewLine
        Label29.Text = "【" & ww(nn) & T2PZ(ww(nn)) & "】---点选一个     对仗词==>"
    End Sub

    Private Sub Ju2Words()
        Dim A(100) As Integer
        Dim i As Long
        Dim Rr, Ta As Integer
        Dim RrMax, Rn, n, Fd As Long
        Dim Jk As Integer
        Dim K As String
        Dim c1, c2 As String
        Dim s1, sc As Integer
        Dim ts, tmp, tmp1, q1, q2 As String
        Dim CutW(100) As Long
        read_CUT1()
        ' CutW(i) records where the pair at characters i and i+1 sits in CutK (0 if absent); A(i)
        ' = 1 marks a break after character i, with A(0) and A(Len + 1) as sentinels.
        tmp = Trim(TextBox6.Text)
        For i = 1 To Len(tmp) - 1
            c1 = Mid(tmp, i, 2)
            Fd = 0
            ' Linear search over the Val(CutK(0)) entries; the first match wins.
            For n = 1 To Val(CutK(0))
                If CutK(n) = c1 Then
                    CutW(i) = n
                    Fd = 1
                    Exit For
                End If
            Next
            If Fd = 0 Then CutW(i) = 0
        Next
        ' CutW(Len) is never set by the loop above and stays 0, so the last character always gets
        ' a break and the output always ends with "*".
        For i = 1 To Len(tmp)
            If CutW(i) = 0 Then A(i) = 1
        Next

        A(0) = 1
        A(Len(tmp) + 1) = 1
        If DzcAll(1, 1) = "" Then readDzcall()
        ts = ""
        ' Any character found in DzcAll rows 17 to 21 forces a break before it.
        For i = 17 To 21
            ts = ts & DzcAll(i, 1)
        Next
        For i = 1 To Len(tmp)
            q1 = Mid(tmp, i, 1)
            If InStr(ts, q1) > 0 Then A(i - 1) = 1 '数量词
        Next

        ' Characters in rows 13 and 14 become single-character segments, with breaks on both
        ' sides.
        ts = DzcAll(13, 1) & DzcAll(14, 1)
        For i = 1 To Len(tmp)
            q1 = Mid(tmp, i, 1)
            If InStr(ts, q1) > 0 Then
                A(i - 1) = 1
                A(i) = 1
            End If
        Next
        ts = DzcAll(8, 1)
        tmp1 = DzcAll(3, 1) & DzcAll(4, 1) & ts
        For i = 1 To Len(tmp) - 1
            q1 = Mid(tmp, i, 1)
            q2 = Mid(tmp, i + 1, 1)
            ' A character from row 8 followed by one from rows 3, 4 or 8 gets breaks before and
            ' after the pair; i is advanced so the second character is not tested again as a
            ' first.
            If InStr(ts, q1) > 0 And InStr(tmp1, q2) > 0 Then
                A(i - 1) = 1
                A(i + 1) = 1
                i = i + 1
            End If
        Next

        K = 0
        Rn = 2
        ' Each pass measures every segment as the distance from the previous break; a segment
        ' longer than Rn = 2 gets one new break after the character with the largest CutW. Passes
        ' repeat until no segment is longer than 2, and if the passes run past 25, End terminates
        ' the application.
        Do
            Ta = 0
            s1 = s1 + 1
            If s1 > 25 Then End
            RrMax = 0
            For i = 1 To Len(tmp) + 1
                If A(i) = 1 Then
                    Rr = i - Ta
                    If RrMax < Rr Then RrMax = Rr
                    If Rr > Rn Then
                        sc = 0
                        ' Every position inside a segment has a nonzero CutW, because a zero would
                        ' already be a break, so Jk is always set within this segment.
                        For n = Ta + 1 To Ta + Rr - 1
                            If sc < CutW(n) Then
                                sc = CutW(n)
                                Jk = n
                            End If
                        Next
                        A(Jk) = 1
                    End If
                    Ta = i
                End If
            Next

        Loop While RrMax > Rn
        ' Joins two adjacent single-character segments into one when the pair between them has a
        ' CutW above 1; because the break is cleared, the next position fails the test and no
        ' segment grows past two.
        For i = 1 To Len(tmp) - 1
            If A(i - 1) = 1 And A(i) = 1 And A(i + 1) = 1 And CutW(i) > 1 Then
                A(i) = 0
            End If
        Next
        c2 = ""
        ' For "ABCD" with breaks after B and D, this yields "AB*CD*".
        For i = 1 To Len(tmp)
            c1 = Mid(tmp, i, 1)
            If A(i) = 1 Then
                c2 = c2 & c1 & "*"
            Else
                c2 = c2 & c1
            End If
        Next

        TextBox37.Text = c2
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Recomputes TextBox37 so it follows the current text of TextBox6.
        Ju2Words()
    End Sub

    Private Sub TextBox38_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim po As Point '游标位置
        Dim p, i As Integer
        Dim tt, ts As String
        '读点击点的坐标
        po.X = e.X
        po.Y = e.Y
        p = TextBox38.GetCharIndexFromPosition(po)
        ts = TextBox38.Text
        tt = ""
        Dim ch1 As String
        j = TextBox38.Tag
        If Len(ww(j)) = 2 Then
            ' Each two-character line is taken as six characters: the pair, a two-character T2PZ
            ' result and vbNewLine. A click at p = 8 gives (9) \ 6 * 6 + 1 = 7, the start of the
            ' second line. Single-character lines are taken as four characters.
            ch1 = Mid(ts, (p + 1) \ 6 * 6 + 1, 4)
            tt = Mid(ch1, 1, 2)
        End If
        If Len(ww(j)) = 1 Then
            ch1 = Mid(ts, (p + 1) \ 4 * 4 + 1, 1)
            tt = Mid(ch1, 1, 1)
        End If

        TextBox39.Text = TextBox39.Text & tt & "*"
        ts = ""
        ' After the last segment, Tag equals the count, so the list is cleared and a notice is
        ' shown. The next click finds ww(n) empty, appends only "*", and then pushes Tag past the
        ' count, which resets it to 0 and clears TextBox39 before segment 0 is listed again.
        TextBox38.Tag = TextBox38.Tag + 1
        If TextBox38.Tag = Button121.Tag Then
            TextBox38.Text = ""
            Label29.Text = "再点就重新对了！"
            Exit Sub

        End If
        If TextBox38.Tag > Button121.Tag Then
            TextBox38.Tag = 0
            TextBox39.Text = ""
        End If
        j = TextBox38.Tag
        TextBox38.Text = ""
        Label29.Text = "【" & ww(j) & T2PZ(ww(j)) & "】---点选一个     对仗词==>"
        If Len(ww(j)) = 2 Then
            For i = 1 To Len(wd(j)) Step 2
                tt = Mid(wd(j), i, 2)
                ts = ts & tt & T2PZ(tt) & vbNewLine
                TextBox38.Text = ts
            Next
        End If
        If Len(ww(j)) = 1 Then
            For i = 1 To Len(wd(j))
                tt = Mid(wd(j), i, 1)
                ts = ts & tt & T2PZ(tt) & vbNewLine
                TextBox38.Text = ts
            Next
        End If
    End Sub


    Private Sub TextBox38_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox39_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Copies the input line and the chosen words, without their "*" markers, to TextBox1 on
        ' separate lines.
        TextBox1.Text = TextBox6.Text & vbNewLine & Replace(TextBox39.Text, "*", "")
        GroupBox14.Visible = False

    End Sub

    Private Sub Button121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Button121Click()
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reruns the whole lookup each time this handler runs, on check and uncheck alike.
        Call Button121Click()
    End Sub

    Private Sub Button122_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox14.Visible = False
    End Sub


    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tt As String
        ' An empty first DzcAll entry is the sign that the table still needs loading.
        If DzcAll(1, 1) = "" Then readDzcall()
        tt = DzcAll(9, 1)
        ShowWYc(tt)

    End Sub


    Private Sub Button123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tt As String
        If DzcAll(1, 1) = "" Then readDzcall()
        ' Rows 3 and 4 are joined into one list before display.
        tt = DzcAll(3, 1) & DzcAll(4, 1)
        ShowWYc(tt)

    End Sub
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim p1, dlc As String

        ' Loads Dlc_aa on demand, then lays out entry 4 as lines of 15 characters; the last line
        ' may be shorter.
        If Dlc_aa(1) = "" Then Read_DLC_AA()
        dlc = Dlc_aa(4)

        ' Both flags are set before TextBox3 is written.
        TEXT3_BJ = True
        TEXT3_BJ2 = True

        p1 = ""
        For i = 1 To Len(dlc) Step 15
            p1 = p1 & Mid(dlc, i, 15) & vbNewLine
        Next
        TextBox3.Text = p1
        ' Selecting index 30 requires ComboBox2 to hold at least 31 items, otherwise an
        ' ArgumentOutOfRangeException is thrown.
        ComboBox2.SelectedIndex = 30

    End Sub
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim p1, dlc As String

        If Dlc_aa(1) = "" Then Read_DLC_AA()
        ' Same layout as RadioButton12_CheckedChanged, using entry 8.
        dlc = Dlc_aa(8)
        TEXT3_BJ = True
        TEXT3_BJ2 = True
        p1 = ""
        For i = 1 To Len(dlc) Step 15
            p1 = p1 & Mid(dlc, i, 15) & vbNewLine
        Next
        TextBox3.Text = p1
        ComboBox2.SelectedIndex = 30


    End Sub

    Private Sub Button128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes a fixed character list straight to ShowWYc, without loading any table.
        Call ShowWYc("来归行去处应入回出游作逢近断笑先问带居动散转移数使塞辞悠争亲休征定学师卷会说迎摇枕易斗饮求劳论战干念伴住侵佳收斋报掩元携叹指扬守放张催调禁承喧代投避走参扫叠诏蒙咏差策戍唱陈洒牵鞭灭商拥招荡奏退杜买谈洗追妨进废扶赠免伏致读推改偷止写驻换简酬返歇律济促聚触班奉赐置约陪压占啸敛适夸宣递碎健刻号提邀刺领施谏助卖荐讲乔打排戴役等祸梳庆夺拔供竞掷贺敲抽超谪卜鉴逼虞俯练吊惹涂保筹嫁曳扰选品呈典噪勒议博缄漱救佐襄簇整秘赴答纳扣匡组告秉贡抵援挑遁犯逃检付贮昂攻派擎哄蹑吃拆剩狎饰叨饯欠毁判择祭奠褒撩捐拖剖讼贻谗喻敕闪掉摆讴晕陟考屑缚竖队介逋仕揭窜讨憩监拿训挈捉倡帖掠模擒罚掣讽察吼祷克嗔溯租嘲咒叙签谤赌叱铄噬撞逞做遨栉盟抗咨跋黜诘匿诈掘述绊攘戮骂遏兢禀嫖诫驳庇馈赦裨觑赛谕偎逮办厄蹴譬聘哂审掀搴询皱暌拽抢评叛讥骞谴缴赍捎觌侃奖赁畜吻诤觐拢描阐详诬撇贬捞赎凑纂拯撮贿绍裸押殇咆韫售噤允募缔肇彷覃靓诠弼搬嗽赡篡抖詈赚督喋吓闯跣嚎拦摊躲撤厝挪赂骘挞褫帮饬掊捍赶睐喊喑骗籴摈捺舛抨瞎雇拐猥锢耍歃兑搪挡劾摹鏖踬粜赈蹦捭诌扮拷觇扒谍逑砍豢找诩毖媾侦掳碰噱讣揠痿挣劓哨赔亵躏搡绑锲唁踱嬗跆谝吵趟撵呛揍嚷舀扔摒唆撬拎卡掮够呓讧姘躜佃趵撂扦捆泅")
    End Sub

End Class
