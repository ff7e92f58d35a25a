' Builds text for TextBox22 from couplet data, and lets the user compose five-note patterns and
' check words against them. One handler lays out a fixed list of opposed character pairs. Two
' others take five- or seven-character couplets from Example, optionally keep only those whose key
' character appears in Label20, and optionally group them by where a chosen character first
' appears. A row of buttons appends note names to TextBox25, up to four characters. T25Y maps one
' character to the notes whose sets contain it, loading the sets on first use, and Comp_5Y_Words
' uses it to test a word against a note pattern one position at a time.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the note pattern built by Button400 to Button404 and cleared by Button405; those
    ''' handlers stop appending once it reaches four characters.
    ''' </summary>
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox

#Region "5音算法和变量"
    '5音算法和变量
    ''' <summary>
    ''' Each variable holds the characters of one of the five notes. T25Y tests membership with
    ''' InStr.
    ''' </summary>
    Dim Wuyin_yu As String
    Dim Wuyin_hui As String
    Dim Wuyin_shang As String
    Dim Wuyin_gong As String
    Dim Wuyin_jiao As String
    ''' <summary>
    ''' T25Y treats an empty CuoKou, like an empty Wuyin_gong, as a sign that the note sets are not
    ''' loaded yet, and calls Read4H5Y.
    ''' </summary>
    Dim CuoKou As String
#End Region
#Region "诗词变量"
    '词变量
#End Region
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index 0 stays unused. Each entry is two characters that are opposed to each other, and
        ' entries are read in pairs (odd index, then the next even one).
        Dim Word(180) As String
        Word(1) = "天地"
        Word(2) = "雨风"
        Word(3) = "河汉"
        Word(4) = "绿红"
        Word(5) = "山海"
        Word(6) = "华嵩"
        Word(7) = "晨午"
        Word(8) = "夏冬"
        Word(9) = "清淡"
        Word(10) = "薄浓"
        Word(11) = "繁简"
        Word(12) = "叠重"
        Word(13) = "奇偶"
        Word(14) = "只双"
        Word(15) = "颜貌"
        Word(16) = "像庞"
        Word(17) = "泉石"
        Word(18) = "干枝"
        Word(19) = "俎醢"
        Word(20) = "赋诗"
        Word(21) = "箴赞"
        Word(22) = "缶卮"
        Word(23) = "争让"
        Word(24) = "望思"
        Word(25) = "贤圣"
        Word(26) = "是非"
        Word(27) = "戈甲"
        Word(28) = "幄帏"
        Word(29) = "衰盛"
        Word(30) = "密稀"
        Word(31) = "羹饭"
        Word(32) = "柳榆"
        Word(33) = "吾汝"
        Word(34) = "尔余"
        Word(35) = "欹正"
        Word(36) = "密疏"
        Word(37) = "红白"
        Word(38) = "有无"
        Word(39) = "罗绮"
        Word(40) = "茗蔬"
        Word(41) = "宾主"
        Word(42) = "婢奴"
        Word(43) = "君父"
        Word(44) = "魏吴"
        Word(45) = "鸾凤"
        Word(46) = "犬鸡"
        Word(47) = "鸣吠"
        Word(48) = "泛栖"
        Word(49) = "越赵"
        Word(50) = "楚齐"
        Word(51) = "门户"
        Word(52) = "陌街"
        Word(53) = "冠履"
        Word(54) = "袜鞋"
        Word(55) = "勤俭"
        Word(56) = "巧乖"
        Word(57) = "杞梓"
        Word(58) = "桧楷"
        Word(59) = "春夏"
        Word(60) = "喜哀"
        Word(61) = "朝暮"
        Word(62) = "去来"
        Word(63) = "忠信"
        Word(64) = "博赅"
        Word(65) = "莲菊"
        Word(66) = "凤麟"
        Word(67) = "兄弟"
        Word(68) = "吏民"
        Word(69) = "申午"
        Word(70) = "侃訚"
        Word(71) = "忧喜"
        Word(72) = "戚欣"
        Word(73) = "词赋"
        Word(74) = "懒勤"
        Word(75) = "言笑"
        Word(76) = "绩勋"
        Word(77) = "卑长"
        Word(78) = "季昆"
        Word(79) = "君相"
        Word(80) = "祖孙"
        Word(81) = "家国"
        Word(82) = "治安"
        Word(83) = "肥瘦"
        Word(84) = "窄宽"
        Word(85) = "行卧"
        Word(86) = "听看"
        Word(87) = "林坞"
        Word(88) = "岭峦"
        Word(89) = "临仿"
        Word(90) = "吝悭"
        Word(91) = "寒暑"
        Word(92) = "日年"
        Word(93) = "轻重"
        Word(94) = "肥坚"
        Word(95) = "吟咏"
        Word(96) = "授传"
        Word(97) = "中外"
        Word(98) = "后先"
        Word(99) = "琴管"
        Word(100) = "斧瓢"
        Word(101) = "荣悴"
        Word(102) = "夕朝"
        Word(103) = "耕读"
        Word(104) = "牧樵"
        Word(105) = "诗礼"
        Word(106) = "卦爻"
        Word(107) = "歌舞"
        Word(108) = "笑嘲"
        Word(109) = "衙舍"
        Word(110) = "廪庖"
        Word(111) = "茭茨"
        Word(112) = "荻蒿"
        Word(113) = "梅杏"
        Word(114) = "李桃"
        Word(115) = "台省"
        Word(116) = "署曹"
        Word(117) = "微巨"
        Word(118) = "少多"
        Word(119) = "慈善"
        Word(120) = "虐苛"
        Word(121) = "松竹"
        Word(122) = "荇荷"
        Word(123) = "笼槛"
        Word(124) = "巢窝"
        Word(125) = "清浊"
        Word(126) = "美嘉"
        Word(127) = "雷电"
        Word(128) = "雾霞"
        Word(129) = "圆缺"
        Word(130) = "正斜"
        Word(131) = "疏密"
        Word(132) = "朴华"
        Word(133) = "台阁"
        Word(134) = "沼塘"
        Word(135) = "红白"
        Word(136) = "绿黄"
        Word(137) = "衰壮"
        Word(138) = "弱强"
        Word(139) = "臣子"
        Word(140) = "帝王"
        Word(141) = "形貌"
        Word(142) = "色声"
        Word(143) = "功业"
        Word(144) = "性情"
        Word(145) = "昏旦"
        Word(146) = "晦明"
        Word(147) = "庚甲"
        Word(148) = "巳丁"
        Word(149) = "危乱"
        Word(150) = "泰宁"
        Word(151) = "苹蓼"
        Word(152) = "莆菱"
        Word(153) = "谈吐"
        Word(154) = "谓称"
        Word(155) = "荣辱"
        Word(156) = "喜忧"
        Word(157) = "冠履"
        Word(158) = "舄裘"
        Word(159) = "鱼鸟"
        Word(160) = "鹡鸠"
        Word(161) = "歌曲"
        Word(162) = "啸吟"
        Word(163) = "登眺"
        Word(164) = "涉临"
        Word(165) = "宫阙"
        Word(166) = "座龛"
        Word(167) = "闻见"
        Word(168) = "解谙"
        Word(169) = "宽猛"
        Word(170) = "冷炎"
        Word(171) = "连断"
        Word(172) = "减添"
        Word(173) = "人己"
        Word(174) = "爱嫌"
        Word(175) = "栽植"
        Word(176) = "剃芟"
        Word(177) = "梧杞"
        Word(178) = "柏杉"
        Word(179) = "袍笏"
        Word(180) = "履衫"
        ' t3 collects the whole listing before it is written to the text box in a single
        ' assignment.
        t3 = ""
        Dim i As Integer
        i = 1
        ' Each pass writes two entries side by side and then a blank line, so the 180 entries give
        ' 90 lines. The passes run for i = 1, 3, …, 179, and the last one reads entries 179 and
        ' 180. The upper bound of 180 in the array and the test i < 181 must change together.
        Do
            t3 = t3 & Mid(Word(i), 1, 1) & " ←--→ " & Mid(Word(i), 2, 1) & "      "
            t3 = t3 & Mid(Word(i + 1), 1, 1) & " ←--→ " & Mid(Word(i + 1), 2, 1) & vbCrLf & vbCrLf
            i = i + 2
        Loop While i < 181
        TextBox22.Text = t3
    End Sub

#Region "诗词"

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim z(14) As String, i As Integer, m As String
        Dim j As Integer, k As Integer, N As Integer
        Dim w(500000) As String
        ' If Label20 is still empty, TextBox21TextChanged is called first to fill it. If it stays
        ' empty, the rhyme filter below is skipped.
        If Label20.Text = "" Then TextBox21TextChanged()
        j = 8
        ' At least one option is forced on. With neither checked, the output would be the plain
        ' unfiltered list.
        If CheckBox4.Checked = False And CheckBox3.Checked = False Then CheckBox3.Checked = True
        N = 0
        '================================================
        Dim U As String, Low4y As String
        ' Rhyme filter: one character of the couplet must occur anywhere in Label20. If Label26
        ' contains "平", the last character is tested. Otherwise the 5th character is tested, which
        ' is the end of the first five-character line. N counts the couplets that were kept.
        If CheckBox4.Checked = True And Label20.Text <> "" Then
            U = Label20.Text
            For i = 1 To Examplen(j)
                m = Example(j, i)
                If InStr(Label26.Text, "平") >= 1 Then
                    Low4y = Mid(m, Len(m), 1)
                Else
                    Low4y = Mid(m, 5, 1)
                End If
                If InStr(U, Low4y) >= 1 Then
                    N = N + 1
                    w(N) = m
                End If
            Next
        Else
            For i = 1 To Examplen(j)
                m = Example(j, i)
                N = N + 1
                w(N) = m
            Next
        End If
        '六 '5音提示
        Dim A4 As String, q As String
        q = ""
        If CheckBox3.Checked = True Then
            ' Only the first non-space character of TextBox20 is used. If it is blank, Len(A4) is
            ' 0, no bucket is filled and the output is empty.
            A4 = Mid(Trim(TextBox20.Text), 1, 1)
            If Len(A4) = 1 Then
                For i = 1 To N
                    m = w(i)
                    ' Couplets are bucketed by the position where A4 first occurs, and the buckets
                    ' are joined from 1 to 14. For example, a couplet with A4 at position 3 is
                    ' listed before one with A4 at position 7. Couplets that lack A4 are dropped.
                    k = InStr(m, A4)
                    If k >= 1 Then
                        k = InStr(m, A4)
                        ' Each couplet is shown as its first five characters and its last five
                        ' characters, so any separator between the two lines is skipped.
                        z(k) = z(k) & Mid(m, 1, 5) & " ←--→ " & Mid(m, Len(m) - 4, 5) & vbCrLf & vbCrLf
                    End If
                Next
            End If
            For i = 1 To 14
                q = q & z(i)
            Next
        Else
            ' Grouping is off here, so every couplet kept by the filter is listed in its original
            ' order.
            For i = 1 To N
                m = w(i)
                q = q & Mid(m, 1, 5) & " ←--→ " & Mid(m, Len(m) - 4, 5) & vbCrLf & vbCrLf
            Next
        End If
        TextBox22.Text = q
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim z(14) As String, i As Integer, m As String
        Dim j As Integer, k As Integer, N As Integer
        Dim w(500000) As String
        If Label20.Text = "" Then TextBox21TextChanged()
        ' Same flow as Button41_Click, but it uses Example row 9 and seven-character lines. The
        ' non-平 filter tests the 7th character, and each output shows the first seven and the last
        ' seven characters.
        j = 9
        If CheckBox4.Checked = False And CheckBox3.Checked = False Then CheckBox3.Checked = True
        N = 0
        '================================================
        Dim U As String, Low4y As String
        If CheckBox4.Checked = True And Label20.Text <> "" Then
            U = Label20.Text
            For i = 1 To Examplen(j)
                m = Example(j, i)
                If InStr(Label26.Text, "平") >= 1 Then
                    Low4y = Mid(m, Len(m), 1)
                Else
                    Low4y = Mid(m, 7, 1)
                End If
                If InStr(U, Low4y) >= 1 Then
                    N = N + 1
                    w(N) = m
                End If
            Next
        Else
            For i = 1 To Examplen(j)
                m = Example(j, i)
                N = N + 1
                w(N) = m
            Next
        End If
        '六 '5音提示
        Dim A4 As String, q As String
        q = ""
        If CheckBox3.Checked = True Then
            A4 = Mid(Trim(TextBox20.Text), 1, 1)
            ' Buckets use the first position of A4, as in the five-character handler. A couplet of
            ' 14 characters or fewer fits the fourteen buckets.
            If Len(A4) = 1 Then
                For i = 1 To N
                    m = w(i)
                    k = InStr(m, A4)
                    If k >= 1 Then
                        k = InStr(m, A4)
                        z(k) = z(k) & Mid(m, 1, 7) & "←-→" & Mid(m, Len(m) - 6, 7) & vbCrLf & vbCrLf
                    End If
                Next
            End If
            For i = 1 To 14
                q = q & z(i)
            Next
        Else
            For i = 1 To N
                m = w(i)
                q = q & Mid(m, 1, 7) & "←-→" & Mid(m, Len(m) - 6, 7) & vbCrLf & vbCrLf
            Next
        End If
        TextBox22.Text = q
    End Sub
#End Region

    Private Sub Button405_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox25.Text = ""
    End Sub
    Private Sub Button400_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The cap is four characters, so a fifth click on any note button does nothing until the
        ' box is cleared.
        If Len(TextBox25.Text) < 4 Then TextBox25.Text = TextBox25.Text & "宫"
    End Sub
    Private Sub Button401_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Len(TextBox25.Text) < 4 Then TextBox25.Text = TextBox25.Text & "商"
    End Sub
    Private Sub Button402_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Len(TextBox25.Text) < 4 Then TextBox25.Text = TextBox25.Text & "角"
    End Sub
    Private Sub Button403_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Len(TextBox25.Text) < 4 Then TextBox25.Text = TextBox25.Text & "徽"
    End Sub
    Private Sub Button404_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Len(TextBox25.Text) < 4 Then TextBox25.Text = TextBox25.Text & "羽"
    End Sub

    Private Function T25Y(ByVal w1 As String) As String
        ' Lazy load: the note sets are read the first time either guard string is found empty.
        If CuoKou = "" Or Wuyin_gong = "" Then Read4H5Y()
        Dim h As Integer, M1 As String
        M1 = ""
        h = 0
        ' The checks are independent, so a character that belongs to several sets gets every
        ' matching note, in the order 宫商角羽徽. For example, a character found in both the gong and
        ' yu sets gives "宫羽".
        If InStr(Wuyin_gong, w1) > 0 Then
            M1 = M1 & "宫"
            h = 1
        End If
        If InStr(Wuyin_shang, w1) > 0 Then
            M1 = M1 & "商"
            h = 1
        End If
        If InStr(Wuyin_jiao, w1) > 0 Then
            M1 = M1 & "角"
            h = 1
        End If
        If InStr(Wuyin_yu, w1) > 0 Then
            M1 = M1 & "羽"
            h = 1
        End If
        If InStr(Wuyin_hui, w1) > 0 Then
            M1 = M1 & "徽"
            h = 1
        End If
        ' "？" marks a character found in no set. It contains no note name, so Comp_5Y_Words fails
        ' on that position.
        If h = 0 Then
            M1 = "？"
        End If
        T25Y = M1
    End Function
    Private Function Comp_5Y_Words(ByVal W5y As String, ByVal words As String) As Boolean
        ' Patterns and words are compared character for character, so different lengths are
        ' rejected at once.
        If Len(W5y) <> Len(words) Then Return False
        Dim i As Integer, w1 As String, W3 As String
        Dim W2 As Boolean
        W2 = True
        ' Position i passes when the note at position i of W5y is among the notes T25Y returns for
        ' character i of words. For example, with pattern "宫商", a first character mapped to "宫羽"
        ' passes. The loop does not stop at the first failure, but any single failure makes the
        ' result False.
        For i = 1 To Len(W5y)
            w1 = Mid(W5y, i, 1)
            W3 = T25Y(Mid(words, i, 1))
            If InStr(W3, w1) < 1 Then
                W2 = False
            End If
        Next
        Return W2
    End Function

End Class
