' Form1 prepares the program's tables at load and turns two-character words into numeric codes
' from the DzcAll rows. Loading sets every table's bounds, adds hidden buttons and list items, and
' slices the lines read by read_syc into five rhyme tables. It also gathers into CK1 the groups
' whose names hold 平. GETsZcx codes a word as two DzcAll row numbers, i1*100+i2, and falls back to
' GETdzCX for each character when no pairing rule fits. Both lookups call readDzcall first when
' DzcAll(60, 1) is empty, which needs DzcAll already sized by Form1_Load.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '定字参数
    Dim DzcAll(,) As String

    ''' <summary>
    ''' Sizes the tables before anything fills them, makes the 31 buttons for characters with
    ''' more than one reading and fills ComboBox2.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        ' Bounds are set before anything fills the tables; the loops below write Syc up to index
        ' 341 and hlp1 up to 1000, inside these sizes.
        ReDim Example(17, 20000) : ReDim Examplen(17)
        ReDim TxK(10) : ReDim Syc(1000) : ReDim CutK(20000) : ReDim Dlc_aa(10) : ReDim DzcAll(60, 1)
        ReDim CkCiXinS(20000) : ReDim CkCiXinSn(20000) : ReDim wd(100) : ReDim Txt1(100)
        ReDim hlp1(1000) : ReDim Lst1(1, 100) : ReDim Sgz(100)
        ReDim Yun14(56) : ReDim Yun18(54) : ReDim YunPS(106) : ReDim Yun21(92) : ReDim YunCLzy(33)
        ReDim But(30)
        For i = 0 To 30
            But(i) = New Button()
            ' Buttons step 23 pixels but are 25 high, so neighbours overlap by 2; button 30 sits
            ' at y = 4+23*30 = 694.
            But(i).Location = New Point(4, 4 + 23 * i)
            But(i).Size = New Size(40, 25)
            But(i).Visible = False
            Controls.Add(But(i))
        Next i
        ' Items run from 0 to 31, thirty-two entries, one more than there are buttons.
        For i = 0 To 31
            ComboBox2.Items.Add(CStr(i))
        Next i
        ' The five rhyme tables stand in Syc.dbf in this order, one group per line.
        read_syc()
        ' Each offset is the sum of the earlier table sizes: 56, 56+54 = 110, 110+106 = 216,
        ' 216+92 = 308, and the last table ends at 308+33 = 341.
        For i = 1 To 56 : Yun14(i) = Syc(i) : Next i
        For i = 1 To 54 : Yun18(i) = Syc(56 + i) : Next i
        For i = 1 To 106 : YunPS(i) = Syc(110 + i) : Next i
        For i = 1 To 92 : Yun21(i) = Syc(216 + i) : Next i
        For i = 1 To 33 : YunCLzy(i) = Syc(308 + i) : Next i
        ' CK1 runs the 平 group lines together: a group is 平 when its name holds 平.
        Dim head As String
        CK1 = ""
        For i = 1 To 341
            head = Syc(i)
            ' Each separator cuts head just after its first character, so only the text up to the
            ' earliest 】, * or \ is searched for 平, while the whole line is appended.
            For Each sep As String In New String() {"】", "*/", "\"}
                If InStr(head, sep) > 0 Then head = Mid(head, 1, InStr(head, sep))
            Next
            If InStr(head, "平") > 0 Then CK1 &= Syc(i)
        Next i
        ComboBox4.Items.AddRange(New String() {"精23韵", "新14韵", "民国18韵", "平水韵", "词林正韵"})
        ComboBox4.SelectedIndex = 0
        Dim H() As String = ReadDbfLines("Hlp1.dbf")
        ' Math.Min keeps the copy inside hlp1's 1000 slots; H(0) is skipped, and a result holding
        ' only index 0 copies nothing.
        For i = 1 To Math.Min(UBound(H), 1000) : hlp1(i) = H(i) : Next i
        ' Calling the handler directly applies RadioButton1's starting state once at load.
        RadioButton1_CheckedChanged(RadioButton1, EventArgs.Empty)
    End Sub

#Region "取字的编码"
    '取字的不带笔交编码
    Function GETsZcx(ByVal ww1 As String) As Integer
        '取两个字的不带笔交编码
        If (DzcAll(60, 1) = "") Then readDzcall()

        Dim i, i1, i2 As Integer
        Dim sP1 As String
        sP1 = Mid(ww1, 1, 1)
        ' For a one-character word this is "", and InStr of a non-empty row with "" returns 1, so
        ' the second character passes every membership test against a non-empty row.
        Dim sP2Q As String = Mid(ww1, 2, 1)
        Dim bl As Boolean = False

        i1 = 0
        i2 = 0
        ' Fixed row pairs are tried in the order 5/5, 9/9, 16/16, 8/3, 8/4; the first hit sets bl,
        ' which skips every later test.
        If bl = False Then
            If InStr(DzcAll(5, 1), sP1) > 0 And InStr(DzcAll(5, 1), sP2Q) > 0 Then
                i1 = 5 : i2 = 5 : bl = True
            End If
        End If
        If bl = False Then
            If InStr(DzcAll(9, 1), sP1) > 0 And InStr(DzcAll(9, 1), sP2Q) > 0 Then
                i1 = 9 : i2 = 9 : bl = True
            End If
        End If
        If bl = False Then
            If InStr(DzcAll(16, 1), sP1) > 0 And InStr(DzcAll(16, 1), sP2Q) > 0 Then
                i1 = 16 : i2 = 16 : bl = True
            End If
        End If
        If bl = False Then
            If InStr(DzcAll(8, 1), sP1) > 0 And InStr(DzcAll(3, 1), sP2Q) > 0 Then : i1 = 8 : i2 = 3 : bl = True : End If
        End If
        If bl = False Then
            If InStr(DzcAll(8, 1), sP1) > 0 And InStr(DzcAll(4, 1), sP2Q) > 0 Then : i1 = 8 : i2 = 4 : bl = True : End If
        End If

        Dim bl1_1 As Boolean = False '第一位在中间列
        Dim bl1_2 As Boolean = False '第二位在中间列
        Dim bl2_1 As Boolean = False '第一位在右列
        Dim bl2_2 As Boolean = False '第二位在右列
        Dim bl3_1 As Boolean = False '第一位在左下角
        Dim bl3_2 As Boolean = False '第二位在左下角
        Dim i1_1, i1_2, i2_1, i2_2, i3_1, i3_2 As Integer
        If bl = False Then

            ' The ascending scan keeps the highest matching row of 23 to 44; the descending scans
            ' below keep the lowest of 51 to 53 and of 46 to 49.
            For i = 23 To 44
                If InStr(DzcAll(i, 1), sP1) > 0 Then : i1_1 = i : bl1_1 = True : End If '第一位在中间列
                If InStr(DzcAll(i, 1), sP2Q) > 0 Then : i1_2 = i : bl1_2 = True : End If '第二位在中间列
            Next
            For i = 53 To 51 Step -1
                If InStr(DzcAll(i, 1), sP1) > 0 Then : i2_1 = i : bl2_1 = True : End If '第一位在右列
                If InStr(DzcAll(i, 1), sP2Q) > 0 Then : i2_2 = i : bl2_2 = True : End If '第二位在右列
            Next
            For i = 49 To 46 Step -1
                If InStr(DzcAll(i, 1), sP1) > 0 Then : i3_1 = i : bl3_1 = True : End If '第一位在左下角
                If InStr(DzcAll(i, 1), sP2Q) > 0 Then : i3_2 = i : bl3_2 = True : End If '第二位在左下角
            Next
        End If

        If bl = False Then
            If bl1_2 = True Then
                If InStr(DzcAll(9, 1), sP1) <> 0 Then : i1 = 9 : i2 = i1_2 : bl = True : End If
            End If
        End If

        If bl = False Then
            If InStr(DzcAll(6, 1), sP1) > 0 And bl1_2 = True Then : i1 = 6 : i2 = i1_2 : bl = True : End If
        End If
        If bl = False Then
            If InStr(DzcAll(6, 1), sP1) > 0 And bl2_2 = True Then : i1 = 6 : i2 = i2_2 : bl = True : End If
        End If
        If bl = False Then
            If bl1_1 = True And InStr(DzcAll(22, 1), sP2Q) > 0 Then : i1 = i1_1 : i2 = 22 : bl = True : End If
        End If
        If bl = False Then
            ' This rule pairs the first character's right-column row with the second character's
            ' middle-column row.
            If bl1_2 = True And bl2_1 = True Then : i1 = i2_1 : i2 = i1_2 : bl = True : End If
        End If
        If bl = False Then
            If bl1_2 = True And bl1_1 = True Then : i1 = i1_1 : i2 = i1_2 : bl = True : End If
        End If
        If bl = False Then
            If bl1_2 = True Then
                If InStr(DzcAll(8, 1), sP1) <> 0 Then : i1 = 8 : i2 = i1_2 : bl = True : End If
            End If
        End If
        If bl = False Then
            If bl1_2 = True And bl3_1 = True Then : i1 = i3_1 : i2 = i1_2 : bl = True : End If
        End If
        If bl = False Then
            If bl1_1 = True Then
                If InStr(DzcAll(9, 1), sP2Q) <> 0 Then : i2 = 9 : i1 = i1_1 : bl = True : End If
            End If
        End If
        If bl = False Then
            If bl2_1 = True And bl3_2 = True Then : i1 = i2_1 : i2 = i3_2 : bl = True : End If
        End If
        If bl = False Then
            If bl1_1 = True And bl3_2 = True Then : i1 = i1_1 : i2 = i3_2 : bl = True : End If
        End If
        If bl = False Then
            If bl1_1 = True And bl2_2 = True Then : i1 = i1_1 : i2 = i2_2 : bl = True : End If
        End If
        If bl = False Then
            If bl2_1 = True And bl2_2 = True Then : i1 = i2_1 : i2 = i2_2 : bl = True : End If
        End If
        If bl = False Then
            If bl3_1 = True And bl3_2 = True Then : i1 = i3_1 : i2 = i3_2 : bl = True : End If
        End If
        '特殊词如果不联想时才用，用全角打“礻 ”
        If bl = False Then
            If bl2_2 = True And bl2_1 = 1 Then : i1 = i2_1 : i2 = i1_2 : bl = True : End If
        End If

        ' Each character is then looked up alone; an unknown one gives 0, so a first character
        ' found only in row 12 yields 1200.
        If bl = False Then : i1 = GETdzCX(sP1) : i2 = GETdzCX(sP2Q) : End If

        ' For a first character in row 8 and a second in row 3 the code is 8*100+3 = 803; rows
        ' stay below 100, so the two parts never mix.
        i = i1 * 100 + i2
        Return i
    End Function
    ''' <summary>
    ''' The DzcAll row (1 to 60) whose characters hold c, 0 when none does.
    ''' </summary>
    Function GETdzCX(ByVal c As String) As Integer
        ' Returning early matters because InStr with "" would match the first non-empty row.
        If c = "" Then Return 0
        If DzcAll(60, 1) = "" Then readDzcall()
        ' The first hit returns, so a character listed in several rows maps to the lowest of them.
        For i As Integer = 1 To 60
            If InStr(DzcAll(i, 1), c) > 0 Then Return i
        Next
        Return 0
    End Function

#End Region
End Class
