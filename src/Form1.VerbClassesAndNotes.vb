' Click handlers for this part of the form. Seven buttons each pass a fixed character string to
' ShowWYc, which decides what is done with it. One button lists character pairs from Dlc_aa(7),
' each with its T2PZ result, in TextBox31. One builds a long multi-line guide text into Text2, and
' one opens a fixed address. The handlers keep no state of their own; the only shared data they
' read is Dlc_aa(7), which Read_DLC_AA loads on demand, and several other handlers have empty
' bodies.
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The seven string handlers differ only in their literal, so editing a list changes nothing
    ''' but the input handed to ShowWYc.
    ''' </summary>
    Private Sub Button120_Click(sender As System.Object, e As System.EventArgs)
        Dim buf As String
        buf = "为声见朝应事书欲更名分与可发能似到意终须之起断却共疏忆期语堪主节穷疑逐绝度食教始面绕愿会渐著命眠遗惜栖邻宜越恐御观形感凝旅尊肯幸驱营甘圆历旋倒厌赤覆遂履盈愧进霁趋话谓弃富亡泊索酌视饭表戏奔属旦餐展畏集凋敌假彻觅摧予值悟寝击联滞振辨瞻枉巡署违继藉匹矜寐丧唤抚睹趁浴盗逆览决否授逝媚亚蔽伫悔耸誓循预涉逾损慰躬霸靡夭诵骤蹙愤颂具召阅绽窃奋警兆荫构践据示辍誉寓囚惑乏抑幻蹈腐赞辩配叩诉责濡迫祈徙骧徇稔导泄燃措愈曰诱蕴踞颁搏哺摄蚀拒逊悉究育惩晤讯啖刊纠聆驶斥刈扼贷酹泯核囿葆享疗嘱勘祛臻汰偿撰殉悖怵抒贸莅糅飨阂购迄够诊铆趸扩"
        ShowWYc(buf)
    End Sub

    Private Sub Button125_Click(sender As System.Object, e As System.EventArgs)
        Dim buf As String
        buf = "来上去下开入出过是为乃"
        ShowWYc(buf)
    End Sub

    Private Sub Button132_Click(sender As System.Object, e As System.EventArgs)
        Dim buf As String
        buf = "道闻看言吟望吹听啼衔窥泣哭笑吐眺颦嚼睨眄吸瞥啮喘瞰茹睥咬瞬瞩瞪啜嗅睇舐瞑盱咀噎呻眈咂讷吮眯哽眨瞠咧瞧龇舔嗑睁瞵噙吆瞅瞄叼抿嗌谵瞟啃盯"
        ShowWYc(buf)
    End Sub

    Private Sub Button131_Click(sender As System.Object, e As System.EventArgs)
        Dim buf As String
        ' The literal ends in "()", and ShowWYc receives those parentheses as ordinary characters
        ' along with the rest.
        buf = "步拂持采披挂踏挥托捧拾执握蹉插掖撼拭践拱搔伸扪揽挽蹈拈蹀迈擘拄捻抹跪挠掬撑蹬潸摸拉扯撒绾蹲蹶捶撷揉鞠抓搓捋捏肴擦踔揩擂掐跚抡掂踢跷揪遛搂掰戳掴抻搽踩亍捅踮甩掭踹揞摞趿捂芤摁跺掸()"
        ShowWYc(buf)
    End Sub

    Private Sub Button130_Click(sender As System.Object, e As System.EventArgs)
        Dim buf As String
        buf = "坐起登卧立倚举荷负挺攀拜抛弓护仆跃扑栗跳揖担跨蹭跌爬躔跑挛扭颤搀挤趺蜷扛跏趄蹂躺屙腆趴搐挎蹼"
        ShowWYc(buf)
    End Sub

    Private Sub Button127_Click(sender As System.Object, e As System.EventArgs)
        Dim buf As String
        buf = "起成灭停死化吞尽出开平关留浮传药通画解罗翻绕片露冰映破渔藏盘笔销消烧渡封穿添载雕拟耕潜盛冲养沾印屏澄驾弹存布升羁驰焚钩支切染裁润猎冻束埋运建磨减融热剪制加淹偃溜衲浸稽校缀架镇补崩炼操输编拨蒸喷熏煎攒烹捣杵设效仿屯治拼锄测拘缠弯填浇灌铸矫研敷舂粘裹婚炊冶包炙航剥储晒轧掇酿曝验配邮酝涤骋溶拣秣播埒碾创勾抄演爨椎糟沤蟹酤译拓堵搅嵌潢渍衬炀钉炮划烘叉辗锤滤挫绘熬淬熔芟淘糊纫揣沁苫浚爆弈焙溉垫兜锻泡培拗括篦删绷漕扳钳砑捩锉驮歼缮套掎钞磋串狙镀笞棰铲戡绞囤垦纺垛拌炒耙炸刨镏阉墁楦戕砭镗榨竣夯铣锈炖镶箍掏孵烙烤酵捡熘焖拧煲焊滗烫戗炝戽煸褙耩烩腌晾"
        ShowWYc(buf)
    End Sub

    Private Sub Button126_Click(sender As System.Object, e As System.EventArgs)
        Dim buf As String
        buf = "清落流过照鸣兴飘衰傍倾沉变漏泛闭响漫降累腾萦仗坠续蔓透涨翔漂附吠翘溅泻震充涌溢沸淋燎敞骈萌衍毗殃晃弛溃滚汇湮淤褪渗蛀淀泌蠕坍膨洇"
        ShowWYc(buf)
    End Sub

    Private Sub Button118_Click(sender As System.Object, e As System.EventArgs)
        Dim a As String
        ' Dlc_aa(7) is loaded lazily: an empty entry triggers Read_DLC_AA, and later clicks reuse
        ' the loaded text. If the entry is still empty afterwards, the loop does not run and
        ' TextBox31 is cleared.
        If Dlc_aa(7) = "" Then Read_DLC_AA()
        a = Dlc_aa(7)
        Dim b As Integer
        Dim c As Integer
        Dim d As String
        d = ""
        c = 0
        ' The text is read in three-character units, and only the first two characters of each are
        ' used. For example, with a = "ab,cd,ef," b takes 1, 4 and 7, so each comma is skipped. A
        ' final unit shorter than two characters makes Mid return only what remains.
        For b = 1 To Len(a) Step 3
            c = c + 1
            ' Each pair is followed by T2PZ's result for it and a separating space.
            d = d & Mid(a, b, 2) & T2PZ(Mid(a, b, 2)) & " "
            ' c counts the pairs on the current line. After every third pair a line break is added
            ' and the count restarts, giving three pairs per line.
            If c >= 3 Then
                c = 0
                d = d & vbCrLf
            End If
        Next b
        TextBox31.Text = d
    End Sub

    Private Sub Button26_Click(sender As System.Object, e As System.EventArgs)
        ' Only indices 1 through 78 are filled, and the loop below reads exactly that range.
        ' Adding a line therefore means changing both the entries and the loop bound; the array
        ' reaches index 80.
        Dim a(80) As String
        Dim c As String
        Dim I As Integer

        a(1) = "本文是送给初学者一点心得。"
        a(2) = "早就会做诗的，请直接飘过。"
        a(3) = "在学生时代，我就曾想学会作诗，却很迷茫。因为根本不知"
        a(4) = "该如何下笔。"
        a(5) = "没有老师教过怎么作诗。即便在诗词网上、诗词群里，看"
        a(6) = "了不少讲诗词章法的文章。也是云里雾里，头大如斗。"
        a(7) = "后来在为生存奔波的年代，诗远离了我的世界。"
        a(8) = "      遭遇失业，闲闷之中又看起了诗词。"
        a(9) = "某天，从一句[废话]中，猛然醒悟。[诗中有画]，老天！"
        a(10) = "写诗不就是画画吗？！"
        a(11) = "立刻联想起一些诗词，发现果然大多都如此！请看："
        a(12) = "古道、西风、瘦马、小桥、流水、人家、夕阳"
        a(13) = "清明，时节，雨，路上，行人"
        a(14) = "东方欲晓、君、行、青山、人未老，风景"
        a(15) = "北国风光，冰封，雪飘，长城、大河、山、原、腊象、"
        a(16) = "明月、把酒、宫阙，，，，，，，"
        a(17) = "床前、明月、霜，故乡"
        a(18) = "西风烈，长空雁、霜晨、月"
        a(19) = "于是，参悟了写诗入门的方法：     画画！-->借景写情。"
        a(20) = "更想到前人将名词细分了十多个小类："
        a(21) = "天文、地理、宫室、服饰、植物、飞禽、走兽、鱼虫等等"
        a(22) = "发现这种细分，简直就是为作画而弄的。"
        a(23) = "画画，可以从细节画到大。更多的是从大画到小。"
        a(24) = "好比电影镜头的推移和拉伸！"
        a(25) = "开始学写诗，就是这样。很有顺序："
        a(26) = "第一句，描绘天空景物。第二句描绘山川河流。"
        a(27) = "第三句街道房子亭台楼阁，第四句人树花鸟或自己发感概"
        a(28) = "您可以立刻验证："
        a(29) = "1，任选一种绝句或律诗（五字、七字的都行）"
        a(30) = "在编辑框中，有一首例子以后。"
        a(31) = "2，点击【本行例句】，修改【关键字】"
        a(32) = "3，第一句，任意选一个，雨，天，霜等，天文类字"
        a(33) = "找出有感觉的句子，选好双击！"
        a(34) = "4，第二句，再任意选一个，山，峰，岭，河等地理类字"
        a(35) = "再找出有感觉的句子，再双击！"
        a(36) = "5，再第三句，第四句，如法炮制。"
        a(37) = "此刻，编辑框中，一首新诗的雏形就诞生了！"
        a(38) = "6，细读这雏形，用【平仄结构】找词，将不合适的字词换掉。"
        a(39) = "改词之后，看一下左边的平仄检查框，看有没有红的。"
        a(40) = "红色表示平仄不符，再自己换个合适的字。"
        a(41) = "（换字可参看【今古词性】）"
        a(42) = "平仄多音字最左上已经列出，须自己判别。"
        ' Empty entries still become blank paragraphs, because every entry gets the same two line
        ' breaks.
        a(43) = ""
        a(44) = "至此，一首原创的新诗就诞生了！"
        a(45) = ""
        a(46) = "补充："
        a(47) = "1，先要明确想写的题目。（或者情感）"
        a(48) = "2，脑海里先勾出一幅图画。  （画面是为了烘托情绪用的）"
        a(49) = "表达压抑就别画成艳阳晴朗，喜庆不能画成乌云阴雨阴森。"
        a(50) = "3，将画面中最重点的景物的（关键字）记下来。"
        a(51) = "3.1 是哪样的天气天空，天上可能有啥？"
        a(52) = "3.2 是哪样的山川河流大路等（远距离看的辽阔的地理）"
        a(53) = "3.3 想写的（近的）宫室亭台楼阁道路街道"
        a(54) = "3.4 其它细节的东西。"
        a(55) = "4，按行，输入关键字，找句子。双击复制过去"
        a(56) = "5，修改完善。"
        a(57) = ""
        a(58) = "修行靠个人，学无止境。"
        a(59) = "并不一点要先写天，诗从任意小类开始都可以。"
        a(60) = "诗跟对联一样，两句看成一联。按名词小类，联中两句之间要相关。"
        a(61) = "最好是有直接关系。可以跨越一小类，不要跨太多。"
        a(62) = "同时，下一联的头一句名词的小类最好是能和上两句的名词小类有间接关联。"
        a(63) = "同一句中，能同时写多个小类的，需要功力，能写好的效果会更好。"
        a(64) = ""
        a(65) = "如：两个黄鹂鸣翠柳"
        a(66) = "一行白鹭上青天"
        a(67) = "（飞禽类，一个是连了植物类；一个是飞禽连了天文类）"
        a(68) = "窗衔西岭千秋雪"
        a(69) = "门泊东吴万里船"
        a(70) = "（门窗属于宫室类，与飞禽有关联。）"
        a(71) = ""
        a(72) = "初学写诗，记住三个要点："
        a(73) = "1，把写诗当成画画。从大到小，从远到近。或者相反。如同电影的镜头。"
        a(74) = "2，名词是分有小类的。小类刚好就能体现了大小和远近。"
        a(75) = "小类要相关的，才能在同一句或者同一联中。"
        a(76) = "3，写诗用的基本都是单字词。"
        a(77) = "对了，改变例诗中的第一个韵字，就改换了整首诗的用韵。如果您是最先确"
        a(78) = "定了最后一句。那么就先改韵，再点【本行例句】"
        c = ""
        ' Each entry is followed by two CrLf pairs, leaving a blank line between entries. The
        ' whole text is rebuilt on every click and replaces Text2's content.
        For I = 1 To 78
            c = c & a(I) & vbCrLf & vbCrLf
        Next
        Text2.Text = c

    End Sub

    Private Sub GroupBox8_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label29_Click(sender As System.Object, e As System.EventArgs)

    End Sub
    Private Sub TextBox37_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    '购买
    Private Sub Button105_Click(sender As System.Object, e As System.EventArgs)
        ' Process.Start is given only this string, so opening it depends on the system shell
        ' resolving it.
        Process.Start("www.sharebank.net.cn/soft/softbuy.php?soid=51767")
    End Sub

End Class
