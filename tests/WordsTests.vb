Imports System.IO

''' <summary>Words and idioms: look-ups by character and shape, the idiom chain, words by part of speech.</summary>
Public Class WordsTests
    Private Shared Function Words(ByVal t As String) As String()
        ' Both separators for line endings are listed, so a list laid out with spaces and a list
        ' laid out one word per line split into the same words.
        Return t.Split(New String() {" ", vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub WordsHoldingEndingOnAndStartingWithACharacter()
        Using f = OpenForm()
            ClickOn(f.Button8)
            f.TextBox7.Text = "山"
            ClickOn(f.Label8)
            ' A search on 山 returns words of two characters and words of four characters, and
            ' every one of them holds 山.
            Dim held = Words(f.TextBox3.Text)
            Assert.Contains(held, Function(w) w.Length = 2)
            Assert.Contains(held, Function(w) w.Length = 4)
            Assert.All(held, Sub(w) Assert.Contains("山", w))
            ClickOn(f.Label10)
            Assert.All(Words(f.TextBox3.Text), Sub(w) Assert.EndsWith("山", w))
            ClickOn(f.Label1)
            Assert.All(Words(f.TextBox3.Text), Sub(w) Assert.StartsWith("山", w))
        End Using
    End Sub

    <Fact>
    Public Sub ShapeRadiosKeepAABBApartFromAABCAndDoubleClickShowsMarks()
        Using f = OpenForm()
            ClickOn(f.Button8)
            f.rb15.Checked = True
            Dim aabb = Words(f.TextBox3.Text)
            Assert.NotEmpty(aabb)
            ' Indexing w(3) needs at least four characters, so a shorter word in the list would
            ' throw here rather than fail the assertion.
            Assert.All(aabb, Sub(w) Assert.True(w(0) = w(1) AndAlso w(2) = w(3)))
            f.rb16.Checked = True
            Dim aabc = Words(f.TextBox3.Text)
            Assert.NotEmpty(aabc)
            Assert.All(aabc, Sub(w) Assert.True(w(0) = w(1) AndAlso w(2) <> w(3)))
            f.rb2.Checked = True
            Assert.All(Words(f.TextBox3.Text), Sub(w) Assert.True(w.Length = 3 AndAlso w(0) = w(1)))
            Dim list = f.TextBox3.Text
            DoubleClickOn(f.TextBox3)
            ' The first double click swaps in the marked form, where the second word equals T2PZ
            ' of the first listed word; the second double click restores the list exactly.
            Assert.Equal(f.T2PZ(Words(list)(0)), Words(f.TextBox3.Text)(1))
            DoubleClickOn(f.TextBox3)
            Assert.Equal(list, f.TextBox3.Text)
            f.rb1.Checked = True
            Assert.All(Words(f.TextBox3.Text), Sub(w) Assert.True(w.Length = 2 AndAlso w(0) = w(1)))
        End Using
    End Sub

    <Fact>
    Public Sub IdiomChainRefusesAndAnswersOnTheLastCharacter()
        Using f = OpenForm()
            ClickOn(f.Button8)
            f.TextBox32.Text = "山水山水"
            Assert.Equal("再试,不算成语.", f.Button67.Text)
            Dim txk = CType(GetField(f, "TxK"), String())
            Dim first As String = Nothing
            ' The scan steps by 5, taking each four-character entry and its separator. The first
            ' idiom kept is one whose last character begins a later entry, found after a space, so
            ' a reply exists. For example, i=1 checks characters 1–4 and i=6 checks 6–9.
            For i = 1 To Len(txk(4)) Step 5
                Dim w = Mid(txk(4), i, 4)
                If InStr(txk(4), " " & Mid(w, 4, 1)) > 0 Then first = w : Exit For
            Next
            f.TextBox32.Text = first
            Assert.Equal("很好!点击发出.", f.Button67.Text)
            ClickOn(f.Button67)
            Dim chain = f.TextBox34.Text
            Assert.StartsWith("|" & first & "/", chain)
            ' Mid(chain, Len-3, 1) is the first character of the last four, which is the reply
            ' idiom. It must equal the sent idiom's last character.
            Assert.Equal(Mid(first, 4, 1), Mid(chain, Len(chain) - 3, 1))
            Assert.Contains(Mid(chain, Len(chain) - 3, 4), f.TextBox35.Text)
            f.TextBox32.Text = first
            Assert.Equal("抱歉!前边有了.", f.Button67.Text)
            ClickOn(f.Button68)
            ' Button68 leaves exactly one idiom, and it is taken from TxK(4) because it occurs
            ' there followed by a space.
            Assert.Equal(4, f.TextBox34.Text.Length)
            Assert.Contains(f.TextBox34.Text & " ", txk(4))
            f.TextBox34.Text = "无可奈龘"
            ClickOn(f.Button69)
            Assert.StartsWith("哈哈,接不上了", f.TextBox35.Text)
        End Using
    End Sub

    ''' <summary>2tmp.dbf's XOR (Button36_Click's keys), which both writes and reads it.</summary>
    Private Shared Function Xor2tmp(ByVal b() As Byte) As Byte()
        ' The input is cloned so the caller's bytes are unchanged. XOR undoes itself, so applying
        ' this twice returns the input. Bytes at offsets 2 and 5 of each group of six are never
        ' changed, and the loop stops once fewer than five bytes remain. For a 14-byte array, i
        ' takes 0 and 6, and bytes 12 and 13 stay as they are.
        b = CType(b.Clone(), Byte())
        For i = 0 To b.Length - 5 Step 6
            b(i) = b(i) Xor 135 : b(i + 1) = b(i + 1) Xor 115 : b(i + 3) = b(i + 3) Xor 79 : b(i + 4) = b(i + 4) Xor 88
        Next
        Return b
    End Function

    <Fact>
    Public Sub WordsByPartOfSpeechMatchWholeTagsAndNounsByCharacter()
        Using f = OpenForm()
            ' The word file here ends in a blank line.
            Dim path = "C:/gartetec/2tmp.dbf"
            Dim original = File.ReadAllBytes(path)
            ' The file is decoded, CR LF is appended, and it is encoded again. Groups are counted
            ' from the start, so the old bytes encode exactly as before. The Finally block puts
            ' back the original bytes even if the click throws.
            File.WriteAllBytes(path, Xor2tmp(Xor2tmp(original).Concat(New Byte() {13, 10}).ToArray()))
            Try
                ClickOn(f.Button36)
            Finally
                File.WriteAllBytes(path, original)
            End Try
            Assert.Equal("a,形容词", f.ComboBox3.Items(1))
            f.ComboBox3.SelectedIndex = 1
            Dim tagged = CType(GetField(f, "CkCiXinS"), String())
            Dim shown = CStr(f.TextBox19.Tag)
            Assert.NotEmpty(Words(shown))
            For Each w In Words(shown)
                ' Each word shown for "a" needs a tagged line starting "word," that holds ",a,",
                ' so the tag is matched as a whole field.
                Assert.Contains(tagged, Function(l) l IsNot Nothing AndAlso l.StartsWith(w & ",") AndAlso l.Contains(",a,"))
            Next
            ' Substring(0, 2) takes a two-character word tagged "an". That word being absent shows
            ' that "a" does not match "an" by prefix.
            Dim anWord = tagged.First(Function(l) l IsNot Nothing AndAlso l.EndsWith(",an,")).Substring(0, 2)
            Assert.DoesNotContain(anWord, Words(shown))
            f.ComboBox3.SelectedItem = "d,副词"
            Assert.Contains("忽然", Words(CStr(f.TextBox19.Tag)))
            Assert.DoesNotContain("东风", Words(CStr(f.TextBox19.Tag)))
            f.TextBox16.Text = "山"
            ClickOn(f.Button66)
            Assert.All(Words(f.TextBox19.Text), Sub(w) Assert.Contains("山", w.Substring(0, 2)))
            f.TextBox19.SelectionStart = 1
            ' With the caret inside the first word, a left mouse down copies that word's first two
            ' characters into TextBox16.
            Raise(f.TextBox19, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.Equal(Words(f.TextBox19.Text)(0).Substring(0, 2), f.TextBox16.Text)
            ClickOn(f.Button61)
            Assert.StartsWith("傲骨", f.TextBox19.Text)
            ClickOn(f.Button118)
            Assert.NotEmpty(f.TextBox31.Text)
        End Using
    End Sub
End Class
