' Handles Form1 events that list Chinese words, each followed by whatever T2PZ returns for it. One
' handler takes a search string from TextBox16 and fills TextBox19 from either CkCiXinSn or
' BK_w2w_Sz, depending on whether the string has one or two characters. Five category handlers
' hide GroupBox5 and fill TextBox31 with two sections: a hard-coded list of single characters,
' then a list of two-character words. Four double-click handlers copy a text box into TextBox1 and
' pick a ComboBox1 entry, but only while Opd equals "诗". Every listing is built by string
' concatenation, with rows separated by a blank line.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a three-per-row listing in TextBox19 from the trimmed text of TextBox16. Only inputs
    ''' of exactly one or two characters produce output; any other length leaves TextBox19 as it
    ''' was.
    ''' </summary>
    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim T1 As String = Trim(TextBox16.Text)
        Dim PZ, PZi, Tmp As String
        ' RadioButton4 is checked on every click, even when the input length matches neither
        ' branch below.
        RadioButton4.Checked = True
        If Len(T1) = 1 Then
            PZ = ""
            PZi = ""
            ' CkCiXinSn(0) holds the entry count as text, and entries 1 to that count are joined
            ' with a trailing space each. If the count is "0" or not numeric, Val gives 0, the
            ' loop is skipped, and TextBox19 ends up empty.
            For i = 1 To CInt(Val(CkCiXinSn(0)))
                PZi = PZi & CkCiXinSn(i) & " "
            Next i
            ' The whole joined list, before filtering, is kept in TextBox19.Tag.
            TextBox19.Tag = PZi
            Dim N As Integer = 0
            ' Assumes each CkCiXinSn entry is exactly two characters, so with its space it takes
            ' three. For "AB CD " the loop reads "AB" at i=1 and "CD" at i=4. A longer or shorter
            ' entry would shift every later read.
            For i = 1 To Len(PZi) Step 3
                Tmp = Mid(PZi, i, 2)
                ' Keeps only entries that contain the single search character, in either position.
                If InStr(Tmp, T1) >= 1 Then
                    N = N + 1
                    PZ = PZ & Tmp & T2PZ(Tmp) & " "
                    ' N counts the kept entries, not the scanned ones, so each row holds three
                    ' matches followed by a blank line.
                    If N = 3 Then
                        PZ = PZ & vbCrLf & vbCrLf
                        N = 0
                    End If
                End If
            Next i
            TextBox19.Text = PZ
        End If
        ' In the two-character case, the result of BK_w2w_Sz is treated as two-character words
        ' joined with no separator. Every word is listed, with no filtering.
        If Len(T1) = 2 Then
            PZ = ""
            PZi = BK_w2w_Sz(T1)
            Dim N As Integer = 0
            ' Step 2 matches the unseparated layout. If the string has an odd length, the last Mid
            ' returns a single character.
            For i = 1 To Len(PZi) Step 2
                Tmp = Mid(PZi, i, 2)
                N = N + 1
                PZ = PZ & Tmp & T2PZ(Tmp) & " "
                If N = 3 Then
                    PZ = PZ & vbCrLf & vbCrLf
                    N = 0
                End If
            Next i
            TextBox19.Text = PZ
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking TextBox27, 28, 29 or 30 selects ComboBox1 index 0, 1, 2 or 3 and copies that
    ''' box's text into TextBox1. Nothing happens unless Opd is "诗".
    ''' </summary>
    Private Sub TextBox27_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Opd = "诗" Then
            ComboBox1.SelectedIndex = 0
            TextBox1.Text = TextBox27.Text
        End If

    End Sub
    Private Sub TextBox30_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Opd = "诗" Then
            ComboBox1.SelectedIndex = 3
            TextBox1.Text = TextBox30.Text
        End If

    End Sub
    Private Sub TextBox29_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Opd = "诗" Then
            ComboBox1.SelectedIndex = 2
            TextBox1.Text = TextBox29.Text
        End If

    End Sub
    Private Sub TextBox28_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Opd = "诗" Then
            ComboBox1.SelectedIndex = 1
            TextBox1.Text = TextBox28.Text
        End If

    End Sub

    ''' <summary>
    ''' All the work is delegated to But69.
    ''' </summary>
    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        But69()
    End Sub

    ''' <summary>
    ''' Only hides GroupBox4, without clearing anything in it.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox4.Visible = False
    End Sub

    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fills TextBox31 with this category's characters and words. GroupBox5 is hidden first, so the
    ''' listing is not covered by that group box.
    ''' </summary>
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox5.Visible = False
        Dim T1, PZ, T2 As String
        T1 = "花树草林松竹柳枝芳木节桂兰桃薄杨条莲骨梅根蓬本荷菊英李桑种荆萝参茅柏桐实杜蒲杏苏藓藤芝槐蕊梧枫芙芦萍梨蓉杉苹藻橘麻莎榆末蕙术苗蔓株薰薜蒿葛茎葭梢篁棠苇芽檀蓝樱植蕉棘馨禾萼蒹薇芒栗桧荻芰蓼柘榴芸杪菰芬萏穗葵榛漆蒂苞朴蓟筱皂茱薤枣梗菌柚芭艾卉萱芍蕨瑰蕖荚芷箨葩苎棣柿菖椿藿橙棕苜蓿茜昙荠玫蘖蔗栎檗楠楠箬匏桔樗茯蓍葫蘼葑柑樟茑栀稗椰秕槲枇荼秧槭桦栝菹苴菅榈槟椅萁柞蒺桤莩苋蕈丫榕莛茉莉茇藐葚橄栌蕺杈蓓蕾枞桉楝蓣芨蓖檬芎莶茺秸茳艽苈芪荭菥葜菝樨荨秆薷"
        Dim N As Integer
        PZ = ""
        ' Single-character section. Each character and its T2PZ text are followed by two spaces,
        ' five per row, with a blank line after every fifth entry.
        For i = 1 To Len(T1)
            N = N + 1
            T2 = Mid(T1, i, 1)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            ' N starts at 0 because an undeclared Integer defaults to zero. A final row of fewer
            ' than five gets no trailing blank line.
            If N = 5 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next

        ' Each word is two characters followed by the separator "n", so every entry is three
        ' characters long. The whole string must keep this pattern, or the Step 3 loop falls out
        ' of alignment.
        T1 = "杨柳n芳草n桃花n芙蓉n桃李n草木n花枝n梅花n松柏n梨花n梧桐n杨花n莲花n杏花n桂枝n"
        T1 = T1 & "桂树n薜萝n芳树n蒹葭n芦花n松枝n樱桃n菊花n柳条n松竹n蓬蒿n桂花n竹林n芭蕉n草树n"
        T1 = T1 & "杉松n桑柘n荆棘n荷花n槐花n松树n花木n松桂n松花n芰荷n柳枝n蔓草n木兰n竹树n"
        T1 = T1 & "芝兰n枫林n竹枝n松根n菰蒲n蕙草n桑麻n桐花n桑榆n菖蒲n花柳n柳花n林花n松萝n"
        T1 = T1 & "树杪n藤花n芬芳n榆荚n荆榛n花树n花萼n桂林n蕙兰n兰蕙n萱草n松篁n橘柚n树木n枫树n"
        T1 = T1 & "荻花n枝条n蓼花n桃杏n树枝n榴花n花林n玫瑰n根株n种柳n林梢n棠树n藤萝n荷芰n"
        T1 = T1 & "林木n松梢n芦苇n槐柳n棠梨n种树n萍蓬n柘枝n草根n葵藿n种竹n葫芦n"
        T1 = T1 & "榆柳n李杜n花草n花蕊n树梢n芳杜n芳馨n兰芳n兰芷n松菊n松桧n梅柳n橘树n"
        T1 = T1 & "芳桂n芝草n芳枝n莎草n芙蕖n苜蓿n薇蕨n柳树n松林n松杉n棣萼n芦荻n"
        T1 = T1 & "杨枝n草芽n种桃n桐柏n桐树n蓬根n蒲葵n蒲柳n苇花n菊蕊n草花n芳林n林树n"
        T1 = T1 & "棠棣n桃树n柏树n竹实n蓬茅n葛花n本末n花竹n李花n莲茎n萝蔓n蒲根n桑林n桑枝n"
        T1 = T1 & "桃枝n藤蔓n枝花n种花n种杏n竹柏n苎萝n橘林n柏林n草蔓n芳根n荆树n兰菊n梨栗n"
        T1 = T1 & "柳梢n苹花n树花n树林n桃根n条条n桐竹n杏树n杨梅n竹根n竹花n芬馨n花卉n荆枝n兰艾n"
        T1 = T1 & "兰花n萝茑n梅蕊n桑树n杉桧n树根n树萱n藤枝n杨树n竹木n竹梢n橘花n"
        T1 = T1 & "草茅n花菊n花蔓n蕉花n兰桂n梨枣n林篁n梅芳n梅树n蓬麻n"
        T1 = T1 & "杉萝n杉梧n杉竹n杉篁n松节n桃林n枝节n枝梢n种兰n种莎n种松n种植n株松n竹节n棕榈n"
        T1 = T1 & "菖花n蒿草n蒿棘n樗栎n柏枝n本根n草芳n芳菊n枫杉n柑橙n桂条n禾穗n花根n茎竹n"
        T1 = T1 & "菊芳n兰英n兰薰n李树n栗林n密林n柳根n柳骨n柳杨n萝薜n茅花n梅李n梅杏n蓬艾n"
        T1 = T1 & "萍草n蒲桃n桑枣n杉桂n树芳n松筱n桃柳n桃竹n条桑n桐枝n杏林n杏蕊n椅梧n樱花n芝菌n"
        T1 = T1 & "竹苞n蒿兰n蒿蓬n蓼穗n蕙花n栎林n樗蒲n昙花n兰芝n槐树n葭莩n苎麻n"
        T1 = T1 & "枝蔓n枣花n蒲苇n梅枝n梅林n芦草n葵花n花蒂n"
        ' N is reset because the first section can stop mid-row. Without the reset, the first row
        ' of word pairs would be short.
        N = 0
        ' Puts a blank line between the single-character section and the word section. If the
        ' first section ended exactly on a fifth entry, this adds a second blank line.
        PZ = PZ & vbCrLf & vbCrLf
        ' For "杨柳n芳草n", i=1 reads "杨柳" and i=4 reads "芳草". The last pass, at Len-2, reads the
        ' final pair and the closing "n" is skipped.
        For i = 1 To Len(T1) Step 3
            N = N + 1
            T2 = Mid(T1, i, 2)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 3 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        ' TextBox31 is replaced, not appended to, so only the most recently clicked category is
        ' shown.
        TextBox31.Text = PZ

    End Sub

    ''' <summary>
    ''' Follows the same two-section layout as the other category handlers, using its own character
    ''' and word lists.
    ''' </summary>
    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox5.Visible = False
        Dim T1, PZ, T2 As String
        T1 = "日月时春年秋夜空朝今闲更分望晚世暮终晓岁先九夕宿早节昔始夏昏元晨宵昨载周昼历曙冬暑伏辰候腊朔旦阵暝刻午旬顷季纪晦夙曛闰宙曩瞬旰昃晡霎晌昕秒昱晗翌"
        Dim N As Integer
        PZ = ""
        For i = 1 To Len(T1)
            N = N + 1
            T2 = Mid(T1, i, 1)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 5 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next

        T1 = "今日n年年n日月n今朝n终日n日暮n昨日n日日n昨夜n早晚n今年n时时n时节n朝朝n岁月n"
        T1 = T1 & "日夕n夜夜n秋月n今夜n昔年n春日n昔日n日晚n岁晚n日夜n今宵n岁暮n月夜n终年n昔时n"
        T1 = T1 & "岁岁n秋日n朝夕n夜月n晓日n历历n宿昔n九月n昼夜n今夕n朝日n九日n旦夕n春秋n秋夜n"
        T1 = T1 & "暮春n昏昏n晓月n朝昏n望月n夜宿n秋空n终始n年时n腊月n晚日n闲时n旦暮n终岁n朝暮n"
        T1 = T1 & "今岁n昔岁n今春n暮年n早年n早岁n望望n岁时n晚节n晚岁n春时n日午n今时n暮宿n春早n"
        T1 = T1 & "闲望n春晚n夏日n九秋n空望n晨昏n闲日n朝元n早秋n始终n顷刻n九年n秋晚n昨宵n春朝n"
        ' Entries are not deduplicated. "夙昔" appears twice here, so it is printed twice.
        T1 = T1 & "日闲n今秋n夙昔n夙昔n早朝n春暮n昏旦n暮暮n岁年n昨朝n早春n秋节n秋时n夙夜n冬春n"
        T1 = T1 & "月夕n日曛n年纪n夜分n终夜n时世n季月n春夜n月晓n日望n春月n冬冬n今晨n曙月n望日n"
        T1 = T1 & "暮节n暮秋n宵分n空月n年春n年月n元日n午时n昏晓n春望n春宵n夏夜n日昏n夕宿n夕曛n"
        T1 = T1 & "夜闲n闲夜n时晚n晚年n伏腊n候晓n晦日n宵旰n晓望n晓夕n九九n月时n月午n午夜n"
        T1 = T1 & "今昔n秋早n世世n日昃n月分n冬日n夏腊n闲闲n闲宵n节候n秋暮n秋夕n年日n晚更n今旦n"
        T1 = T1 & "时日n时望n时闲n腊日n朝时n更望n今冬n历日n日旰n宵月n昼伏n昼日n春冬n春昼n冬夜n"
        T1 = T1 & "更始n今始n九节n年岁n秋分n日更n日时n时春n时候n宿时n晚秋n望春n夏月n先时n晓空n"
        T1 = T1 & "夜更n月月n早日n早时n早夏n朝望n朝晡n晨朝n春空n分宵n晦节n季冬n季秋n今辰n秋望n"
        T1 = T1 & "秋宵n闰月n暑月n晚望n望空n望时n夕望n夜空n元年n元元n昨晚n朝晚n朝夜n晨夕n春夕n"
        T1 = T1 & "春夏n春晓n分日n更闲n更早n昏早n今世n空闲n空载n历世n暮空n暮时n暮夜n日空n日晡n"
        T1 = T1 & "闰年n时暑n时月n曙早n晚春n晚暮n晚夏n夕月n夏晚n晓夜n旬日n元始n月旦n月更n月曙n"
        T1 = T1 & "月宿n早月n早早n终夕n暝宿n曩日n朝分n朝早n朝周n朝暝n朝曛n晨暮n春分n春先n旦旦n"
        T1 = T1 & "冬暮n冬月n更分n候时n候月n节节n今夏n今月n九春n九岁n历载n年空n年秋n日春n日秋n"
        T1 = T1 & "日早n时晦n晚月n望秋n望岁n昔朝n夏早n闲分n夜时n夜始n月晦n月昏n月空n月朔n载月n"
        T1 = T1 & "早暮n周朝n周日n昼昏n昼刻n时刻n九分n分时n时空n年终n夙世n月终n夏时n宿夜n季春n"
        T1 = T1 & "晦暝n冬夏n世纪n周年n今晚n早晨n历时n节日n月历n春节n秋季n夏季n冬季n季节n春季n"
        T1 = T1 & "阵阵n年节n周岁n夜晚n历年n分分n夏秋n早先n元朝n分节n元旦n翌年n夜宵n时年n"
        T1 = T1 & "瞬时n纪年n季候n更年n时辰n历朝n翌日n霎时n霎时n月季n元月n元夜n元宵n晓春n宵夜n"
        T1 = T1 & "先世n夏历n夏朝n朔月n朔望n朔日n瞬刻n时分n晌午n闰日n日历n秋冬n年夜n年宵n"
        T1 = T1 & "刻刻n九旬n纪元n季夏n晦朔n伏暑n伏秋n伏季n分晓n分秒n冬闲n"
        ' Starts the word section with a fresh row count and a blank-line separator.
        N = 0
        PZ = PZ & vbCrLf & vbCrLf
        For i = 1 To Len(T1) Step 3
            N = N + 1
            T2 = Mid(T1, i, 2)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 3 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        TextBox31.Text = PZ
    End Sub

    ''' <summary>
    ''' Same two-section procedure as the other category handlers, with a different pair of
    ''' hard-coded lists.
    ''' </summary>
    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox5.Visible = False
        Dim T1, PZ, T2 As String
        T1 = "风云天雨雪光气露霜华汉星照景暗霞苍冰斗雾雷霄辉凌埃霁晖冻霭岚虹电霏氛晏飙霖暄震旱霰旭曜闪晶晕穹慧霆雳霹雹曦霾昊陨昙暾晷飓罡霪涝昶澍雯暹昀凇汽"
        Dim N As Integer
        PZ = ""
        For i = 1 To Len(T1)
            N = N + 1
            T2 = Mid(T1, i, 1)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 5 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        ' Same "two characters plus n" layout. Each entry added must keep exactly that
        ' three-character shape.
        T1 = "风雨n风光n云雨n风景n风云n雨露n风霜n雨雪n霄汉n风雷n云霞n霜雪n风雪n光景n云霄n"
        T1 = T1 & "天气n天风n雷雨n星斗n雪霜n霜露n霜风n云天n云雾n冰雪n露华n星汉n雷霆n霜天n霹雳n"
        T1 = T1 & "雷电n雨霁n云气n星霜n云雷n风露n霜华n霖雨n霁景n岚光n雨气n云汉n天光n云光n雪天n"
        T1 = T1 & "光风n冰霜n凌霜n雨天n露光n霞光n雾雨n岚气n露气n天汉n天云n天星n闪闪n凌风n苍穹n"
        T1 = T1 & "电光n风飙n雪霁n照曜n苍天n星光n雪风n穹苍n云雪n云云n凌霄n冰天n雾露n雷风n天旱n"
        T1 = T1 & "天雨n雪云n飓风n霰雪n雷震n霜景n雾暗n霞景n震雷n岚霭n风华n光曜n虹气n雨霏n云华n"
        T1 = T1 & "冻雪n冻雨n风埃n雷云n霜氛n天露n雾霏n星陨n雨霜n雨云n云风n霁雪n星辉n汉光n雨雾n"
        T1 = T1 & "霞照n露风n"
        N = 0
        PZ = PZ & vbCrLf & vbCrLf
        For i = 1 To Len(T1) Step 3
            N = N + 1
            T2 = Mid(T1, i, 2)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 3 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        TextBox31.Text = PZ
    End Sub

    ''' <summary>
    ''' Same two-section procedure, with a much longer single-character list. Its rows of five
    ''' depend only on the list's length.
    ''' </summary>
    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox5.Visible = False
        Dim T1, PZ, T2 As String
        T1 = "山水江落处路道城地流石海野河泉关波池溪沙非峰曲岸川浪陵湖洞径塞岩谷村浦岭壁潮岳极都洲泥原美土沧涧泽涯途岛塘陌渚津峡境源冲郊涛漠丘邑畔荡崖壑界汀泊岐岫穴滩瀑陆街嶂碛渠溟沟衢堆洪孔圃皋沼涂岑屿区阮陂邦窟寰亚冈冈瀛滨湾澜域畦窦坞蟠矶峦疆蹊豁派甸墟弯坊涓渊畴隈坡涟阜钥畿幅阡罅洋巅块砾坑漪奥泷薮嵌汩潸渤崦麓岱塍隘隰涡逵圻洼坻坳陲覃陉磐菹港欧兑漩垤墩岗洫淀袤浒屺垡圪汊窿汛坪岔淖埠埂垅圳坜岙岬埸嵴坨礅硌礁汐浜峪坝"
        Dim N As Integer
        PZ = ""
        For i = 1 To Len(T1)
            N = N + 1
            T2 = Mid(T1, i, 1)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 5 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        ' Word list for the second section, read three characters at a time from the start of the
        ' string.
        T1 = "流水n山川n江山n江湖n山水n山河n沧海n关山n江城n池塘n江水n道路n江海n波涛n沧浪n"
        T1 = T1 & "岐路n汀洲n江流n路岐n沧溟n曲江n水流n波澜n山路n野水n江村n沧波n河水n石壁n溪水n"
        T1 = T1 & "山城n海水n泉石n波浪n落落n水石n川原n石路n江畔n湖山n流泉n河源n泥沙n河流n湖水n"
        T1 = T1 & "都城n江陵n池水n石径n山泉n石城n郊原n峰峦n江路n曲水n溪山n陵谷n河山n涧水n山村n"
        T1 = T1 & "石渠n石泉n溪流n山岳n流沙n野径n水滨n水落n洲渚n岛屿n阡陌n沙岸n潮水n落地n溪路n"
        T1 = T1 & "村落n岩壑n海潮n曲池n山谷n关路n潮落n瀑水n江滨n曲岸n泥涂n沟水n原野n岩谷n河畔n"
        T1 = T1 & "江岸n山道n洪波n泉流n海涛n野泉n海畔n丘壑n池畔n岩泉n洪涛n泉源n岩穴n沙塞n"
        T1 = T1 & "瀑泉n丘墟n溟渤n寰海n山泽n溪畔n海波n涟漪n海山n江涛n川流n塞路n沙渚n山丘n海涯n"
        T1 = T1 & "洪崖n涂山n山海n江河n野岸n海岛n河曲n江岛n流波n汀沙n沙漠n城邑n水土n沟塍n丘陵n"
        T1 = T1 & "丘山n蹊径n涂地n洞穴n沙洲n沙碛n山径n海滨n海浪n野塘n池沼n泉路n石涧n弯弯n海岸n"
        T1 = T1 & "城路n陵道n沙路n崖谷n山陂n山巅n道流n陆海n涧泉n沙汀n泽畔n河洲n溪谷n窟穴n磐石n"
        T1 = T1 & "川泽n瀑流n水畔n岩石n湖波n湖畔n岩洞n岩峦n岩岫n波荡n水源n沟壑n山处n江潮n江关n"
        T1 = T1 & "山石n塘水n川谷n石溪n溟海n村径n海路n河关n洪流n湖海n涧石n江渚n落石n浦沙n水波n"
        T1 = T1 & "峡路n峡水n野路n洲岛n岸曲n池岸n河塞n河湾n洪水n路津n沙丘n沙滩n山涛n水岸n岳麓n"
        T1 = T1 & "城畔n村墟n郊野n津涯n陌路n曲径n石崖n石罅n土地n漪澜n波潮n城流n海沙n河岸n河海n"
        T1 = T1 & "沙河n沙砾n沙水n山流n山畔n石道n石窟n水关n涂涂n溪泉n溪沙n源流n漪涟n村路n峰谷n"
        T1 = T1 & "海流n河滨n涧路n泥坑n山岭n山溪n山岫n山嶂n石岸n溪涧n溪曲n溪石n溪壑n岩径n岩曲n"
        T1 = T1 & "岩邑n岩巅n岩窦n野极n野溪n野泽n野陂n岳石n岑壑n蹊处n溪湖n津津n河道n岩壁n渊源n"
        T1 = T1 & "水道n水池n沙溪n境界n山坡n野地n街路n山麓n山涧n沙岛n沙土n泥土n湖滨n海陵n"
        T1 = T1 & "街坊n泷水n崖石n峡山n溪滩n途路n石岭n山崖n极地n河沙n河渠n河泥n海石n冈峦n村野n城壁n"
        N = 0
        PZ = PZ & vbCrLf & vbCrLf
        For i = 1 To Len(T1) Step 3
            N = N + 1
            T2 = Mid(T1, i, 2)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 3 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        TextBox31.Text = PZ
    End Sub

    ''' <summary>
    ''' Same two-section procedure as above. The single-character list contains "庵" twice, so that
    ''' character appears twice in the output.
    ''' </summary>
    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox5.Visible = False
        Dim T1, PZ, T2 As String
        T1 = "门城楼台关宫庭窗居园阁寺堂陵殿亭隔阙桥井轩壁管藏梁室苑阶观屋舍房府馆巢院墙檐郭驿槛宅坛第巷砌庙篱堤扉顶庐宇灰场塔栏廊寝瓦祠垣闺冢署闱格宸闾墀牖榭灶店廷牢栈栋涵幢坞藩磴龛仓墓堞刹坊楹舫阊拱狱肆垆基寓陛包廓栊枢监樊邸庵庵厅厦闼碣埒库厩葺栅级堰谯砖桢脊础寨阱椽址桁囿壕隍堡厢券隧棂楣筚窑棚庑厕桷郛阈窖囤廒墩垛圈桩甬坯笆穸框厂铣坫窨碉墼垸埝塾囱礅檩砼圩闸站炕吧坝"
        Dim N As Integer
        PZ = ""
        For i = 1 To Len(T1)
            N = N + 1
            T2 = Mid(T1, i, 1)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 5 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        ' Word pairs for the second section, in the "two characters plus n" layout.
        T1 = "楼台n宫殿n城郭n宫阙n楼阁n城阙n台榭n门馆n轩窗n亭台n庙堂n台殿n台阁n关城n门巷n"
        T1 = T1 & "梁苑n宫墙n栋梁n庭闱n檐楹n宫城n寺门n驿楼n城楼n宫门n门庭n城门n阶墀n楼殿n房栊n"
        T1 = T1 & "隔窗n隔墙n藩篱n寺楼n台城n台阶n闺阁n宫观n轩墀n阶砌n祠堂n闺门n房廊n寝门n台馆n"
        T1 = T1 & "驿亭n栋宇n宫楼n阶庭n楼观n闾井n城墙n隔城n廊庙n窗牖n阁门n陵寝n陵园n楼居n墙壁n"
        T1 = T1 & "寝殿n屋梁n轩楹n栈阁n邸第n殿门n宫馆n宫闱n观阙n陵台n门墙n门闾n台庭n庭宇n园亭n"
        T1 = T1 & "苑墙n冢墓n巢居n城府n窗棂n宫井n宫苑n栏槛n门居n门栏n亭馆n轩槛n园陵n院门n驿舫n"
        T1 = T1 & "祠宇n窗扉n殿阁n房门n府庭n隔壁n隔屋n宫室n宫庭n馆宇n馆驿n楼榭n寝园n塔庙n亭祠n"
        T1 = T1 & "屋舍n垣墙n院宇n闾巷n城居n城堞n殿堂n殿宇n关楼n井栏n梁殿n梁台n陵城n陵桥n门殿n"
        T1 = T1 & "门宫n门楣n墙垣n寝庙n寝室n舍居n寺墙n台亭n亭榭n庭院n屋壁n屋椽n屋瓦n园寝n宅门n"
        T1 = T1 & "祠庙n馆舍n陵墓n闺房n城堡n瓦舍n观台n檐宇n檐瓦n宅舍n苑囿n堂屋n塔院n寺观n墓门n"
        T1 = T1 & "楼门n廊庑n基址n府库n城壕n城壁n"
        N = 0
        PZ = PZ & vbCrLf & vbCrLf
        For i = 1 To Len(T1) Step 3
            N = N + 1
            T2 = Mid(T1, i, 2)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 3 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        TextBox31.Text = PZ
    End Sub

    ''' <summary>
    ''' Clothing category. The second word list extends the first, and both are parsed and shown.
    ''' </summary>
    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hides GroupBox5 before building the text, the same as the other category handlers.
        GroupBox5.Visible = False
        Dim T1, PZ, T2 As String
        T1 = "衣带枕帘席冠帐妆被袖绣服幕襟履裳巾苏裘绶袍簟衫织坠领装钗帷絮钿裙袂衲夹裾帽冕褐衾屐戒帏饰幄旒衮幔袜屦舄鞋氅衿帻绅襦帔珥褥靴衬黼绦钏袷兜毯帕幞琚袋袄衩帼襁帱褓裤亵绔璩裰袱褂镯"
        Dim N As Integer
        PZ = ""
        For i = 1 To Len(T1)
            N = N + 1
            T2 = Mid(T1, i, 1)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 5 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next

        T1 = "霓裳n衣冠n绣衣n枕席n衣襟n冕旒n襟袖n冠冕n衲衣n冠带n褐衣n衣服n帘幕n绣帘n衫袖n"
        T1 = T1 & "衣带n帷幄n绣被n裙带n枕簟n衾枕n帘帷n帐幕n衣衫n襟带n衣裾n衣裘n绶带n绣服n巾帼n"
        T1 = T1 & "衣绣n裙裾n绣带n绣帐n巾屦n襟裾n绣衾n坠履n幞被n袷衣n被服n冠履n褐裘n帘帏n绣幕n"
        T1 = T1 & "绣袍n绣裙n绣衫n绣襦n衣被n衣褐n帷幕n衫衣n饰装n绣帽n绣鞋n衣袂n衮衣n黼帐n钿带n"
        T1 = T1 & "簟席n服饰n襁褓n帏帐n衮服n衣衾n凰叉n"

        ' This continuation is appended to the same T1, so both lists go through one loop. The
        ' three-per-row count carries across the join, with no row break or separator between
        ' them.
        T1 = T1 & "铁衣n油幕n铁冠n蜡屐n绵衣n木屐n铁鞋n石枕n铜钗n革履n灰领n丝袜n丝带n丝巾n纸夹n"
        T1 = T1 & "纸袋n丝织n棉被n铁幕n烟幕n线装n沙袋n木鞋n棉衣n灰褐n篾席n纸带n油鞋n油饰n油裙n"
        T1 = T1 & "烟袋n线衣n线毯n锦袍n铜冠n铁帽n丝衣n砂袋n棉絮n棉鞋n棉袜n棉毯n棉褥n珠帘n棉袍n"
        T1 = T1 & "棉帽n皮裤n貂袄n链带n矿带n高靴n胶鞋n铠甲n玉带n毛领n"
        ' Resets the row count so the word section starts on a full row of three.
        N = 0
        PZ = PZ & vbCrLf & vbCrLf
        ' Reads the combined list three characters at a time and takes the first two as the word.
        ' Any entry that is not exactly two characters plus "n" would misalign every later entry.
        For i = 1 To Len(T1) Step 3
            N = N + 1
            T2 = Mid(T1, i, 2)
            PZ = PZ & T2 & T2PZ(T2) & "  "
            If N = 3 Then
                PZ = PZ & vbCrLf & vbCrLf
                N = 0
            End If
        Next
        ' Overwrites TextBox31 with both sections.
        TextBox31.Text = PZ
    End Sub

End Class
