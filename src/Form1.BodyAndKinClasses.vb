' Fills TextBox31 with themed lists of Chinese characters and two-character words, with one click
' handler per list. Each click handler runs the same two passes. It first walks a string of single
' characters, five entries per row, and then a packed string of two-character words, three entries
' per row. Every entry is the character or word followed by whatever T2PZ returns for it. Handlers
' keep no shared state besides the controls they touch. Each one builds its text in a local string
' and replaces TextBox31's contents in one assignment, so clicks may come in any order.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button113_Click(sender As Object, e As EventArgs)
        ' The group box is hidden before the list is written, so the text box holds the view on
        ' its own.
        GroupBox5.Visible = False
        Dim str As String, i As Integer, word As String
        Dim str1 As String, str2 As String
        ' Each position of this literal is one entry. Len and Mid count characters, so the loop
        ' below visits them one at a time, and the line continuations only split the literal for
        ' layout.
        str1 = "心身头发须手眼容泪怀首足口面颜胡目鬓骨眉息形肠指背津耳腰甲" &
               "血顶咽齿掌貌穴肉体牙姿汗舌胆脚脸脉腹夹肩胸臂涕髻皮肝髭肌筋唇" &
               "纹肤骸拳髯额鼻膝脑胎肺眸尸项颈髓肘嘴喉腕躯颔踵擘腮股趾颊椎靥" &
               "肢唾臆瞳睛肚肱脊窍腑皱腋睫脐跌胁跖脏眦髀脾肾腔脯肋胃膊屎跗溲" &
               "辫趺颅胚尿骼拇腓膈眶臀腭胛腿颏跟腧脖嗓耷肛膀踝腚颌胳腱颞骺膛" &
               "髋囟嗌睑膣脘胴臁髁骶髌颚胰奶腺"
        ' Counts entries placed on the current row. It starts at zero so the first row holds a
        ' full five.
        Dim inRow As Integer = 0
        ' The result is built from an empty string on every click, so nothing from an earlier
        ' click carries over.
        str = ""
        For i = 1 To Len(str1)
            inRow = inRow + 1
            ' Mid is one-based, so i runs from 1 to Len(str1) inclusive.
            word = Mid(str1, i, 1)
            ' Each entry is the character, then T2PZ's text for that character, then two spaces
            ' that separate it from the next entry on the same row.
            str = str & word & T2PZ(word) & "  "
            ' After the fifth entry, two line breaks leave a blank line between rows. Resetting
            ' inRow to zero makes the next row hold five entries again.
            If inRow = 5 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Word entries are packed as fixed three-character units: a two-character word plus a
        ' one-character tag such as n or v. The word loop depends on every unit being exactly
        ' three characters long. A unit of any other length would shift the start of every later
        ' word.
        str2 = "骨肉n形骸n鬓发n髭须n肌肤n肝胆n耳目n形容n身心n容颜n心胸n涕泪n齿牙n心肠n手足n"
        str2 = str2 & "泪眼n齿发n股肱n心头n胸臆n肌骨n腰身n背面n肺腑n容鬓n筋骨n容貌n心腹n眉睫n肘腋n"
        str2 = str2 & "肉眼n面目n心肝n肝肠n骨髓n咽喉n咽咽n肺肝n须眉n须鬓n眼睛n"
        str2 = str2 & "眉头n指掌n唇齿n心口n牙齿n颜容n肢体n鼻息n唇舌n肺肠n眉目n手脚n"
        str2 = str2 & "头脑n头鬓n心脾n腰肢n跌脚n腹心n骸骨n喉舌n口腹n眉眼n皮肤n舌头n身体n头发n"
        str2 = str2 & "头面n眼泪n椎髻n髀肉n骨头n口耳n眉须n身须n息肩n心胆n"
        str2 = str2 & "心窍n形体n胸怀n须发n颜貌n椎心n髯胡n背手n肠肚n肠胃n额手n耳鬓n"
        str2 = str2 & "肝膈n肌发n口舌n泪脸n眉心n尸骸n手眼n手指n胎息n头骨n头足n"
        str2 = str2 & "腕头n心肺n心手n心形n形貌n血肉n眼目n椎胸n姿容n髭鬓n鬓眉n面貌n肝肾n身手n"
        str2 = str2 & "腕足n腹背n发肤n足心n指甲n颜筋n心眼n心腑n项背n唾手n胎发n肉骨n口齿n"
        str2 = str2 & "口鼻n怀胎n肝脾n肝脑n发鬓n手臂n尸体n心脏n"
        str2 = str2 & "鼻头n腰椎n肉身n背心n肌腱n脑血n身形n息肉n心肌n鼻血n面额n心脑n"
        str2 = str2 & "手肘n脏腑n脊髓n拳头n奶嘴n肚脐n眼眸n头顶n脊椎n骨骼n"
        str2 = str2 & "身姿n脾胃n脚踝n肩膀n口腔n肌肉n胳膊n面皮n指指n身怀n颈椎n胳臂n尸首n胚胎n"
        str2 = str2 & "胴体n胸腹n颚骨n面颊n肛肠n腹肌n颔首n肝脏n发汗n尸骨n椎体n胸椎n胸肌n"
        str2 = str2 & "手掌n身躯n颅脑n筋脉n脚跟n脚背n脊骨n肺脏n肱骨n嘴皮n足足n体面n手腕n腮腺n"
        str2 = str2 & "腔肠n拇指n肋骨n脚心n肩头n额头n臂膀n跖骨n颌面n嘴唇n足趾n足掌n皱纹n趾甲n指头n"
        str2 = str2 & "掌骨n眼屎n血汗n胸腔n腺体n胃口n腕骨n头胎n头颅n头脸n体形n拳手n躯体n拇趾n"
        str2 = str2 & "面筋n脸形n泪腺n股息n发髻n耳屎n肠骨n鼻咽n髯口n髌骨n髋骨n骶骨n踝骨n跗面n跗骨n"
        str2 = str2 & "颞骨n颌骨n腧穴n腓骨n胛骨n嘴头n嘴脸n足踝n足额n椎骨n皱眉n趾头n趾骨n指纹n指骨n"
        str2 = str2 & "掌嘴n掌心n胰腺n腰眼n眼睑n眼皮n眼眉n眼眶n眼肌n牙髓n血脉n血口n"
        str2 = str2 & "胸膈n胸腺n胸膛n胸肉n胸口n胸骨n胸脯n心血n膝头n"
        str2 = str2 & "胃脘n胃腺n胃肠n腿脚n腿骨n头皮n头颈n体腔n体貌n胎体n首项n手心n手纹n手面n手背n"
        str2 = str2 & "肾脏n腮颊n肉体n肉皮n肉脯n肉肠n拳脚n腔骨n脐血n皮掌n皮肉n皮面n皮脸n皮筋n脾脏n"
        str2 = str2 & "尿血v脑髓n脑颅n脑筋n奶牙n奶头n面容n眉纹n眉骨n脉息n脉膊n"
        str2 = str2 & "颅腔n颅骨n脸膛n脸容n脸皮n脸面n脸颊n口形n口唇n颈项n筋腱n筋肉n脚踵n脚趾n脚掌n"
        str2 = str2 & "脚腕n脚面n脚骨n脚脖n肩胛n肩臂n颊骨n脊背n肌体n胡须n喉头n汗腺n汗脚n股骨n"
        str2 = str2 & "骨血n胳肢n腹足n腹腔n腹面n发面n发辫n耳穴n耳背n肚皮n齿形n齿髓n"
        str2 = str2 & "齿腔n脖颈n臂腕n臂膊n鼻涕n鼻腔n鼻骨n背脊n膀臂n"
        ' Reset so the first word row holds three entries, whatever count the last character row
        ' left in inRow.
        inRow = 0
        ' Two line breaks put a blank line between the character section and the word section.
        ' When the character count is a multiple of five, the last row has already ended with its
        ' own break, so the gap here comes out wider.
        str = str & vbCrLf & vbCrLf
        ' Stepping by three puts i on the first character of each packed unit. For the start
        ' "骨肉n形骸n", i = 1 reads 骨肉 and i = 4 reads 形骸, and the tag at positions 3 and 6 is never
        ' read.
        For i = 1 To Len(str2) Step 3
            inRow = inRow + 1
            ' Taking only two characters drops the tag, so an entry tagged v (尿血v) shows exactly
            ' like one tagged n.
            word = Mid(str2, i, 2)
            ' Word entries use the same layout as characters: the word, T2PZ's text for it, then
            ' two spaces.
            str = str & word & T2PZ(word) & "  "
            ' Three entries per row. When the word count is not a multiple of three, the last row
            ' is shorter and gets no trailing line break.
            If inRow = 3 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' A single assignment replaces whatever list an earlier click left in the box.
        TextBox31.Text = str
    End Sub
    Private Sub Button114_Click(sender As Object, e As EventArgs)
        GroupBox5.Visible = False
        Dim str As String, i As Integer, word As String
        Dim str1 As String, str2 As String
        ' The character list for this group is processed exactly like the first handler's: one
        ' character per entry, five per row.
        str1 = "相气神病力伤精性烧疾痕味炎瘴瘦肥涕翳疮霍癖涎创疵喘痒疠痍皱疴" &
               "肿肓瘼哮疗痹瘢瘠疟痼疣痈屁痰症痊疹疫瘤疥胖龃癫痔疽疯癣瘕癞瘃瘫" &
               "疖癃瘅痞痂疤痢踝痪娠瘌痫瘀疸臌疬瘩嚏疱痤脓瘸疡疔痣瘘癜痨痧痱" &
               "瘰瘊衄疳癌疝癔瘟疙痘"
        Dim inRow As Integer = 0
        str = ""
        For i = 1 To Len(str1)
            inRow = inRow + 1
            word = Mid(str1, i, 1)
            str = str & word & T2PZ(word) & "  "
            If inRow = 5 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' The same three-character packing as above, so the step-by-three loop below reads each
        ' word and skips its tag.
        str2 = "疮痍n瘴疠n炎瘴n瘴气n疾病n烧痕n病相n"
        str2 = str2 & "疮痕n疾疹n痼疾n疥癣n瘢痕n神伤n伤气n气喘n癌症n痤疮n胖胖n疱疹n疝气n肿瘤n"
        str2 = str2 & "疟疾n伤病n疤痕n疙瘩n性病n创伤n哮喘n瘫痪n病症n血尿n"
        str2 = str2 & "瘟疫n痢疾n疥疮n疫病n脓肿n癌病n疯癫n癔病n肥胖n疮疤n烧伤n胖瘦n疯病n"
        str2 = str2 & "癫痫n癖性n癞癣n癞痢n癞病n瘰疬n瘠瘦n瘌痢n痼癖n痨病n疳疮n疔疽n皱痕n痔瘘n痔疮n"
        str2 = str2 & "痈疽n疫疠n炎症n瘟疹n瘟病n痰喘n瘦瘠n伤痕n伤疤n脓疱n脓疮n精瘦n疾疫n疙疸n疯瘫n"
        str2 = str2 & "痘疱n痘疮n创痕n疮痂n疮疡n喘气n痹症n疤瘌n癌肿n癌瘤n"
        ' Reset so the word rows start at three entries, whatever count the character loop left
        ' behind.
        inRow = 0
        str = str & vbCrLf & vbCrLf
        For i = 1 To Len(str2) Step 3
            inRow = inRow + 1
            word = Mid(str2, i, 2)
            str = str & word & T2PZ(word) & "  "
            If inRow = 3 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Replaces the box's text with this group's list.
        TextBox31.Text = str
    End Sub
    Private Sub Button83_Click(sender As Object, e As EventArgs)
        GroupBox5.Visible = False
        Dim str As String, i As Integer, word As String
        Dim str1 As String, str2 As String
        str1 = "金玉翠碧珠丹锦藏素宝元银绮钱圆瑶琼瑞环禄珍资璧纶缕翡薪俸帛" &
               "财绡珊费贝箔毡玳纨晶琪璞洋瑚绢租股瑰纬瑁钻玑缣琳绫璜珀璇瑜缟" &
               "玺璋贷璨缯绸缬琨币琮玛瑙钞琛瓷瑗帑觳呢贽缎绉珏票琦钰珲鎏玮璐" &
               "哔锞锭"
        Dim inRow As Integer = 0
        str = ""
        For i = 1 To Len(str1)
            inRow = inRow + 1
            word = Mid(str1, i, 1)
            str = str & word & T2PZ(word) & "  "
            If inRow = 5 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Repeated words such as 宝藏 and 珍宝 are not removed, so each copy appears as its own entry.
        str2 = "翡翠n玛瑙n碧玉n珊瑚n金缕n金钱n珠翠n珠玉n金丹n金碧n俸钱n玉帛n玳瑁n珠玑n金银n琼瑰n金链n"
        str2 = str2 & "金环n金箔n玉环n珍珠n宝玉n金翡n禄俸n钱财n琼玉n钻石n坠珥n玛瑙n玉玺n珠璧n俸禄n银镯n金戒n"
        str2 = str2 & "异宝n碧毡n藏珠n金晶n缕金n玉珠n珍宝n珍珠n璞玉n珍宝n宝藏n宝藏n宝贝n金锭n财帛n"
        str2 = str2 & "奢表n美金n银票n玉玺n"
        ' Reset before the word rows, as in the other handlers.
        inRow = 0
        str = str & vbCrLf & vbCrLf
        For i = 1 To Len(str2) Step 3
            inRow = inRow + 1
            word = Mid(str2, i, 2)
            str = str & word & T2PZ(word) & "  "
            If inRow = 3 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        TextBox31.Text = str
    End Sub
    Private Sub Button115_Click(sender As Object, e As EventArgs)
        GroupBox5.Visible = False
        Dim str As String, i As Integer, word As String
        Dim str1 As String, str2 As String
        ' A longer literal only adds rows. The five-per-row rule does not change, so the row count
        ' grows with the character count.
        str1 = "香几合灯杯镜罗片结斗床盘笔机烛销把尊笼盖炉衔尺壶幕策印坛鼎" &
               "屏鞭扇锁座杖陶洗升网钩觞竿索衡环瓶表樽墨砧磨托榻案凿匣铺剪缨" &
               "规梳器梯标执格鉴维绳砚错箧函架瓮范勒幌幡窦杵铃板针拍蠡箸锄瓢" &
               "柄徽轴盏豆蓑盆具胎络碗钵茵箔绂缆梭箱笠帙球杼筐盂觥钥俎筒缸模" &
               "陀炬枥辘盥铎锥碾镳签篮轳镫笥钻什橐笏栉碌砥幂刷壳矩臼劈奁杓铛" &
               "栅镊笈帚犁罩钉釜罾棺箪牒锤斛鞘柝甑镐槌锸牌蔟匙桔苫瓠罟晷秤砻" &
               "伞铗勺锅盎箴觚棒篾镬簏锯筛纽枰钳锉柙罘椅鼐蓐锺镰瓴械篚氍毹椟" &
               "笮阀笱橛耜铲碇鬲柜杆鍪枋囤篝觇绋桶圈钮杠杌碟耙棍爝砝椁罐篓楦" &
               "哨砭闩戳柩桎梏型皿锹杈盒箩凳夯锔箍榫踅码钎笤辊袱桌筷锨坩卣笊" &
               "卡盅屉毽鏊芯泵篼戥毪礤钫铊耠耢耧铡栓錾褡锭闸镢"
        Dim inRow As Integer = 0
        str = ""
        For i = 1 To Len(str1)
            inRow = inRow + 1
            word = Mid(str1, i, 1)
            str = str & word & T2PZ(word) & "  "
            If inRow = 5 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Entries here also repeat (盆景, 香案, 笔筒), and each repeat is printed again.
        str2 = "香炉n笔砚n辘轳n砧杵n网罗n罗幕n机杼n策杖n香销n绳床n炉香n蓑笠n"
        str2 = str2 & "灯烛n罗幌n毛笔n香灯n果盘n磨砻n教鞭n香印n窗帘n把烛n瓷枕n"
        str2 = str2 & "笔筒n衔环n鼠标n杵臼n龙杖n相机n锁印n笔墨n锄犁n茶几n荧屏n香帐n"
        str2 = str2 & "电筒n衡镜n剪烛n台灯n绳墨n香案n香烛n幡盖n鱼竿n笔床n床榻n沙发n"
        str2 = str2 & "灯笼n水桶n罗扇n电视n铺床n苫盖n印床n印锁n盆景n杼轴n罾网n陀罗n"
        str2 = str2 & "缨络n锁钥n绳索n磨墨n烛笼n执绋n伞盖n磨杵n犁锄n秤锤n笔架n"
        str2 = str2 & "吊灯n芯片n网球n网卡n桌球n电脑n座标n模型n墨香n锁具n座椅n板卡n屏幕n球杆n"
        str2 = str2 & "转椅n灯座n器械n棒球n名表n模板n徽标n标竿n网络n墨镜n标牌n陶器n茶壶n"
        str2 = str2 & "水阀n格栅n盆景n眼镜n盆栽n钥匙n针筒n床铺n笼罩n球拍n卡片n结案n机架n"
        str2 = str2 & "笔筒n托盘n浴缸n球棒n器具n炉具n软塌n床板n座机n砧板n厨刀n"
        str2 = str2 & "机芯n炊具n表壳n香薰n球阀n花洒n棍棒n标签n桌椅n印鉴n磨具n钩针n盖板n板凳n"
        str2 = str2 & "手机n牌桌n卡座n锯片n机壳n笔刷n座架n网架n灯芯n射灯n"
        str2 = str2 & "桌灯n镜片n香烟n盖戳n火机n灯盏n灯架n灯杆n抹布n笤帚n"
        str2 = str2 & "锉床n砝码n毽球n杌凳n烛台n钻具n钻杆n书桌n香案n鱼缸n"
        str2 = str2 & "罩盖n栅网n栅格n销钉n香片n鸟笼n托架n陶片n"
        str2 = str2 & "模具n键盘n绳梯n绳圈n筛网n圈椅n"
        str2 = str2 & "球桌n球网n签筒n铺盖n铺板n铃铛n犁杖n缆索n卡钳n卡壳n卡具n圆规n"
        str2 = str2 & "卡尺n锯床n镜屏n环幕n棺椁n杠铃n杠杆n杆秤n钉锤n钉耙n灯罩n灯绳n"
        str2 = str2 & "阳伞n灯壳n雨具n灯标n床罩n锄把n秤钩n秤杆n箔片n表针n表尺n标杆n标尺n笔芯n笔杆n棒槌n手钳n"
        str2 = str2 & "耙犁n把柄n案秤n案板n"
        ' Reset so the first word row holds three entries.
        inRow = 0
        str = str & vbCrLf & vbCrLf
        For i = 1 To Len(str2) Step 3
            inRow = inRow + 1
            word = Mid(str2, i, 2)
            str = str & word & T2PZ(word) & "  "
            If inRow = 3 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        TextBox31.Text = str
    End Sub
    Private Sub Button77_Click(sender As Object, e As EventArgs)
        GroupBox5.Visible = False
        Dim str As String, i As Integer, word As String
        Dim str1 As String, str2 As String
        str1 = "客家子独大女儿夫伴息把良偶孙翁弟宾蒙友兄妇侣宗弱母祖妻丈父伯" &
               "男闺朋戚叟稚辈姑寡眷族叔娃娘婿婴婆孺舅嗣侄妹孩孀姥孥甥嫂鳏姊" &
               "爷姨哥媪耄帼秭嫡耋妣妈姐娣媳爹囡婶爸妗囝嫒妯姆妮"
        Dim inRow As Integer = 0
        str = ""
        For i = 1 To Len(str1)
            inRow = inRow + 1
            word = Mid(str1, i, 1)
            str = str & word & T2PZ(word) & "  "
            If inRow = 5 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' This list separates entries with a space instead of a tag. Each unit is still a
        ' two-character word plus one character, so the same step of three and two-character read
        ' apply. For "子孙 儿女 ", i = 1 gives 子孙 and i = 4 gives 儿女.
        str2 = "子孙 儿女 吾兄 子弟 吾家 吾友 吾子 吾宗 吾祖 自家 尔辈 我祖 他家 此翁 我辈 诸孙 其子 诸弟 亲家 "
        str2 = str2 & "其家 吾弟 吾舅 子母 其夫 吾辈 伊戚 亲戚 诸宾 诸客 诸兄 此女 儿子 公辈 其父 我子 吾族 诸父 诸家 诸友 "
        str2 = str2 & "子女 之辈 子息 之妻 其母 兄弟 丈夫 男儿 夫子 子孙 弟子 宾客 儿童 童子 稚子 弟兄 妻子 女儿 夫婿 父母 "
        str2 = str2 & "大夫 儿女 童稚 儿孙 子弟 伴侣 客子 夫妻 妻儿 妻孥 父子 女郎 大家 男女 女伴 婴儿 孺子 弟妹 妇女 女子 "
        str2 = str2 & "良朋 良友 男子 夫妇 朋友 友朋 家子 稚女 父兄 宾朋 妇姑 弟侄 鳏寡 寡妻 大妇 家童 孙子 童儿 伴客 宾友 "
        str2 = str2 & "儿郎 家女 舅姑 叔父 童蒙 婴孩 祖宗 孀妻 大儿 独夫 儿家 姑息 女家 孀妇 夫家 寡妇 客儿 女大 女弟 叔孙 "
        str2 = str2 & "嗣子 子母 宗伯 姊妹 伯舅 家儿 家客 家郎 家族 舅甥 郎大 男大 妻嫂 爷娘 子家 宾侣 独客 独子 儿子 孩儿 "
        str2 = str2 & "女婿 甥侄 叔子 庶子 孙宾 孙儿 孙孩 孙家 宗族 子女 客家 闺女 宗祖 宗子 宗兄 子息 童叟 童男 叔舅 甥舅 "
        ' The list ends with a trailing space, which keeps the last unit three characters long.
        ' The loop's final i is Len − 2, which still falls on a word.
        str2 = str2 & "娘子 母子 大嫂 "
        ' Reset so the word rows start at three entries.
        inRow = 0
        str = str & vbCrLf & vbCrLf
        For i = 1 To Len(str2) Step 3
            inRow = inRow + 1
            word = Mid(str2, i, 2)
            str = str & word & T2PZ(word) & "  "
            If inRow = 3 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        TextBox31.Text = str
    End Sub
    Private Sub GroupBox13_Enter_1(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button96_Click(sender As Object, e As EventArgs)
        ' This handler hides GroupBox13 rather than GroupBox5, but otherwise builds its list the
        ' same way as the handlers above.
        GroupBox13.Visible = False
        Dim str As String, i As Integer, word As String
        Dim str1 As String, str2 As String
        str1 = "长高明草闲老重松野孤满公残大轻静神安小好楚疏浮和虚散岸通苦正" &
               "容真灵荒绝苍细冷薄便横贵偏荣干怅狂美精沉浅良短张英端枯哀修强净" &
               "密勤奇圆果壮盛漫殷逸娇实盈严善恶丽贱懒切险秀弱纤妙润次简蛮诚" &
               "袅瘦丰鲜约豪贪巧假单健羸热惨固宽肥洁温卑嫩柔坚稚厚肃妖骄庄娟" &
               "朗坏软毒猛邪决傲顺皮媚专郑暴粗峻板刚痴优勇腻黯劲昂顽匀窈凶俊" &
               "窕奋矫丑婉鄙酸捷率陋亮沓幼朴雍厉昧嚣淳潦艾敦锐劣暧帅紧勃狞孜" &
               "绰坦兢虔娜硕盲燥挺谦酷婷腴甜虐涣恳硬纯肿弛谆魁娆炽毅婀惰详伟" &
               "矮脏笃悍惘盎猖皙绷瘠俏骁狠辣婪倔懈猥妩胖疯犷姣狰癯颀獗臃矬"
        Dim inRow As Integer = 0
        str = ""
        For i = 1 To Len(str1)
            inRow = inRow + 1
            word = Mid(str1, i, 1)
            str = str & word & T2PZ(word) & "  "
            If inRow = 5 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Space-separated two-character words, read with the same three-character stride as the
        ' other lists.
        str2 = "窈窕 荣枯 贵贱 散漫 浮沉 轻盈 浮荣 楚老 婀娜 袅娜 强健 沉浮 荣贵 猖狂 奇绝 哀荣 "
        str2 = str2 & "高卑 荣盛 修短 楚狂 高奇 娇娆 妙绝 软弱 高洁 精修 温润 细腻 好奇 坚固 娇小 不小 巧妙 荣贱 柔弱 壮健 "
        str2 = str2 & "壮丽 羸老 贵盛 贱老 精粗 精专 静婉 倔强 绝妙 枯荣 宽猛 懒惰 冷静 偏好 强壮 温柔 盈满 暴虐 高静 高逸 "
        str2 = str2 & "贱贵 静便 苦辣 老苦 老弱 冷沉 冷修 丽绝 满盈 轻浮 轻好 柔软 细丽 小巧 雍荣 庄严 暧昧 软硬 "
        str2 = str2 & "强大 坚强 猖獗 老庄 宽大 好高 涣散 决绝 粗细 妩媚 强暴 宽厚 敦厚 狰狞 细软 散逸 妙丽 娟好 精妙 "
        str2 = str2 & "精悍 娇贵 坚苦 固陋 短小 卑陋 卑贱 坚决 伟大 严厉 详细 亮丽 紧密 严肃 高温 顽强 严峻 "
        str2 = str2 & "盛大 高精 壮大 严密 精细 秀丽 修好 绝密 紧俏 便捷 强硬 骄傲 专修 静修 丰厚 轻狂 高昂 "
        str2 = str2 & "俏丽 强盛 好强 纯洁 精巧 紧固 昂贵 残酷 粗犷 粗暴 绷紧 温婉 柔细 奇妙 苦果 坚挺 枯燥 坚果 果决 "
        str2 = str2 & "顽劣 狂傲 精纯 粗壮 姣好 肃静 苦修 娇柔 丰腴 硬朗 婉丽 顽固 轻便 宽严 娇媚 健壮 勃朗 "
        str2 = str2 & "秀媚 细小 柔媚 强壮 奇秀 奇丽 娟秀 丰盈 粗劣 炽盛 怅惘 羸弱 细巧 细密 温厚 弱小 柔润 轻巧 浅陋 奇巧 "
        str2 = str2 & "老辣 矫捷 坚硬 高妙 高丽 高贵 丰满 短浅 大荣 粗陋 淳厚 残暴 笃厚 犷悍 壮伟 匀细 幼小 幼嫩 硬挺 逸秀 "
        str2 = str2 & "逸散 严细 严冷 严酷 严紧 秀逸 秀挺 小巧 详密 细弱 细润 细嫩 细高 温软 温静 伟丽 挺秀 甜润 软坚 柔婉 "
        str2 = str2 & "柔嫩 轻软 轻柔 轻妙 轻捷 轻贱 强悍 强固 奇大 偏巧 偏枯 蛮悍 冷酷 冷峻 冷傲 老粗 懒散 狂暴 宽绰 酷虐 "
        str2 = str2 & "苦楚 精壮 精短 洁静 娇弱 娇嫩 娇丽 骄狂 骄娇 健朗 坚毅 高燥 高小 高强 高密 高峻 高大 高傲 高矮 浮浅 "
        str2 = str2 & "丰盛 丰润 短粗 秀丽 粗浅 粗蛮 粗厚 粗大 弛懈 沉毅 沉静 残虐 绷硬 卑劣 昂奋 矮小 哀婉 "
        ' Reset before the word rows.
        inRow = 0
        str = str & vbCrLf & vbCrLf
        For i = 1 To Len(str2) Step 3
            inRow = inRow + 1
            word = Mid(str2, i, 2)
            str = str & word & T2PZ(word) & "  "
            If inRow = 3 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Replaces the box's text with this list.
        TextBox31.Text = str
    End Sub
    Private Sub Button97_Click(sender As Object, e As EventArgs)
        ' Like the previous handler, this one hides GroupBox13 before showing its list.
        GroupBox13.Visible = False
        Dim str As String, i As Integer, word As String
        Dim str1 As String, str2 As String
        str1 = "中生高清远多明深香老重古孤故满方公阴大近静安好火疏物浮和药" &
               "乐通悲正真直细信胜亲薄贤横贵缘急狂美精沉良齐张毛端幸强密圆怪" &
               "利养义浓漠达阔实熟严雅善恶丽切险弱淡霭旷畏绵默私豪团贪假健惠" &
               "贞热拙祥忠宽郁洁败温卑嫩稳僻柔坚厚骄爽趣耿矜慢朗坏痛滑逆毒慈" &
               "牢邪傲烈顺媚怯油敬暴粗奸乖效契兀刚痴蔼闷快淫恭豁劲缠湛廉竭慨" &
               "丑鄙酸庸妄率淑幼朴恰脆弘狭淳慷恬尖慧磊畅佞宏暧诡紧碌狡诈狞坦" &
               "躁吝刁逊谦伪黠懦恳孱隘纯肿缪亢爆毅绸琰苛矮脏拗笃猾悍褊睦狠歹" &
               "憨宥辣倨缱婪倔肮诙挚抠昵愎韧"
        Dim inRow As Integer = 0
        str = ""
        For i = 1 To Len(str1)
            inRow = inRow + 1
            word = Mid(str1, i, 1)
            str = str & word & T2PZ(word) & "  "
            If inRow = 5 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Most words here also appear in the previous handler's list. Each handler keeps its own
        ' literal, so editing one list leaves the other unchanged.
        str2 = "散漫 轻盈 浮荣 婀娜 袅娜 强健 荣贵 猖狂 奇绝 哀荣 "
        str2 = str2 & "荣盛 高奇 娇娆 妙绝 软弱 高洁 精修 温润 细腻 好奇 坚固 娇小 巧妙 荣贱 柔弱 壮健 "
        str2 = str2 & "壮丽 羸老 贵盛 精粗 静婉 倔强 绝妙 枯荣 宽猛 懒惰 冷静 偏好 强弱 温柔 盈满 暴虐 高静 高逸 "
        str2 = str2 & "苦辣 冷沉 冷修 丽绝 满盈 轻浮 轻好 柔软 雍荣 庄严 暧昧 软硬 贤淑 "
        str2 = str2 & "强大 坚强 猖獗 宽大 涣散 决绝 粗细 妩媚 强暴 宽厚 敦厚 狰狞 细软 散逸 妙丽 精妙 "
        str2 = str2 & "精悍 娇贵 坚苦 固陋 短小 卑陋 卑贱 坚决 伟大 严厉 详细 亮丽 紧密 严肃 高温 顽强 严峻 "
        str2 = str2 & "盛大 高精 壮大 严密 精细 秀丽 修好 绝密 紧俏 便捷 强硬 骄傲 专修 静修 丰厚 轻狂 高昂 "
        str2 = str2 & "俏丽 强盛 好强 纯洁 精巧 紧固 昂贵 残酷 粗犷 粗暴 绷紧 温婉 柔细 奇妙 坚挺 枯燥 坚果 果决 "
        str2 = str2 & "顽劣 狂傲 精纯 粗壮 姣好 肃静 苦修 娇柔 丰腴 硬朗 小修 婉丽 顽固 轻便 宽严 娇媚 健壮 "
        str2 = str2 & "秀媚 细小 柔媚 强壮 奇秀 奇丽 娟秀 丰盈 粗劣 炽盛 怅惘 羸弱 细巧 细密 温厚 弱小 柔润 轻巧 浅陋 奇巧 "
        str2 = str2 & "老辣 矫捷 坚硬 高妙 高丽 高贵 丰满 短浅 大荣 粗陋 淳厚 残暴 笃厚 犷悍 壮伟 匀细 幼小 幼嫩 硬挺 逸秀 "
        str2 = str2 & "逸散 严细 严冷 严酷 严紧 秀逸 秀挺 小便 详密 细弱 细润 细嫩 细高 温软 温静 伟丽 挺秀 甜润 软坚 柔婉 "
        str2 = str2 & "柔嫩 轻柔 轻妙 轻捷 轻贱 强悍 强固 奇大 偏巧 偏枯 蛮悍 冷酷 冷峻 冷傲 老粗 懒散 狂暴 宽绰 酷虐 "
        str2 = str2 & "苦楚 精壮 精短 洁静 娇弱 娇嫩 娇丽 骄狂 骄娇 健朗 坚毅 高燥 高强 高密 高峻 高大 高傲 高矮 浮浅 "
        str2 = str2 & "丰盛 丰润 短粗 粗浅 粗蛮 粗厚 弛懈 沉毅 沉静 残虐 绷硬 卑劣 昂奋 矮小 哀婉 "
        ' Reset so the first word row holds three entries.
        inRow = 0
        str = str & vbCrLf & vbCrLf
        ' Same stride as the other word loops: i lands on 1, 4, 7 and so on, the first character
        ' of each unit.
        For i = 1 To Len(str2) Step 3
            inRow = inRow + 1
            word = Mid(str2, i, 2)
            str = str & word & T2PZ(word) & "  "
            If inRow = 3 Then
                str = str & vbCrLf & vbCrLf
                inRow = 0
            End If
        Next
        ' Replaces TextBox31's contents with this list in one assignment.
        TextBox31.Text = str
    End Sub
End Class
