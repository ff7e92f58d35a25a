' Fills TextBox31 with annotated character lists, one themed set per button handler. Every handler
' with a body first hides GroupBox5. It then walks a string of single characters, appending each
' one with the result of T2PZ for it and two spaces, five entries to a row. Next it walks a
' delimited string of two-character words the same way, three entries to a row. T2PZ is the only
' outside call and its result is appended unchanged, so its format sets the look of every entry.
' The handlers share no state besides GroupBox5 and TextBox31, and each one replaces the whole
' text of TextBox31 with a single assignment at the end.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists food, drink and crop characters and two-character words. The text is built entirely in
    ''' s4, and the text box is written only once, at the end.
    ''' </summary>
    Private Sub Button111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every handler with a body begins by hiding GroupBox5, before any text is built.
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String

        ' Mid(t, i, 1) takes one String character per step, so each entry in t must be a
        ' single-unit character or it would be split across two entries.
        t = "酒食桃面谷莲梅饮素粉荷遇茶果实杏支腊饭仁餐肉鲜梨橘笋苗稻麦膏菱乳汤卜茗蒿滋蔬黍棠米慈菲瓜粟腥蕃佐蓝油蕉盐醪禾藕栗菜椒饵葱豆榴脂丸菰羹酸蜜粮膳肘醴枣醅粱酿馔荇稷莼姜饼芹酤柿椿萄橙肚酥粥荤飧曷醍酎醋蘅醐荠蔗粝菽糊糜茯饧核酪柑醯汁芡饴葡肴饔枇饫膘酱蔌糁蒜韭菘剂粕糯瓤粽醢茄蛋糖粢饽瓞糕橄馐糇酴菇薯馍蒴酵糍馄酶蘑啤粑荽菔豇蕻饺馅苤胨胗铬饨薹茼奶荸"

        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        ' s4 starts empty and only ever grows by concatenation, so the previous contents of
        ' TextBox31 play no part in the result.
        s4 = ""
        For i = 1 To Len(t)
            ' j counts the entries in the current row. j starts at 0 because a local Integer
            ' defaults to zero. When j reaches 5, a blank line is appended and j resets, so the
            ' sixth character opens a new row.
            j += 1
            s1 = Mid(t, i, 1)
            ' Each entry is the character, then whatever T2PZ returns for that same character,
            ' then two spaces as a column gap.
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i

        ' Each word is exactly two characters followed by the separator "n", so every entry is
        ' three characters wide. A word of any other length would shift every later read by the
        ' Step 3 loop.
        t1 = "饮酒n醍醐n酿酒n莼羹n腊酒n粝食n酒肉n酤酒n素餐n莼菜n餐饭n脂膏n汤饼n荤腥n"
        t1 = t1 + "酒酤n醅酒n饔飧n餐食n茶果n酒酸n酒肴n酒醅n脂粉n醴酒n粮食n饮茶n仁慈n茶饭n餐饮n"
        t1 = t1 + "素食n奶茶n糕饼n果菜n酱油n果酸n素菜n乳酪n瓜果n鲜奶n糖酒n酥油n肉丸n食糖n糖醋n"
        t1 = t1 + "膳食n奶油n饭菜n茶饮n肉酱n蜜汁n蜜糖n油脂n糖蜜n粉饼n馅饼n鲜食n肉饼n油膏n糖果n"
        t1 = t1 + "酸奶n乳汁n肉汤n奶粉n菜肴n菜汤n佐餐n油盐n鲜肉n乳酸n酒酿n糊糊n果汁n脂油n盐酸n"
        t1 = t1 + "鲜汤n鲜菜n糖食n乳糜n肉汁n酒饭n酱菜n蛋汤n蛋糕n茶食n糍粑n糇粮n粽粑n粑粑n肴馔n"
        t1 = t1 + "馄饨n饴糖n饧糖n佐酒n佐剂n滋滋n油酸n油酥n油瓜n油茶n油饼n鲜果n鲜蛋n糖饴n"
        t1 = t1 + "糖汁n糖馅n糖丸n糖酸n糖酶n糖瓜n糖膏n糖茶n汤剂n酸乳n酸菜n素油n素酒n酥糖n食糜n"
        t1 = t1 + "食粮n乳脂n乳油n乳糖n乳酶n乳膏n乳粉n肉馅n肉糜n肉果n仁果n曲酒n酿蜜n酿酶n奶糖n"
        t1 = t1 + "奶酪n奶糕n蜜瓜n腊肉n酒曲n酒菜n酵素n酱汤n酱肉n酱瓜n荤油n荤菜n果糖n果仁n果酒n"
        t1 = t1 + "果酱n果粉n果饵n果茶n瓜仁n膏油n粉剂n蛋羹n蛋粉n醋酸n茶油n茶汤n菜油n菜瓜n菜饭n"
        t1 = t1 + "菜饼n饼饵n"

        ' Uses & instead of +. With String operands on both sides the two operators produce the
        ' same concatenation.
        t1 = t1 & "禾黍n稻粱n桃杏n棠梨n葡萄n黍稷n稻苗n梨栗n菰米n豆苗n菱荇n麦苗n梨枣n菱芡n"
        t1 = t1 & "黍苗n桃核n菽麦n菽粟n稻米n柑橙n谷梨n瓜瓞n梅杏n糯米n"

        ' j is reset because the first loop ends mid-row whenever Len(t) is not a multiple of 5,
        ' leaving j between 1 and 4.
        j = 0
        ' Ends any partial row of single characters and puts a blank line between the two
        ' sections.
        s4 = s4 + vbCrLf & vbCrLf
        ' Step 3 lands i on the first character of each word. For "饮酒n醍醐n", i=1 reads "饮酒" and i=4
        ' reads "醍醐". The separator itself is never read or shown.
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            ' Word rows hold three entries, not the five used for single characters.
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        ' Overwrites whatever TextBox31 held before, so each button shows only its own list.
        Me.TextBox31.Text = s4
    End Sub
    ''' <summary>
    ''' Lists weapon and military characters and words, using the same two-pass, five-then-three
    ''' layout as the other handlers.
    ''' </summary>
    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "将剑令军兵士师骑冰干旗旅营刀戎戈甲鞭招弹棋钩箭弓旆符班仗团阵垒排戟烽略标的校部锋卒操鼙艇鹄刃尉板勇拳旄斧爪枪韬堑朴钺队伍矢凯弩矛弧帅镞刁炮燧匕叉槊锤舰濠缴镝核锷壕铗堡兜铩棒殳帮擂盾艨靶臬岗盔棍镡铠哨碉镖锏锬跤舢铳炮"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        ' Same "n"-delimited, three-character stride. The separator may be any single character,
        ' because it is skipped by position, not matched.
        t1 = "将军n干戈n兵戈n剑戟n连营n弓箭n戈矛n兵符n士卒n甲兵n弓剑n戈甲n仗剑n将士n兵甲n"
        t1 = t1 & "矛戟n军令n刀枪n锋镝n剑锋n弹剑n校尉n连骑n斧钺n军营n操刀n弓刀n弹铗n刀剑n将士n"
        t1 = t1 & "军旅n兵戎n刀兵n戈剑n骑将n班师n兵连n弓矢n将略n将帅n连拳n操戈n斧冰n战鹰n万炮n"
        t1 = t1 & "干旄n戈戟n弧矢n剑刃n将校n旗旆n韬戈n兵略n操斧n刀斧n钩爪n甲士n箭镞n将卒n军垒n"
        t1 = t1 & "连旗n矛盾n排仗n枪垒n戎垒n戎旆n仗钺n韬略n鹄箭n将令n弹弓n招兵n师旅n旗枪n火箭n"
        t1 = t1 & "军士n军师n兵部n曳弹n坦克n装甲n"
        j = 0
        ' Closes the last partial row of single characters before the word section starts.
        s4 = s4 + vbCrLf & vbCrLf
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i

        ' Replaces the text box contents with this list only.
        Me.TextBox31.Text = s4

    End Sub
    ''' <summary>
    ''' Lists music, sound and art characters and words, in the same layout.
    ''' </summary>
    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "声歌竹宫曲乐节舞琴钟丝羽弦鼓音管角图调雕响笙韵磬笛商箫瑟戏律笳号筑像阮辙筝籁吕簧竽谱铙箜镛撇锣腔缶佾龠呐俳塑唢哏镲梆喇"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        t1 = "笙歌n歌舞n管弦n歌声n钟声n歌钟n丝竹n鼓角n箫鼓n钟鼓n弦管n丝管n弦歌n"
        t1 = t1 & "箫声n鼓声n琴瑟n琴声n箫管n宫商n笛声n弦声n竹声n笳箫n钟磬n鼓舞n角声n歌管n笙簧n"
        t1 = t1 & "歌曲n调弦n鼓瑟n磬声n商声n律吕n音声n羽节n声音n笙镛n笙竽n乐钟n商歌n歌响n笳声n"
        t1 = t1 & "琴韵n笙磬n琴曲n调琴n调瑟n鼓笛n鼓钟n声韵n音响n琴歌n弦琴n磬音n调丝n乐声n"
        t1 = t1 & "律韵n声乐n箫笳n调笙n歌鼓n管声n乐宫n琴弦n曲调n曲谱n商弦n音乐n音韵n芭蕾n相声n"
        t1 = t1 & "调角n歌调n宫调n鼓琴n管乐n律管n琴调n琴谱n琴筑n商乐n声笛n声歌n声响n丝簧n影音n"
        t1 = t1 & "钟音n钟韵n竹韵n笳鼓n笳曲n箫曲n丝丝n锣鼓n曲曲n笙箫n羽管n音律n鼓乐n笛曲n音像n"
        t1 = t1 & "调节n弦乐n雕塑n乐曲n戏曲n图谱n塑像n图像n乐舞n琴音n乐谱n管管n商号n歌谱n谱曲n"
        t1 = t1 & "乐韵n雕像n声腔n乐歌n调调n号声n宫腔n塑管n乐律n鼓鼓n韵律n音调n舞曲n商商n竹箫n"
        t1 = t1 & "竹丝n竹簧n竹管n竹雕n竹笛n钟琴n音节n响音n响声n舞谱n丝弦n声谱n声律n声调n劲舞n"
        ' The last word here has no trailing "n". With n words, Len(t1) is then 3n−1, and the last
        ' start index 3n−2 is still within the loop's range, so the final word is still read.
        t1 = t1 & "腔调n谱号n锣声n乐音n节律n簧管n号音n号角n鼓曲n鼓号n调音n调号n笛箫n笛音n音像"
        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        ' i visits 1, 4, 7 and so on, and each step reads the two characters starting at i.
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        Me.TextBox31.Text = s4

    End Sub
    ''' <summary>
    ''' Lists animal characters and words, in the same layout.
    ''' </summary>
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "马猿虎角牛象鹿犬羊兔狼鼠兽麟狐貂狗豹骥犀骢骏熊麋牡麝茸骖驴犊豺猩麒猴驹鬣猱貔橐狸罴羯豕猪豚骐猕鬃鼯狮獬獭骓畜貅吻魈蝙貊羔猫骆牝狈狒菟彘骡彪猬貉骜獐狙狴獒犍狻牦蜥蜴鼹猢犴鼬狲羚牯猹麂猞狳猸獾肷蹯貘狍"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        t1 = "马蹄n骢马n麋鹿n牛羊n骏马n豺狼n麒麟n熊罴n狐兔n虎豹n骐骥n猩猩n豺虎n猕猴n狐狸n"
        t1 = t1 & "猿猱n貔虎n犬马n狼狈n牛马n麟角n豹尾n虎狼n犀象n牛角n犬羊n狗彘n虎尾n"
        t1 = t1 & "马鬣n熊虎n羊马n骥尾n马鹿n牛毛n狼虎n麒麟n牛犊n牛骥n兔角n犀角n猿猴n狒狒n牝牡n"
        t1 = t1 & "羔羊n鲸鬣n马尾n猫鼠n牛蹄n兔毫n犀牛n象犀n羊角n猿狖n鼹鼠n鹿角n鼯鼠n牦牛n鹿茸n"
        t1 = t1 & "猢狲n兔毛n马驹n牦牛n貔貅n"
        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        ' The word pass relies on every entry in t1 being two characters plus one separator.
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        Me.TextBox31.Text = s4

    End Sub
    ''' <summary>
    ''' Lists characters and words for fish, reptiles and shellfish, in the same layout.
    ''' </summary>
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "龙鱼鳞蛇龟蛟蟾鳌蟠鲤贝虬蛙鲈蜃螭介鼍鲛鲍蚌虾蜍螺鳖蟹鲵虺蛤鼋鳍螯鲋蟒蝮鳊鲫鲔鳄鳃鲇鲑蜥鳜鳐鳙蜊鳟鲕鳆蝌蚪鲨螃蚶鲽鲅鲡鲳鲥蛎厣鲶肭蚺鲒鲢蛳蟮鲩鲟鲻鳎鳓蛏鳕鳔蜇鲱"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        ' Words follow the same fixed three-character stride as the other handlers.
        t1 = "蛟龙n鱼龙n龙蛇n鲈鱼n龙鳞n蟾蜍n鲤鱼n蛟螭n龙蟠n鱼鳞n鱼鳖n龟龙n虬龙n鼋鼍n鱼虾n"
        t1 = t1 & "鳞鳞n蝮蛇n龟鱼n蟹螯n鳞介n蚌蛤n鲍鱼n龙鱼n蛇虺n虬蟠n蛟蜃n鲇鱼n龟蛇n鳞鱼n蛟鼍n"
        t1 = t1 & "蟠龙n鳄鱼n蛤蜊n玳瑁n"
        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        Me.TextBox31.Text = s4

    End Sub
    ''' <summary>
    ''' Lists insect characters and words, in the same layout.
    ''' </summary>
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "蝉蝶萤蛾蜂蚁蚕蛩蠹蝇蟋蟀蜜蛛蜗蚊茧庚蛱蝴虱蜻蜩孑蜉蜓蝗蜘蚩蝣蛊蛄蝼虿蟪蠖蛸蝎蚓螳虮蚤蜮螓螽螟蜚螗虻蚨蜒蝥蚍蛴蛀蜥蜴蟊蜞蛭蚂蠛蠓蚬蝈蠃螵蛹蛆蛉蛞蛐虼蚱蟓蚣蚜蜢蝽蝓螈螅蝻蠊蟑蠼蜈蚰蜱孓"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        t1 = "蟋蟀n蝴蝶n蛱蝶n蜉蝣n蜻蜓n蜘蛛n蝼蚁n蜂虿n蟪蛄n蜂蝶n蚍蜉n蜩螗n蜂蚁n蜥蜴n"
        t1 = t1 & "蝇蚊n蜜蜂n蚊蝇n蠛蠓n蚂蚁n蛐蛐n蚱蜢n蜈蚣n蚕茧n蜚蠊n蛞蝓n孑孓n螟蛾n螵蛸n蝼蛄n"
        t1 = t1 & "蝈蝈n蚰蜒n虼蚤n蝇蛹n蚁蚕n蜒蚰n螟蛉n蚂蚱n蚂蜂n蝗蝻n蝶蛹n蚕蛹n蚕蚁n蜈蚣n蚯蚓n"
        t1 = t1 & "蚕蛾n"
        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        ' Each loop step reads one two-character word and skips its trailing separator.
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        Me.TextBox31.Text = s4

    End Sub
    ''' <summary>
    ''' Lists characters and words about writing and books, in the same layout.
    ''' </summary>
    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "书诗言影吟作文经疏传画真辞卷章著折论字笔句报词赋志策韵篇读简翰墨展籍集碑骚联榜函注编选典辙谣笺铭札序轴款檄篆簿帙赞剧册帖版录碣牍诰跋隶牒刊阕汇楷稿辑谚柬帧俑件匾塾页"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        t1 = "文章n吟诗n读书n文字n诗书n诗句n章句n篇章n赋诗n书札n词赋n诗篇n著书n作赋n论文n"
        t1 = t1 & "书卷n簿书n论诗n文墨n诗卷n疏影n传书n作诗n草书n翰墨n书字n诗章n文书n经论n"
        t1 = t1 & "真经n联句n经文n诗赋n词翰n经书n疏疏n文翰n言词n简书n草檄n画作n著作n影疏n诗传n"
        t1 = t1 & "典籍n诗韵n书传n书籍n文词n札札n笔墨n传经n简牍n经传n骚骚n书报n碑碣n编简n简册n"
        t1 = t1 & "卷轴n疏韵n书帙n文赋n言简n言诗n札翰n折碑n真诰n著论n篆字n作书n报书n报章n碑版n"
        t1 = t1 & "碑文n编联n草疏n传檄n词句n经籍n句诗n联联n联影n书画n书论n文经n文篇n真文n碑折n"
        t1 = t1 & "碑字n笔札n策策n传言n辞赋n读碑n读诗n凡言n赋笔n画策n经卷n句传n联诗n诗草n诗骚n"
        t1 = t1 & "诗言n书诗n书疏n书文n文辞n文籍n文集n言传n言论n章疏n真言n篆文n诗作n真传n言志n"
        t1 = t1 & "篆书n字书n言辞n卷帙n简编n篆隶n章草n展卷n赞画n经函n画字n画卷n典章n典册n词章n"
        t1 = t1 & "辞章n编集n"
        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        ' Word rows break after every third entry, when j reaches 3.
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        Me.TextBox31.Text = s4

    End Sub
    ''' <summary>
    ''' Lists bird characters and words, in the same layout.
    ''' </summary>
    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "鸟鹤雁翠凤燕莺羽鸡鸿鸾禽雕雀鸳鸥翼鹊鸦翅鹰鸯凰凫雉鹦鹉鹄鹏翮鹅爪隼鹧鸪鸭翎鹂鸠鸱鹘鹗卵鸽鹜枭鹚鸬鸶鬃翟鹳鹑鹪鸷喙鹫鹩鹈鹞鸲鹆鹇鸩雎鹬鹕鹣嗉鸸鸹鸨鹁绒鹌鸵鸫鹛隹蹼"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        t1 = "鸳鸯n凤凰n鹦鹉n羽翼n鹧鸪n鸿雁n燕雀n鸾凤n翠羽n鸟雀n鸾鹤n鸥鸟n羽翮n鸿鹄n鸬鹚n"
        t1 = t1 & "雕鹗n鸳鸾n凫雁n鹰隼n燕雁n鹪鹩n鸳鸿n鹤翎n鸷鸟n凤翼n鹏翼n鹏翅n雁翼n鹳鹤n"
        t1 = t1 & "鹤翅n鸿爪n鸡鹤n鸟翼n雁鹜n鹰爪n凫鹄n鸱枭n凤翅n鹤羽n鸡鹜n禽鸟n燕翼n雀鹰n凫鹤n"
        t1 = t1 & "鸲鹆n鹳雀n翅羽n翅翎n鹅鸭n凤鸾n鸿羽n鸟鹊n雀卵n鸦鹊n鸳翼n莺羽n鸾鸟n鸾鹄n鹳鹊n"
        t1 = t1 & "翠鸟n鹈鹕n翎羽n莺燕n雁翅n鸦雀n鸟喙n"
        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        ' Same Step 3 stride over the "n"-delimited word list.
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        Me.TextBox31.Text = s4

    End Sub
    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Lists vehicle and boat characters and words. This is the longest word list here, but the
    ''' layout is the same.
    ''' </summary>
    Private Sub Button112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "舟车帆船机马轮巴驾辇舆鞍槎楫艇辔辕板銮舸轴毂骖舫驷跸轸航篷桨橹镫辖舷轨舻篙缰轲桴舴舶轼舳筏舵辎艨轭辐轫桅碟辏锚艄橇轿舡鞒舢轱舱"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        ' The stride works the same regardless of list length; only entry widths matter.
        t1 = "孤舟n孤帆n渔舟n轩车n舟楫n行舟n征帆n轻舟n金鞍n四轮n片帆n香车n维舟n归舟n金舆n"
        t1 = t1 & "骑马n銮舆n车轮n回舟n轩辕n画舸n乘槎n停车n高车n下车n金銮n停舟n泛舟n归帆n单车n"
        t1 = t1 & "行车n翠辇n乘舟n公车n渔艇n银鞍n征车n渔船n清跸n乘舆n绣毂n扣舷n高驾n同舟n移舟n"
        t1 = t1 & "挂帆n登车n落帆n锦帆n扬帆n轻车n浮舟n步辇n回船n江帆n随车n满船n使车n悬车n征鞍n"
        t1 = t1 & "征轮n三巴n红辔n舟车n羊车n漾舟n方舟n千帆n荡桨n舟航n揽辔n据鞍n江船n鸣銮n命驾n"
        t1 = t1 & "五车n归鞍n画船n小船n小舟n舍舟n轻帆n归船n素车n雕鞍n远帆n开帆n停骖n舳舻n登舟n"
        t1 = t1 & "香辇n回舆n重轮n金车n双轮n乘船n高帆n轻舸n夜船n回驾n回銮n乘车n乘桴n隐轸n埋轮n"
        t1 = t1 & "布帆n属车n入舟n战舰n彩舟n素舸n画舫n下辇n舟船n解鞍n安车n沉舟n游缰n后车n奔车n"
        t1 = t1 & "车舆n登舻n方驾n金轮n两桨n灵槎n攀辕n去舟n歇鞍n征骖n驻跸n总辔n"
        t1 = t1 & "半轮n朝车n船舫n大驾n雕辇n浮槎n红轮n金船n扣船n轮辕n去帆n丧车n上船n停轮n吞舟n"
        t1 = t1 & "小舫n摇艇n移船n并驾n并辔n藏舟n车驾n促轸n戴船n短辕n焚舟n古槎n花船n皇舆n锦车n"
        t1 = t1 & "警跸n前车n敲镫n轻楫n石帆n使船n使帆n双毂n随驾n同轨n同辇n推车n无车n悬帆n夜舟n"
        t1 = t1 & "迎船n载舟n张帆n驻辇n转舵n銮驾n按辔n巴巴n别驾n船舷n辞辇n刺船n雕舆n渡船n发轫n"
        t1 = t1 & "返驾n飞辔n归轮n归骖n归楫n华毂n画楫n回辔n驾车n金镫n举帆n空船n来帆n满帆n篷舟n"
        t1 = t1 & "破车n千车n轻辇n去船n上车n收帆n水车n停船n头船n推毂n万车n小艇n漾楫n已驾n"
        t1 = t1 & "整驾n彩船n车辕n出车n摧车n大车n待船n短船n短楫n放舟n飞帆n飞舆n伏轼n孤艇n"
        t1 = t1 & "鼓车n归航n归驾n横槎n花舫n画舟n坏舟n缓辔n回帆n回轮n见鞍n金辔n进帆n蓝舆n离舟n"
        t1 = t1 & "满车n满轮n破船n齐驾n牵车n牵船n软舆n舍筏n时驾n使舵n数帆n丝辔n停舻n万毂n枉驾n"
        t1 = t1 & "闲船n小车n小楫n信船n行船n行舫n轩驾n查车n摇船n摇橹n银船n征辕n指辇n辇毂n飞航n"
        t1 = t1 & "整车n飞车n中巴n来车n租船n辐辏n坐车n灵车n平舆n下船n拖船n推舟n同船n上驷n轮车n"
        t1 = t1 & "灵驾n荡舟n银鹰n客机n"

        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        ' Each pass appends one word, its T2PZ result and two spaces to s4.
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        Me.TextBox31.Text = s4

    End Sub
    ''' <summary>
    ''' Lists characters and words for people, ranks and offices, in the same layout.
    ''' </summary>
    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GroupBox5.Visible = False
        Dim t, t1, s1 As String
        t = "人上生长相君处道朝地将东后可国台公乡王星小僧官凤绿手阁寺主节使堂首州帝待亭令士师圣村郎皇臣徒渔角室侯举迷郡御吏众府童馆守市净县史差省倒达卿儒樵商恶虏宦社曹猎巫司旦敌豪农汗谏贾末工役职署牧科卫仆虞姬妓媒贼保部镇宰盗奴区编勋寇博邦丞尉秘庶奸祝板优霸匠犯爵藩衙尹款凶俊警丑冒狱侠陛囚僚腕党匪杰俦婢辅仕哲监厅伶模察擘尼寮帅庖绅诰嫔伎员胄硕董弁氓亨虺萃魁娼贩伥佣酋婕弼丐督侪帮觋骗訇侨阀俘厮殍谍岗伙媵阉鸨痞妁倌侩傀掮佬傧婊佃儡"
        Dim i As Integer
        Dim j As Integer
        Dim s4 As String
        s4 = ""
        For i = 1 To Len(t)
            j += 1
            s1 = Mid(t, i, 1)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 5 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i

        ' Entries here are separated by a space instead of "n". The loop depends only on each
        ' entry being three characters wide, so the words are still read correctly and the space
        ' is never shown.
        t1 = "主人 君王 使君 人家 公卿 圣主 帝乡 君家 圣朝 道士 丞相 上国 圣人 君臣 家人 夫君 "
        t1 = t1 & "乡国 夫人 渔樵 小人 堂上 王侯 郎官 御史 东家 渔家 小臣 上将 上人 乡人 圣君 将相 王师 "
        t1 = t1 & "豪家 儒生 官家 东堂 待君 公主 官职 生人 大夫 众人 东道 匹夫 公子 "
        t1 = t1 & "道人 后人 樵渔 农夫 皇帝 相公 渔人 僧家 家乡 守道 阁上 长卿 樵人 "
        t1 = t1 & "侯门 官曹 牧童 上皇 后生 君侯 达人 师尊 宰相 公府 "
        t1 = t1 & "王公 盗贼 达士 皇家 公侯 星使 众生 小吏 吏人 王室 大臣 "
        t1 = t1 & "敌国 家国 相国 使臣 公署 博士 后主 国人 公堂 大将 "
        t1 = t1 & "凤阁 侯王 主将 将星 国士 郎君 举国 小儒 寇盗 官吏 卿相 道家 国家 "
        t1 = t1 & "乡台 樵夫 商人 谏臣 吏部 娼家 仆夫 樵童 郡守 君子 "
        t1 = t1 & "大官 圣皇 皇后 朝臣 后堂 主家 地主 豪杰 豪俊 豪士 贼臣 "
        t1 = t1 & "上卿 哲人 帝王 县官 州人 邦家 小生 家童 谏官 "
        t1 = t1 & "奸臣 渔商 樵牧 长吏 道长 大敌 上士 大圣 大师 官人 "
        t1 = t1 & "小丑 农人 奴仆 衙吏 霸王 达官 大人 将士 猎人 令尹 儒家 "
        t1 = t1 & "商贾 镇相 主司 霸主 朝官 村童 贩夫 府公 郡吏 吏役 上官 "
        t1 = t1 & "生徒 士家 司谏 王生 小台 凶徒 虞人 御道 主圣 婢仆 板上 邦人 曹司 长官 臣家 村人 大盗 大藩 "
        t1 = t1 & "大士 帝师 夫家 工人 公家 家室 将帅 匠人 可汗 牧人 奴婢 卿家 县吏 小妓 谏署 嫔御 "
        t1 = t1 & "大帝 大匠 巫师 待郎 东卿 恶人 工师 官府 豪吏 宦达 妓堂 家郎 "
        t1 = t1 & "人臣 童仆 王姬 县尉 乡党 小婢 渔师 镇长 公馆 公吏 "
        t1 = t1 & "国手 豪圣 豪侠 家臣 举人 猎师 牧守 农家 仆人 卿士 囚首 酋豪 上僧 硕儒 "
        t1 = t1 & "寺僧 巫祝 乡僧 渔童 庖童 贼人 卫士 儒士 村夫 小巫 县丞 奸凶 官妓 藩镇 "
        t1 = t1 & "帝室 儿童 仆妇 儿郎 "

        j = 0
        s4 = s4 + vbCrLf & vbCrLf
        ' With space separators, i=1 reads "主人" and i=4 reads "君王" from "主人 君王 ".
        For i = 1 To Len(t1) Step 3
            j += 1
            s1 = Mid(t1, i, 2)
            s4 = s4 + s1 + T2PZ(s1) + "  "
            If j = 3 Then
                s4 = s4 + vbCrLf & vbCrLf
                j = 0
            End If
        Next i
        ' Assigns the finished listing in one step.
        Me.TextBox31.Text = s4

    End Sub
End Class
