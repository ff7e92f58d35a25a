' Annotates each character of a poem line with its mouth-shape class and its tone, and fills a
' shared display box with fixed descriptive and usage-help text. The annotation handler reads the
' line from TextBox23, looks each character up in the HeKou, CuoKou, Kaikou and Qikou strings and
' passes it to T25Y, then writes the joined results to TextBox24 and TextBox25. Both text handlers
' build their content from a string array and overwrite Text2, so whichever ran last decides what
' it shows.
Imports Microsoft.Win32
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character sets for the mouth-shape classes. Membership is tested with InStr, so any
    ''' character occurring anywhere in the string counts, and an empty string matches nothing.
    ''' </summary>
    Dim HeKou As String
    Dim Kaikou As String
    Dim Qikou As String

    ''' <summary>
    ''' TextBox23 holds the line to annotate and TextBox24 receives its class and tone strings.
    ''' Text2 is the shared target of both text handlers.
    ''' </summary>
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Text2 As System.Windows.Forms.TextBox

#Region "平仄音行"

    ''' <summary>
    ''' Walks the line one character at a time and builds three parallel results: S3 with one class
    ''' label per character, B3 with the full T25Y result per character, and B4 with only the first
    ''' character of each T25Y result.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim P, K As Integer
        Dim S, C, B As String               '  行,句,汉字
        Dim Sheng() As String
        Dim S1, S2, S3, S5, B3, B4 As String


        ReDim Sheng(0 To 100)

        ' Read4H5Y is called only while CuoKou or Wuyin_gong is still empty. The other three class
        ' strings are not checked here.
        If Me.CuoKou = "" Or Me.Wuyin_gong = "" Then Call Read4H5Y()

        C = ""
        S5 = ""
        S3 = ""
        B3 = ""

        B = Trim(Me.TextBox4.Text)     ' 读出一个汉字
        S1 = Mid(B, 1, 1)
        S2 = Mid(B, 2, 1)

        ' B3 starts with a bar while S3 does not. For a two-character line classed 合 then 开, the
        ' box reads 合|开|***| followed by each tone result and a bar.
        B3 = "|"
        B4 = ""
        S3 = ""

        S = Trim(Me.TextBox23.Text)          ' 取诗词行
        ' Trim strips only leading and trailing spaces, so inner spaces and punctuation are also
        ' looked up and normally end up labelled ??.
        For P = 1 To Len(S)               ' 取第一个汉字
            B = Mid(S, P, 1)                     ' 取出一个汉字
            C = T25Y(B)                          ' 平仄提取

            K = 0
            ' The four tests are not exclusive. A character found in several sets gets the label
            ' of the last match, in the order 合, 撮, 开, 齐, while K only records that some set
            ' matched.
            If InStr(HeKou, B) > 0 Then
                S5 = "合"
                K = 1
            End If

            If InStr(CuoKou, B) > 0 Then
                S5 = "撮"
                K = 1
            End If

            If InStr(Kaikou, B) > 0 Then
                S5 = "开"
                K = 1
            End If

            If InStr(Qikou, B) > 0 Then
                S5 = "齐"
                K = 1
            End If

            ' Characters in none of the sets get ?? so that every character still contributes
            ' exactly one label and S3 stays aligned with B3.
            If K = 0 Then S5 = "??"
            S3 = S3 & S5 & "|"

            B3 = B3 & C & "|"
            ' B4 gets one character per input character, giving a compact tone string for
            ' TextBox25. An empty T25Y result adds nothing here and shifts that alignment.
            B4 = B4 & Mid(C, 1, 1)

        Next
        Me.TextBox24.Text = S3 & "***" & B3
        Me.TextBox25.Text = B4


    End Sub

#End Region
#Region "选项"

    ''' <summary>
    ''' Joins the 36 paragraphs of descriptive text into Text2, replacing whatever was there.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer
        Dim S() As String
        ReDim S(0 To 40)
        S(1) = "[事情有没有意义，不在它有没有利益，而在做这事可以帮助多少的人。]"
        S(2) = "   偶见此话，才有了小诗僮。但，草根做公益,属梦。不然也就免费了。"
        S(3) = "    软件取名小诗僮，是期待他能像古时的小僮那样，为您创作诗词起到"
        S(4) = "类似研墨、铺纸、查书、校核之用，为您省力、省时以便专注意境的创作。"
        S(5) = "在所有民族的语言中，诗皆属精华。练诗练词是提高文字表达能力最快速、"
        S(6) = "最有效的方法之一。"
        S(7) = "    如今唐诗模样的诗词，普通人是写不出了。概：繁、耗时、没钱赚。"
        S(8) = "让更多普通人都能创作诗词、让更多普通人都能对诗词萌生兴趣、让更多"
        S(9) = "普通人都能欣赏到这民族复兴时期的诗词新作，是小诗僮的目标和希望。"
        S(10) = "    在疲于谋生之闲暇，作者殚精竭虑，收集了八十二万首唐诗宋词，"
        S(11) = "整理为近几百万记录的数据库；"
        S(12) = "亲手逐字依照新华字典，查阅并人工归类了每个GB2312汉字的四呼五音；"
        S(13) = "仿平水韵按国标音，逐个将汉字的韵，人工进行了精细归类（琢磨了在"
        S(14) = "同韵母不同声母下的差异。如： 权、圈、娟 与 段、短、断 不归同韵。"
        S(15) = "Yu鱼不属wu乌韵，归迂韵部）；以韵不厌精之思路，创建了精23韵。"
        S(16) = "    又依古典，增补了平水韵、词林正韵、古平、古仄中的缺字部分。"
        S(17) = "统计、整理、原创出古诗词常用词语库，研究语句切分，单字归类等。"
        S(18) = "最后，现学.net编程语言，撰写、调试。这才有了小诗僮的诞生。"
        S(19) = "    由于精力所限、中文博大精深，软件免不了会有不少缺陷和错处。"
        S(20) = "请予谅解和指出。争取能在下一版本改进。"
        S(21) = "    软件摘录了一些前辈和高人对诗词的论述，来自网上，出于传播知"
        S(22) = "识的目的。若介意版权，告知立撤！"
        S(23) = "    小诗僮适合中学以上对写诗词有兴趣的学生；适合离退休和闲雅人"
        S(24) = "士，可做为健康娱乐的消闲、有打发时间和预防老年痴呆之效。还适合"
        S(25) = "想快速提高文字表达能力的所有人。  "
        S(26) = "  本软件不适合专业级诗人、教授。不适合想扎实研学诗词之人士。"
        S(27) = "    本软件有很长的的试用时间，绝无病毒。请放心使用。"
        S(28) = "对软件的盗版是一种作恶。          本软件不得反译、不得篡改。"
        S(29) = "不要盗取作者辛苦整理和创建的数据资源。欢迎合作。"
        S(30) = "       作者希望：       1，可以帮助人们更容易的写出诗词。"
        S(31) = "2.能让一些学生不再沉迷游戏，成人不迷恋赌博，老人不变痴呆。"
        S(32) = "欢迎所有人扩散、批评、赞助。 欢迎培训学校用于辅助教学。"
        S(33) = "欢迎打赏和注册，以赞助作者能做的更完善并拓展至手机。"
        S(34) = "    佛曰：有善心者，必有善行，善心善行，天必佑之！"
        S(35) = "                  小诗僮谢了！"
        S(36) = "注：可从QQ群【诗友交流 群号：123456789 】 继续获得更完善的版本。"

        Dim A As String
        A = ""

        ' Only S(1) to S(36) are used. Each entry is followed by three line breaks, which leaves
        ' two empty lines between entries.
        For I = 1 To 36

            A = A + S(I) & vbCrLf & vbCrLf & vbCrLf

        Next

        Me.Text2.Text = A
    End Sub


    ''' <summary>
    ''' Builds the usage help text into Text2, one array entry per line. It covers the three screen
    ''' areas and the special workflows.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim A As String
        Dim S(0 To 200) As String

        S(3) = "第一部 本软件的界面及功能"
        ' Empty entries and entries made of spaces still produce line breaks, so they act as blank
        ' separator lines.
        S(4) = ""

        S(5) = "软件界面竖向分为左中右三块."
        S(6) = ""
        S(7) = "一,中间块"
        S(8) = "    从上到下,依次为:"
        S(9) = "    1, 选择格律名称的下拉条  (紧靠[诗词格律]四字的右边)"
        S(10) = "    2, 显示平仄韵内容的格律显示框 (在诗、词、联、曲的右侧,可编辑) 圈圈点点的那个。  "
        S(11) = "    3, 下面的大框,叫诗词填写编辑框.        (简称诗词框或编辑框)"
        S(12) = "       (是用户最主要的使用操作区域,可编辑复制拷贝)"
        S(13) = "       在诗词编辑框中编写时,任何内容的变动都会同步反馈到"
        S(14) = "    其它相关框内. 比如改变了光标的位置.光标在哪行,格律框中的"
        S(15) = "    对应格律就会变色提示,诗词检查框内的五星也会指示到对应的行."
        S(16) = "             "
        S(17) = ""
        S(18) = "二,左边块"
        S(19) = "  1, 上部第一个竖向大框,为校对结果显示框. (简称显示框)"
        S(20) = "     作用是把诗词的每个字与格律要求对比后.用颜色显示其对错."
        S(21) = ""
        S(22) = "     框中内容,每三行为一组,对应诗词框编辑内容中的一行文字."
        S(23) = ""
        S(24) = "     重点是看每组第三行,重中之重是看第三行的颜色!"
        S(25) = ""
        S(26) = "         蓝色,    表示该组该位置的字,平仄符合规则!"
        S(27) = ""
        S(28) = "         红色,    表示该组该位置的字,平仄有问题! "
        S(29) = ""
        S(30) = "      每组的"
        S(31) = "            首行是---从诗词框内容按行抽取的原样照抄"
        S(32) = ""
        S(33) = "            次行是---是首行逐字的平仄显示 (上下同位置对应)"
        S(34) = "              (平仄是依据对古音今音的设置获得不同的结果)"
        S(35) = "            如果连续点击(今音/古音)切换,就能看到有圈圈点点在闪烁"
        S(36) = "    表示,该字的古今平仄有不同."
        S(37) = "                     圈圈点点的含义:○空心为平,●实心为仄."
        S(38) = "                             三角是韵脚. △平韵,,,,▲仄韵"
        S(39) = "                       ◎ 代表宜仄可平.   ⊙ 表示宜平可仄."
        S(40) = ""
        S(41) = "         第三行! 圈圈点点的内容,是格律框中对应本行的规则要求."
        S(42) = ""
        S(43) = "         它每个圈圈点点的颜色,都标志该位置的字是否符合了规则."
        S(44) = "                     这是 重点!!  重点!!  重点!!"
        S(45) = ""
        S(46) = "    框中边上的五角星,指示着你正在编辑的行"
        S(47) = "        它与诗词编辑框中的光标位置同步."
        S(48) = "           (本框内容是全自动的,自己别去折腾)"
        S(49) = ""
        S(50) = "  2, 韵脚显示框,简称  [韵脚框]"
        S(51) = "     位于检验显示框的正下.是小横框, 同步显示诗词中所使用的韵脚字."
        S(52) = "        (本框内容是全自动的,自己不要去折腾)"
        S(53) = "     它使用三种颜色显示韵字. "
        S(54) = "     蓝色字:表示该字押韵."
        S(55) = "     绿色字:表示该字通押."
        S(56) = "     棕红字:表示该字出韵了."
        S(57) = "     须提醒的是,应留意韵表的选择,要与今声或古音相适应."
        S(58) = "              今音的诗词要用今韵.古音的诗词要用古韵"
        S(59) = ""
        S(60) = "  3,最左边的竖排单字按扣显示的是平仄多音字."

        S(61) = "    多音字框,在填写诗词时,它会同步将诗词中的平仄多音字收集并提示出来."
        S(62) = "在鼠标指示到多音单字的按扣时,稍做停留,就会显示出多音字的拼音和例词."
        S(63) = "    [限定一首诗词的多音字最多能用30个.不故意怪搞肯定够用了!]"
        S(64) = "   "
        S(65) = "   "
        S(66) = "      "

        S(67) = "三,右边块."
        S(68) = "   是折叠的多页."
        S(69) = "  1,首页,也就是打开软件时的带图案的页.只是简单的展示页"
        S(70) = "    只有两个展示框.  一个用于展示诗词的范例,它会随着选定的词牌或诗格的不同而更换为该词牌的范例."
        S(71) = "    另一个,在其上方,扼要说明了你选择的词牌的别名,它曲调的特点,以及本词牌适合表达什么类型. (有个别词牌太罕有人用 找不到资料)"
        S(72) = ""
        S(73) = "  2,韵页,不用介绍了."
        S(74) = "    要说明的是,点换韵库后,韵表检查框的内容会按你所指定的韵库自动修改. "
        S(75) = "    不断变换,便能制定各韵字在不同韵表中的变化."
        S(76) = "    在韵页的中部, 也可以直接输入单个汉字,查询出它在各个韵表中的编排.列出它的押韵字...细心比较,就能很直观的看出韵表是精准还是垃圾."
        S(77) = ""
        S(78) = "  3,词语等等页 (主要是起启发作用)"
        S(79) = "    能值得一提的就是在以字查词或者按词语的结构查词,词语出现在词语显示框中之后,可以对它点鼠标,从而显示出它们的平仄,便于参考和选用."
        S(80) = "   至于本身就是按平仄选出的词语.自然无需再显示平仄了."
        S(81) = ""
        S(82) = "  4，对仗字词，不做特别说明。   其中，诗僮所做，为自动生成，无穷无尽。错误也不少。是参考做诗机后的一个尝试。要不要完善还在考虑中。。"
        S(83) = "  5，本行例句，是显示你正填写行的在唐诗宋词中的例句。可以复制去参考和修改。特别适合初学者仿写。 "


        S(84) = "--------------------"
        S(85) = "第二部分"
        S(86) = "  一些特殊用法:"
        S(87) = "   1,本软件已经达到能够让人不看格律不管字的平仄声调,不管自己发音是否标准,单单关注检测框中第三行的颜色是否蓝色,而不断修改,继续输入.就能完成大作,大作还是完全符合格律诗词的苛刻要求的程度. "
        S(88) = "        (当然,本人不推荐,不希望懒成这样)"
        S(89) = ""
        S(90) = "   2,连续切换今音古音,可以明显看到今平古仄,古平今仄的字在闪烁."
        S(91) = "     古押韵今不押,今押古不押的也会这样. 这些字可以多看,不必死记."
        S(92) = ""
        S(93) = "   3,韵页中的同韵字也可以通过不断切换当前韵表,看到不同韵表中押韵字的不同区别."
        S(94) = ""
        S(95) = "   4, 在选定诗词的类型后,右边的首页上会出现范例的诗词例子."
        S(96) = "      点击范例,范例的原文就被拷贝进了诗词编辑框.同时,也完成了它的格律检查显示. 所有韵脚字的韵字检查,"
        S(97) = "      如此,可以帮助你立刻一眼就欣赏到上述的情况."
        S(98) = ""
        S(99) = "   5,在诗词编辑框中移动鼠标,会显示光标所指的汉字的平仄情况.多音字时,会给出它的多个读音是啥. 双击时会啥,可以自己试试."
        S(100) = "   "
        S(101) = "  6,老歌新唱."
        S(102) = "     诗词的本源就是歌曲的词. 一首好歌,是歌词的意境,歌词的抑扬顿挫韵与曲子旋律的完美结合."
        S(103) = "     若想把某个歌曲的歌词重新改写,并且希望新歌词在旋律上能达到跟原歌词与原曲调完全同样的匹配程度. 应这样操作:"
        S(104) = "       6.1 复制原歌词到诗词编辑框."
        S(105) = "       6.2      整理"
        S(106) = "       6.3    点击  [反生格律]  ---会在格律框生成圈圈点点"
        S(107) = "       6.4    修改格律 主要是标注韵脚的位置..."
        S(108) = "       6.5    选定,今音,14韵."
        S(109) = "       6.6    然后,按填词牌一样,尽情的改!"
        S(110) = ""
        S(111) = "[注:诗词的词牌,本质上,就是这么诞生的.]  "
        S(112) = "         (可别把哀伤调填成狂欢词喔)"
        S(113) = ""
        S(114) = "     7,对对联."
        S(115) = "         如果已知上联,要求对下联:  将上联键入或复制到诗词编辑框.按[反生格律]便在格律框中生成了已知上联的平仄.  再按[颠倒平仄] ,则格律框中就生成了下联的平仄格律."
        S(116) = "     需注意的是,双数位置的平仄一定要遵守.  就是所谓[135不论,246分明]之说.    "
        S(117) = "         如果已知下联, 对上联. 也如法炮制.   "


        Dim I As Integer
        A = ""
        ' The loop starts at 3 because the text begins at S(3). S(118) is never assigned, and
        ' Nothing concatenates as an empty string, so the text ends with one extra line break.
        For I = 3 To 118
            A = A + S(I) + vbCrLf
        Next

        Me.Text2.Text = A

    End Sub

#End Region

End Class
