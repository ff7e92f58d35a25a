' Shows two fixed reference texts on poetry in Text2 and runs a word browser keyed by
' part-of-speech tags. One handler builds a guide to rhetorical devices and another builds a table
' of images and the feelings they carry, each by joining a numbered array of lines. Button36_Click
' must run before the combo box is used. It fills ComboBox3 with tag labels, decodes a word file
' by XOR into a temporary file, and loads its lines into CkCiXinS and CkCiXinSn, keeping each
' count at index 0. ComboBox3_SelectedIndexChanged reads that count and the same tag table, then
' lists the matching words in TextBox19.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Word lines loaded by Button36_Click, except those ending in ",n,". Entries start at index 1,
    ''' and index 0 holds the entry count as text. The loader writes by index without ReDim, so the
    ''' array must already be large enough for every line.
    ''' </summary>
    Private CkCiXinS() As String
    ''' <summary>
    ''' Word lines ending in ",n,", stored like CkCiXinS: the count as text at index 0 and the lines
    ''' from index 1 on.
    ''' </summary>
    Private CkCiXinSn() As String

    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Builds the rhetorical-devices guide from a fixed array of lines and replaces the contents of
    ''' Text2 with it.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim txt(154) As String
        txt(1) = "诗词中的常见修辞手法 "
        txt(2) = ""
        txt(3) = "一、比喻"
        txt(4) = "    分为明喻、暗喻、借喻、倒喻、较喻等。运用比喻可以突"
        txt(5) = "    出事物特征，更加生动鲜明，化深奥为浅显。"
        txt(6) = "    [一雨池塘水面平，淡磨明镜照檐楹]"
        txt(7) = "    将水面比喻成了轻轻磨过的明镜。"
        txt(8) = " "
        txt(9) = "二、拟人"
        txt(10) = "  　可以使色彩鲜明，描绘形象，表意生动。如[雁引愁心去，"
        txt(11) = "    山衔好月来]  [只恐夜深花睡去，故烧高烛照红妆]。"
        txt(12) = ""
        txt(13) = "三、夸张"
        txt(14) = "　　运用夸张，可以揭示本质，烘托气氛，增强联想。"
        txt(15) = "    如[飞流直下三千尺，疑是银河落九天]，飞字，把瀑布"
        txt(16) = "    喷涌而出的景象描绘得极为生动；[直下]，既写出山之"
        txt(17) = "    高峻陡峭，又显出水流之急，高空直落之势。"
        txt(18) = ""
        txt(19) = "四、借代"
        txt(20) = "  　是用相关的事物代替所要表达的事物的一种修辞方法。"
        txt(21) = "    常用的借代有四种类型。"
        txt(22) = "    1，以部分代全体。如：[沙鸥翔集，锦鳞游泳][鳞]"
        txt(23) = "       是鱼的一部分，代指整体的鱼。"
        txt(24) = "    2  以特征代事物（人）本身。例如：[臣本布衣，等]"
        txt(25) = "    3，以具体代抽象。[浔阳地僻无音乐，终年不见丝竹声]"
        txt(26) = "       丝和竹来是制做乐器的原料。代指乐器，代指音乐。      "
        txt(27) = "    4，以其名代本体[何以解忧，唯有杜康]酒名代杜康酒。"
        txt(28) = " "
        txt(29) = "五、对比"
        txt(30) = "    运用对比，可以把不同的人物、不同的生活现象、不同的"
        txt(31) = "    思想感情区别得更加鲜明。如[琵琶起舞换新声，总是关"
        txt(32) = "    山旧别情。撩乱边愁听不尽，高高秋月照长城。]"
        txt(33) = "    新与旧的对比，更能显示出听者深重别情边愁。  "
        txt(34) = "    [马后桃花马前雪，出关争得不回头?]  "
        txt(35) = "    关内桃花烂漫关外白雪茫茫两个场景聚集到征马上，对比"
        txt(36) = "    鲜明。桃花与雪代指家乡的温馨与塞外的清冷。"
        txt(37) = " "
        txt(38) = "六、对偶"
        txt(39) = "　　对偶可以分为正对、反对和串对三种方式。正对是指上下"
        txt(40) = "    句意思相似相近、相补相称的对偶形式。"
        txt(41) = "    正对：[春蚕到死丝方尽，蜡炬成灰泪始干]"
        txt(42) = "    反对：[生当为人杰，死亦为鬼雄]"
        txt(43) = "    串对也叫流水对，是指上下句意思具有承接、递进、因果、"
        txt(44) = "    条件等关系的对偶形式。如：[欲穷千里目，更上一层楼]。"
        txt(45) = ""
        txt(46) = ""
        txt(47) = "七、衬托"
        txt(48) = "　　衬托是为了突出主要事物，先描写与之有关联的事物作为"
        txt(49) = "    陪衬的修辞。衬托分正衬和反衬两种，反衬如包括动衬静、"
        txt(50) = "    声衬寂、乐衬哀等。"
        txt(51) = "    [蜀僧抱绿绮，西下眉峰。为我一挥手，如听万壑松。"
        txt(52) = "    客心洗流水， 余响入霜钟。不觉碧山暮，秋云暗几重]"
        txt(53) = "    后两句写出了曲终时的景色和诗人沉醉于琴声之中的状态，"
        txt(54) = "    侧面衬托了琴声的魅力。"
        txt(55) = "    [初夏绿槐高柳咽新蝉，薰风初入弦。碧纱窗下水沉烟，"
        txt(56) = "     棋声惊昼眠]尾句以棋声衬托了周围环境的幽静闲雅。"
        txt(57) = " "
        txt(58) = "八、设问"
        txt(59) = "    是明知故问,自问自答.目的引起注意，启人思考。"
        txt(60) = "    [座中泣下谁最多？江中司马青衫湿]  [卖炭得钱何所营，"
        txt(61) = "    身上衣裳口中食][明月几时有?把酒问青天]"
        txt(62) = " "
        txt(63) = "九、顶真"
        txt(64) = "    就是用句末的词语作下一句的开头的词语的修辞。顶真的作用"
        txt(65) = "    是回环跌宕，有旋律美。如[他、他、他，伤心辞汉主；我、"
        txt(66) = "    我、我，携手上河梁。他部从入穷荒；我銮舆返咸阳。"
        txt(67) = "    返咸阳，过宫墙；过宫墙，绕回廊；绕回廊，近椒房；近椒房，"
        txt(68) = "    月昏黄；月昏黄，夜生凉；夜生凉，泣寒蛩；泣寒蛩，绿纱窗；"
        txt(69) = "    绿纱窗，不思量!]"
        txt(70) = "    这段曲词中运用了对仗、顶真的修辞手法，对仗显示了语言的"
        txt(71) = "    对称美，达到了意境美的完美结合。具有回环跌宕的旋律美,"
        txt(72) = "    表现离恨未已、相思又继千结百转的愁绪。     "
        txt(73) = ""
        txt(74) = "十、双关"
        txt(75) = "　　就是在一定的语言环境中，利用词的多义或同音的条件，有"
        txt(76) = "    意使语句具有双重意义的修辞，有谐音双关和语意双关两种。"
        txt(77) = "    [夜久无眠秋气清，烛花频剪欲三更。铺床凉满梧桐月，月在梧"
        txt(78) = "    桐缺处明。] 第三句中[凉]字意义双关,既写天凉，又写心境的"
        txt(79) = "    凄凉。诗人由床上之月写到天上之月;愁情、凉床、月影和梧桐"
        txt(80) = "    共同营造出孤寂的意境。"
        txt(81) = ""
        txt(82) = "十一通感"
        txt(83) = "  　是把人的各种感觉（视觉、听觉、嗅觉、味觉、触觉等）通过"
        txt(84) = "    比喻或形容沟通起来的修辞。"
        txt(85) = "    [凤吹声如隔彩霞，不知墙外是谁家。重门深锁无寻处，疑有碧"
        txt(86) = "    桃千树花]诗人通过花的繁盛烂漫，让读者产生出那乐声的明丽、"
        txt(87) = "    热烈和欢快。"
        txt(88) = " "
        txt(89) = "十二排比"
        txt(90) = "　　三个或三个以上结构相同或相似、内容相关、语气一致的句子排"
        txt(91) = "    列在一起，用来加强语气，强调内容，加重感情的修辞方法。"
        txt(92) = "    往往增加语势，起到了强调的作用。可增强语言的气势。"
        txt(93) = "    可把道理阐述得更严密、更透彻；可把感情抒发得淋漓尽致。"
        txt(94) = "    [开我东阁门，坐我西阁床，脱我战时袍，著我旧时裳]。 "
        txt(95) = ""
        txt(96) = "十三委婉。"
        txt(97) = " 　 是指在语言表达中，为了某种需要，对某种事件不直接了当的"
        txt(98) = "    说出来，而是换一种说法暗示給读者的修辞方法。"
        txt(99) = "    [豆生南国，春来发几枝。愿君多采撷，此物最相思]。"
        txt(100) = "    言在红豆而意在它处。 "
        txt(101) = "　　"
        txt(102) = "十四回环"
        txt(103) = "    是指把前后语句组织成穿梭一样的循环往复的形式，以表达不"
        txt(104) = "    同事物间的有机联系的修辞方式，可使语句整齐匀称，能揭示"
        txt(105) = "    事物的辩证关系，使语义精辟警策。[长相知,才能不相疑;不相疑"
        txt(106) = "    才能长相知。 "
        txt(107) = ""
        txt(108) = "十五移情"
        txt(109) = "　　是指为了突出某种强烈感情，诗人有意识地赋予客观事物一些"
        txt(110) = "    与自己的感情相一致，但实际上并不存在的特性的修辞方法，能更"
        txt(111) = "    好的表达人的感情。  [露从今夜起，月是故乡明]"
        txt(112) = "    [行宫见月伤心色，夜雨闻铃断肠声]"
        txt(113) = ""
        txt(114) = "还有种不常用的手法：叫：列锦"
        txt(115) = ""
        txt(116) = "　　列锦，就是全部用名词或名词性短语，经过选择组合，巧妙地排"
        txt(117) = "    列在一起，构成生动可感的图像."
        txt(118) = "    用以烘托气氛，创造意境，表达情感。"
        txt(119) = "　　[一去二三里，烟村四五家，亭台六七座，八九十枝花]"
        txt(120) = "    烟村人家亭台鲜花独自成景，又共同构成田园风光的惬意意境。"
        txt(121) = ""
        txt(122) = "列锦可能产生： "
        txt(123) = " 1、凝炼美。诗歌容许让语句成分残缺，而达到简洁凝陈的修辞效果。"
        txt(124) = "    [楼船夜雪瓜洲渡，铁马秋风大散关]。语法上它省了若干词，只"
        txt(125) = "    选取了关键名词，但并不影响意义的完整，语言凝陈，意境开阔。"
        txt(126) = " "
        txt(127) = " ２.简远美。是指选取那些具有概括性的事物，使之凝聚丰富深广的"
        txt(128) = "    内函和情感。"
        txt(129) = "   [三十功名尘与土，八千里路云和月]名词连缀，含不尽之意于言外。"
        txt(130) = "    辞约而意丰，言近而旨远。"
        txt(131) = " "
        txt(132) = " ３.含蓄美。"
        txt(133) = "   [今宵酒醒何处?杨柳岸，晓风残月。]诗篇抒写的是恋人之间的离"
        txt(134) = "   愁别恨。作为一种隐秘、微妙、复杂的内在感情,若从正面去直接"
        txt(135) = "   刻画纵然字斟句酌，也难尽如人意。"
        txt(136) = "   选择[杨柳岸]这个颇能惹人缱绻情思的场景,再把[晓风][残月]这"
        txt(137) = "   两个色调上—清新、一凄婉的形象剪接进去,造成鲜明强烈的对比，"
        txt(138) = "   使人获得空间宽广、时间连绵的审美感受，自然地形成一个朦胧、"
        txt(139) = "   深远又带点神秘意味的艺术境界。 "
        txt(140) = "   在这些名词连成的画面中，使人可以[心领神会],而且越咀嚼越觉"
        txt(141) = "   得情致缠绵、余韵深长。"
        txt(142) = " "
        txt(143) = " ４.意境美。[枯藤老树昏鸦，小桥流水人家，古道西风瘦马]，叠用"
        txt(144) = "    九个名词，写出九种典型事物，形象地展示了一幅野郊秋画卷。"
        txt(145) = "    景中含情。尤其是[枯、老、昏、小、古、瘦]等词的运用。"
        txt(146) = " "
        txt(147) = " ５.空灵美。空灵，指诗词应给读者留下充分想像的空间。"
        txt(148) = " "
        txt(149) = " ６.雄壮美。全名词连缀，似乎给人的感觉是单薄、清雅的。"
        txt(150) = "    其实，它也可用来表现雄壮之美。[西风烈，长空雁叫霜晨月]"
        txt(151) = "    诗人横空出笔，开篇就把西风长空雁叫霜晨月这五个形象连缀"
        txt(152) = "    在—起，形成远近掩映、动静交错的场面，使人真切地感受环"
        txt(153) = "    境气氛的严峻险恶。再如：[天高云淡，望断南飞雁] "
        txt(154) = " "

        Dim t As String
        t = ""
        For i = 1 To 154
            ' Each line gets one newline, so blank entries become blank lines in the output.
            t = t & txt(i) & vbNewLine
        Next

        Text2.Text = t
    End Sub

    ''' <summary>
    ''' Builds the table of images and their associated feelings and shows it in Text2, replacing
    ''' any previous text.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim txt(90) As String
        txt(1) = "诗词中常见：   借物--蓄意   关联表。。（欢迎补充）"
        txt(2) = "1、 树木类："
        txt(3) = "树的直：   事业、顺利、耻于屈盘的品德"
        txt(4) = "树的曲：   人生的坎坷、 奴颜媚骨、单纯的美"
        txt(5) = "树皮：   常用[铁衣]、[紫鳞]喻状树皮的坚硬、粗涩，"
        txt(6) = "显示其饱历霜雪磨难而有苍老遒劲之气骨。"
        txt(7) = "黄叶：   凋零 成熟 美人迟暮 新陈代谢"
        txt(8) = "绿叶：   生命力 希望 活力"
        txt(9) = "松柏：   坚挺 傲岸 坚强 生命力"
        txt(10) = "竹：   气节 积极向上"
        txt(11) = "梧桐：   凄苦"
        txt(12) = "柳：   送别 留恋 伤感 春天的美好"
        txt(13) = "杜鹃：   悲惨 凄恻"
        txt(14) = "2、 花草类："
        txt(15) = "花开：   希望 青春 人生的灿烂"
        txt(16) = "花落：   凋零 失意 人生、事业的挫折 惜春 对美好事物的留恋、追怀"
        txt(17) = "菊：   隐逸 高洁 脱俗"
        txt(18) = "梅：   傲雪 坚强 不屈不挠 逆境"
        txt(19) = "兰：   高洁"
        txt(20) = "牡丹：   富贵 美好"
        txt(21) = "草：   荒凉 偏僻 离恨 身份、地位的卑微 生命力强 生生不息 希望"
        txt(22) = "禾黍：   黍离之悲（国家的今盛昔衰）"
        txt(23) = "萍：   漂泊 无助 随遇而安"
        txt(24) = "3、 动物类"
        txt(25) = "子规：   悲惨 凄恻"
        txt(26) = "猿猴：   哀伤 凄厉"
        txt(27) = "鸿鸽：   理想 追求"
        txt(28) = "鱼：   自由 惬意"
        txt(29) = "(孤)雁：   孤独 思乡 思亲 音信 消息"
        txt(30) = "鹰：   刚劲 自由 人生的搏击 事业的成功"
        txt(31) = "狗、鸡：   生活气息 田园生活"
        txt(32) = "(瘦)马：   奔腾 追求 漂泊"
        txt(33) = "乌鸦：   小人 俗客庸夫"
        txt(34) = "沙鸥：   飘零 伤感"
        txt(35) = "四、 风霜雨雪水云类:"
        txt(36) = "海：   辽阔 力量 深邃 气势"
        txt(37) = "海浪：   人生的起伏"
        txt(38) = "海浪的汹涌：   人生的凶险 江湖的诡谲"
        txt(39) = "江水：   时光的流逝 岁月的短暂 绵长的愁苦。历史的发展趋势"
        txt(40) = "烟雾：   情感的朦胧、惨淡 前途的迷惘、渺茫 理想的落空、幻灭"
        txt(41) = "小雨：   春景 希望 生机 活力 潜移默化式的教化"
        txt(42) = "暴雨：   残酷 热情 政治斗争 扫荡恶势力的力量 荡涤污秽的力量"
        txt(43) = "春风：   旷达 欢愉 希望"
        txt(44) = "东风：   春天 美好"
        txt(45) = "西风：   落寞，惆怅 衰败 游子思归 狂风：作乱 摧毁旧世界的力量"
        txt(46) = "南风："
        txt(47) = "北风：   寒冷 严酷"
        txt(48) = "狂风：   凶残 冷酷 薄情"
        txt(49) = "霜：   人生易老 社会环境的恶劣 ，恶势力的猖狂 人生途路的坎坷、挫折"
        txt(50) = "雪：   纯洁 美好 环境的恶劣 恶势力的猖狂"
        txt(51) = "露：   人生的短促 生命的易逝 云：游子 飘泊石灰"
        txt(52) = "（霾）天阴：   压抑 愁苦 寂寞"
        txt(53) = "天晴：   欢愉 光明"
        txt(54) = "月：   人生的圆满、缺憾 思乡 思亲 思人"
        txt(55) = "朝阳：   希望 朝气 活力"
        txt(56) = "天地：   人类的渺小 人生的短暂 心胸的广阔 情感的孤独"
        txt(57) = "五、 器物类"
        txt(58) = "玉：   高洁 地重游 脱俗"
        txt(59) = "珍珠：   美丽 无瑕"
        txt(60) = "钻：   美丽 坚贞  永久"
        txt(61) = "簪缨 (冠)：   官位 名望"
        txt(62) = ""
        txt(63) = "六、 颜色类"
        txt(64) = "白：   纯洁 无暇 丧事"
        txt(65) = "红：   热情奔放 青春 喜事"
        txt(66) = "绿：   希望 活力 和平 蓝：高雅 忧郁"
        txt(67) = "黄：   温暖 平和 紫：高贵 神秘"
        txt(68) = "黑：   黑暗 绝望 庄重 神秘 对死者的怀念 命途的多舛"
        txt(69) = "七、时段"
        txt(70) = "破晓：   初现希望"
        txt(71) = "深夜：   愁思怀念 怀旧"
        txt(72) = "夕阳：   失落 消沉 珍惜美好而短暂的人生或事物"
        txt(73) = "正午：   热烈 热情奔放 恶势力对社会、对人的摧残"
        txt(74) = "八、其它类："
        txt(75) = "英雄：   追慕 自愧自叹"
        txt(76) = "小人：   鄙夷 明志"
        txt(77) = "古人:    自省 鞭挞"
        txt(78) = "古迹：   怀旧明志 昔盛今衰 (国家) 衰败 萧条 （古迹一般和古人密切相联)"
        txt(79) = "乡村：   思归 厌俗 田园风光 生活气息 纯扑美好 安逸宁静"
        txt(80) = "草原：   辽阔 人生境界 人的胸襟"
        txt(81) = "市 (市井)：   繁荣热闹 富贵奢华"
        txt(82) = "仙境：   飘逸 美妙洁净 忘尘厌俗"
        txt(83) = "烟：   苦闷  压抑  焦虑  烦恼"
        txt(84) = "酒：   欢悦 得意 失意 愁苦 郁闷"
        txt(85) = "茶：   雅致 悠闲 惬意 闲谈"
        txt(86) = "诗僮建言：对景修饰词的选用，更要与情感表达相符。"
        txt(87) = "建议品一品：[西风烈，长空雁叫霜晨月]中的烈，长，叫，霜"
        txt(88) = "[枯藤老树昏鸦，小桥流水人家，古道西风瘦马，,]中的枯老昏小古瘦"

        Dim t As String
        t = ""
        ' The loop runs to 89, but txt(89) is never assigned; VB joins Nothing as an empty string,
        ' so that pass adds only the two newlines.
        For i = 1 To 89
            ' Two newlines after each entry leave a blank line between entries.
            t = t & txt(i) & vbNewLine & vbNewLine
        Next

        Text2.Text = t
    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Prepares the word browser. It shows TabControl1 at a fixed spot, fills ComboBox3 with the
    ''' tag labels, and decodes the word file into CkCiXinS and CkCiXinSn for the combo handler.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TmpStr, G11 As String
        Dim bytes() As Byte
        Dim d2p, i As Integer
        Dim IX As Integer
        Dim S As Integer
        Dim a0, a1, b0, b1 As Byte
        Dim n0 As Integer
        Dim Wz As Point
        Wz.X = 602
        Wz.Y = 7
        CloseAllFrames()
        TabControl1.Visible = True
        TabControl1.Location = Wz

        If Examplen(8) = 0 Then
            ReadLIB()
        End If

        Dim sr As StreamReader

        ' Slots 0, 1 and 21 to 23 stay empty, and the loop skips empty slots. The combo therefore
        ' gets 19 entries, and combo index k matches table index k+2.
        ' ComboBox3_SelectedIndexChanged relies on that offset and keeps its own copy of this
        ' table, so the two copies must stay in the same order.
        Dim CkCiXinFH(23) As String
        CkCiXinFH(2) = "an,名形词"
        CkCiXinFH(3) = "a,形容词"
        CkCiXinFH(4) = "ad,副形词"
        CkCiXinFH(5) = "v,动词"
        CkCiXinFH(6) = "vd,副动词"
        CkCiXinFH(7) = "vn,名动词"
        CkCiXinFH(8) = "d,副词"
        CkCiXinFH(9) = "e,叹词"
        CkCiXinFH(10) = "f,方位词"
        CkCiXinFH(11) = "p,介词"
        CkCiXinFH(12) = "c,连词"
        CkCiXinFH(13) = "q,量词"
        CkCiXinFH(14) = "r,代词"
        CkCiXinFH(15) = "s,处所词"
        CkCiXinFH(16) = "t,时间词"
        CkCiXinFH(17) = "u,助词"
        CkCiXinFH(18) = "b,区别词"
        CkCiXinFH(19) = "y,语气词"
        CkCiXinFH(20) = "z,状态词"

        ComboBox3.Items.Clear()
        d2p = 0
        For IX = 2 To 20
            Dim ta As String
            ta = CkCiXinFH(IX)
            If ta <> "" Then
                d2p = d2p + 1
                ' d2p counts the items added so far, so inserting at d2p-1 always places the label
                ' last.
                ComboBox3.Items.Insert(d2p - 1, ta)
            End If
        Next IX

        a1 = 115
        a0 = 135
        b1 = 88
        b0 = 79
        TmpStr = "C:\gartetec\2tmp.dbf"
        bytes = My.Computer.FileSystem.ReadAllBytes(TmpStr)       '读取二进制文件
        S = UBound(bytes)
        ' Bytes are XORed in groups of six starting at i: offset 0 with a0, 1 with a1, 3 with b0
        ' and 4 with b1, while offsets 2 and 5 stay unchanged. The bound S-4 keeps i+4 within the
        ' array. For a 10-byte file, S is 9, so only i=0 is processed and bytes 6 to 9 are left as
        ' read.
        For i = 0 To S - 4 Step 6
            bytes(i) = bytes(i) Xor a0
            bytes(i + 1) = bytes(i + 1) Xor a1
            bytes(i + 3) = bytes(i + 3) Xor b0
            bytes(i + 4) = bytes(i + 4) Xor b1
        Next
        TmpStr = "C:\gartetec\tmp.tmp"
        '回写bytes中的数据(变换后的)
        My.Computer.FileSystem.WriteAllBytes(TmpStr, bytes, False)
        bytes = Nothing  '释放bytes
        sr = New StreamReader(TmpStr, System.Text.Encoding.Default)
        d2p = 0
        n0 = 0
        TmpStr = ""
        ' Peek returns -1 at end of stream, so each remaining line is read exactly once.
        While sr.Peek() >= 0
            G11 = sr.ReadLine   '一行行读取
            ' Lines ending in ",n," go to CkCiXinSn and all other lines go to CkCiXinS. Both
            ' counters start at 1, so index 0 of each array stays free for its count.
            If G11.EndsWith(",n,") Then
                n0 = n0 + 1
                CkCiXinSn(n0) = Trim(G11)
            Else
                d2p = d2p + 1
                CkCiXinS(d2p) = Trim(G11)
            End If
        End While

        ' Str adds a leading space before a non-negative number, such as " 42"; Val ignores that
        ' space when the combo handler reads the count back.
        CkCiXinS(0) = Str(d2p)
        CkCiXinSn(0) = Str(n0)


        ' The reader is closed before the delete, because the open reader still holds the
        ' temporary file.
        sr.Close()
        sr.Dispose()
        My.Computer.FileSystem.DeleteFile("C:\gartetec\tmp.tmp")
    End Sub

    ''' <summary>
    ''' Lists every CkCiXinS word that carries the selected tag. It depends on Button36_Click having
    ''' already filled CkCiXinS and its count at index 0.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i, ds, cnt As Integer
        Dim ix As String
        Dim sstr, ss1, tt, ss As String
        Dim CkCiXinFH(26) As String
        CkCiXinFH(2) = "an,名形词"
        CkCiXinFH(3) = "a,形容词"
        CkCiXinFH(4) = "ad,副形词"
        CkCiXinFH(5) = "v,动词"
        CkCiXinFH(6) = "vd,副动词"
        CkCiXinFH(7) = "vn,名动词"
        CkCiXinFH(8) = "d,副词"
        CkCiXinFH(9) = "e,叹词"
        CkCiXinFH(10) = "f,方位词"
        CkCiXinFH(11) = "p,介词"
        CkCiXinFH(12) = "c,连词"
        CkCiXinFH(13) = "q,量词"
        CkCiXinFH(14) = "r,代词"
        CkCiXinFH(15) = "s,处所词"
        CkCiXinFH(16) = "t,时间词"
        CkCiXinFH(17) = "u,助词"
        CkCiXinFH(18) = "b,区别词"
        CkCiXinFH(19) = "y,语气词"
        CkCiXinFH(20) = "z,状态词"
        ' The two added 1s undo the offset between combo index and table index. Selecting the
        ' first item, index 0, reads CkCiXinFH(2), which is "an,名形词".
        ss = CkCiXinFH(ComboBox3.SelectedIndex + 1 + 1)
        ' Keeps the text up to and including the first comma and adds a leading comma. "an,名形词"
        ' becomes ",an,", and "a,形容词" becomes ",a,". Because the tag has commas on both sides,
        ' ",a," does not match inside ",an,".
        ss1 = "," & Mid(ss, 1, InStr(ss, ","))
        tt = ""
        sstr = ""
        ds = Val(CkCiXinS(0))
        cnt = 0

        For i = 1 To ds
            ' A match at position 3 or later means the tag follows at least the first two
            ' characters. Those first two characters are then taken as the word.
            If InStr(CkCiXinS(i), ss1) >= 3 Then
                ix = Mid(CkCiXinS(i), 1, 2)
                cnt = cnt + 1
                ' The display entry is the word followed by the T2PZ result for it. The Tag string
                ' gets only the bare word.
                ss = ix & T2PZ(ix) & " "
                sstr = sstr & ix & " "
                ' The break is added before the entry, so matches 1 and 2 share the first row and
                ' the break comes before match 3. After that, matches 3, 4 and 5 form the next
                ' row, and so on with three entries per row.
                If cnt = 3 Then
                    tt = tt & vbNewLine & vbNewLine
                    cnt = 0
                End If
                tt = tt & ss
            End If
        Next i
        TextBox19.Text = tt
        ' Tag keeps the plain space-separated word list, without the T2PZ text or the row breaks.
        TextBox19.Tag = sstr
    End Sub

End Class
