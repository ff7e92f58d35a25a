' Loads line-based text files from C:\gartetec, stored with bytes XOR-masked in six-byte groups,
' into the form's string arrays and fields, and finds the word that ends at a given text position.
' read_syc and read_CUT1 unmask the bytes into a temporary file and read it back. ReadDbfLines
' unmasks in memory and serves ReadTxk, Read_DLC_AA, readDzcall and Read4H5Y. Every loaded array
' keeps the line count, as text, at index 0 and line k at index k. Get_Words2 is independent of
' the file readers.
Imports System
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports System.Data.Odbc
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Text
Imports Microsoft.Win32

Imports System.Threading.Thread
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Net.Sockets
Imports System.Convert


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by read_syc: index 0 holds Str(count), which has a leading space for positive counts,
    ''' and lines start at index 1; the array must already have room for every line, since read_syc
    ''' does not resize it.
    ''' </summary>
    Dim Syc() As String
    ''' <summary>
    ''' Same layout as Syc, filled by read_CUT1.
    ''' </summary>
    Dim CutK() As String


    Private Sub read_syc()
        Dim qty, i As Integer
        Dim n As Integer
        Dim s, FilePath As String
        Dim Syc_b() As Byte
        Dim BX, BY, BZ, BW As Byte

        BZ = 115
        BY = 135
        BX = 88
        BW = 79
        FilePath = "C:\gartetec\Syc.dbf"
        Syc_b = My.Computer.FileSystem.ReadAllBytes(FilePath)
        n = UBound(Syc_b)
        ' The bound n - 4 keeps i + 4 inside the array, so a short trailing group stays unmasked:
        ' 10 bytes (n = 9) mask only the group at 0, leaving bytes 6 to 9 as read. Bytes 2 and 5
        ' of each group are never changed.
        For i = 0 To n - 4 Step 6
            Syc_b(i) = Syc_b(i) Xor BX
            Syc_b(i + 1) = Syc_b(i + 1) Xor BY
            Syc_b(i + 3) = Syc_b(i + 3) Xor BW
            Syc_b(i + 4) = Syc_b(i + 4) Xor BZ
        Next i
        ' The temporary path is shared with read_CUT1, so the two must not run at the same time;
        ' False overwrites any leftover file.
        My.Computer.FileSystem.WriteAllBytes("C:\gartetec\tmp.tmp", Syc_b, False)
        Syc_b = Nothing
        Dim objReader As New System.IO.StreamReader("C:\gartetec\tmp.tmp", System.Text.Encoding.Default)
        qty = 0
        Do While objReader.Peek() >= 0
            qty = qty + 1
            s = objReader.ReadLine()
            Syc(qty) = s
        Loop
        Syc(0) = Str(qty)
        ' The reader must be closed before DeleteFile, because an open handle would make the
        ' delete fail.
        objReader.Close()
        objReader.Dispose()
        My.Computer.FileSystem.DeleteFile("C:\gartetec\tmp.tmp")
    End Sub

    Private Sub read_CUT1()
        Dim qty, i As Integer
        Dim n As Integer
        Dim s, FilePath As String
        Dim CutK_b() As Byte
        Dim BX, BY, BZ, BW As Byte

        BZ = 115
        BY = 135
        BX = 88
        BW = 79
        FilePath = "C:\gartetec\cutk.dbf"
        CutK_b = My.Computer.FileSystem.ReadAllBytes(FilePath)
        n = UBound(CutK_b)
        ' Same masking and group bounds as read_syc.
        For i = 0 To n - 4 Step 6
            CutK_b(i) = CutK_b(i) Xor BX
            CutK_b(i + 1) = CutK_b(i + 1) Xor BY
            CutK_b(i + 3) = CutK_b(i + 3) Xor BW
            CutK_b(i + 4) = CutK_b(i + 4) Xor BZ
        Next i
        My.Computer.FileSystem.WriteAllBytes("C:\gartetec\tmp.tmp", CutK_b, False)
        CutK_b = Nothing
        Dim objReader As New System.IO.StreamReader("C:\gartetec\tmp.tmp", System.Text.Encoding.Default)
        qty = 0
        Do While objReader.Peek() >= 0
            qty = qty + 1
            s = objReader.ReadLine()
            CutK(qty) = s
        Loop
        CutK(0) = Str(qty)
        objReader.Close()
        objReader.Dispose()
        My.Computer.FileSystem.DeleteFile("C:\gartetec\tmp.tmp")
    End Sub

    ''' <summary>
    ''' Reads one data file of C:\gartetec\ with read_syc's keys and returns its lines, the first
    ''' at index 1 and the count at index 0.
    ''' </summary>
    Private Function ReadDbfLines(ByVal filename As String) As String()
        Dim i, n As Integer
        Dim b() As Byte = My.Computer.FileSystem.ReadAllBytes("C:\gartetec\" + filename)
        n = UBound(b)
        ' An empty file gives UBound -1, so the loop is skipped and the result holds only the
        ' count " 0".
        For i = 0 To n - 4 Step 6
            b(i) = b(i) Xor 88
            b(i + 1) = b(i + 1) Xor 135
            b(i + 3) = b(i + 3) Xor 79
            b(i + 4) = b(i + 4) Xor 115
        Next i
        Dim lines As New List(Of String)
        ' Placeholder that keeps line k at index k, overwritten below by the count.
        lines.Add("")
        Using objReader As New System.IO.StreamReader(New System.IO.MemoryStream(b), System.Text.Encoding.Default)
            Do While objReader.Peek() >= 0
                lines.Add(objReader.ReadLine())
            Loop
        End Using
        lines(0) = Str(lines.Count - 1)
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' TxK(k) takes line k: the words of k characters, each followed by one separator.
    ''' </summary>
    Private Sub ReadTxk()
        Dim L() As String = ReadDbfLines("Txk.dbf")
        ' Math.Min stops at whichever ends first: extra file lines are dropped, and entries past
        ' the file's last line keep their earlier values.
        For i As Integer = 1 To Math.Min(UBound(L), UBound(TxK))
            TxK(i) = L(i)
        Next
    End Sub

    Private Sub Read_DLC_AA()
        Dim L() As String = ReadDbfLines("Dlc_aa.dbf")
        For i As Integer = 1 To Math.Min(UBound(L), UBound(Dlc_aa))
            Dlc_aa(i) = L(i)
        Next
    End Sub

    ''' <summary>
    ''' DzcAll(k, 1) takes line k, the characters of category k (1 to 60).
    ''' </summary>
    Private Sub readDzcall()
        Dim L() As String = ReadDbfLines("Dzcall.dbf")
        For i As Integer = 1 To Math.Min(UBound(L), UBound(DzcAll, 1))
            DzcAll(i, 1) = L(i)
        Next
    End Sub

    ''' <summary>
    ''' Lines 1 to 5 hold the five notes (宫 商 角 徽 羽), lines 6 to 9 the mouth shapes (开 齐 合 撮).
    ''' </summary>
    Private Sub Read4H5Y()
        Dim L() As String = ReadDbfLines("4H5Y.dbf")
        ' Resizing to 9 makes indexes 1 to 9 always valid: a shorter file leaves the missing
        ' fields Nothing, and extra lines are cut off.
        ReDim Preserve L(9)
        Wuyin_gong = L(1) : Wuyin_shang = L(2) : Wuyin_jiao = L(3) : Wuyin_hui = L(4) : Wuyin_yu = L(5)
        Kaikou = L(6) : Qikou = L(7) : HeKou = L(8) : CuoKou = L(9)
    End Sub

    Private Function Get_Words2(ByVal Text As String, ByVal MousePot As Integer) As String
        Dim B, C, D, F As Integer
        Dim Last_pot As Integer = MousePot
        Dim Start_pot, Stop_pot As Integer
        Dim str2 As String
        Dim i As Integer

        ' Adding one makes InStr's 1-based search begin just after position MousePot, so a
        ' zero-based caret index starts at the character after it.
        Last_pot += 1
        B = InStr(Last_pot, Text, " ")
        If B = 0 Then
            B = Len(Text)
        End If

        C = InStr(Last_pot, Text, vbLf)
        If C = 0 Then
            C = Len(Text)
        End If

        D = InStr(Last_pot, Text, vbCrLf)
        If D = 0 Then
            D = Len(Text)
        End If


        ' F is the nearest delimiter after the start, or Len(Text) if none exists. With "ab cd ef"
        ' and MousePot 3, the space at 6 gives F = 6 and str2 = "ab cd".
        F = B
        If F > C Then F = C
        If F > D Then F = D
        Last_pot = F
        ' F is the delimiter's own position: Trim drops a space, TrimEnd a line break.
        str2 = Trim(Mid(Text, 1, Last_pot)).TrimEnd(ControlChars.Cr, ControlChars.Lf)
        Start_pot = 1

        ' Walking backward, the first i where a space occurs at or after i is the last space, so
        ' Start_pot lands just after it: 4 for "ab cd".
        For i = Len(str2) To 1 Step -1
            If InStr(i, str2, " ") >= 1 Then
                Start_pot = i + 1
                Exit For
            End If

        Next i

        C = 1

        For i = Len(str2) To 1 Step -1
            If InStr(i, str2, vbLf) >= 1 Then
                C = i + 1
                Exit For
            End If

        Next i

        D = 1

        For i = Len(str2) To 1 Step -1
            If InStr(i, str2, vbCrLf) >= 1 Then

                D = i + 1
                Exit For
            End If

        Next i

        ' The latest of the three word starts wins, so the result is "cd" in the example; with no
        ' delimiter before it, the whole of str2 is returned.
        Stop_pot = Start_pot
        If C > Stop_pot Then Stop_pot = C
        If D > Stop_pot Then Stop_pot = D

        Get_Words2 = Mid(str2, Stop_pot)



    End Function

End Class
