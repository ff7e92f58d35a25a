' Byte-style string helpers that work on UTF-16 little-endian bytes or on a 1-or-2 width count,
' plus a shared-character test. The functions keep no state.
Imports System.Text
Imports System.Management
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices

Module Module1
    Public Const vbFromUnicode As Integer = 128
    Public Const vbUnicode As Integer = 64

    ''' <summary>
    ''' The byte becomes the low half of a UTF-16LE code unit whose high byte is zero, so 65 gives
    ''' "A".
    ''' </summary>
    Public Function ChrB(ByVal value As Byte) As String
        Dim eg As New System.Text.UnicodeEncoding()
        Dim buf() As Byte = New Byte(1) {}
        buf(0) = value
        Return New String(eg.GetChars(buf))
    End Function
    ''' <summary>
    ''' start is a 1-based byte offset, so MidB("AB", 3, 2) returns "B". An odd offset splits a
    ''' character, and a range past the end makes Array.Copy throw.
    ''' </summary>
    Public Function MidB(ByVal value As String, ByVal start As Integer, Optional ByVal length As Integer = 1) As String
        Dim eg As New System.Text.UnicodeEncoding()
        Dim buf() As Byte = New Byte(length - 1) {}
        Dim temp() As Byte = eg.GetBytes(value)
        Array.Copy(temp, start - 1, buf, 0, length)
        Return eg.GetString(buf)
    End Function
    ''' <summary>
    ''' Returns the low byte of the first code unit; an empty string yields no bytes, so temp(0)
    ''' throws.
    ''' </summary>
    Public Function AscB(ByVal value As String) As Integer
        If value Is Nothing Then
            Return 0
        End If
        Dim eg As New System.Text.UnicodeEncoding()
        Dim temp() As Byte = eg.GetBytes(value)
        Return temp(0)
    End Function
    ''' <summary>
    ''' An Asc result of 0 to 255 counts 1, anything else counts 2, so the total depends on the
    ''' system code page.
    ''' </summary>
    Public Function LenB(ByVal value As String) As Integer
        If value Is Nothing Then
            Return 0
        End If
        Dim i As Integer
        Dim l As Integer = 0
        Dim s As String
        For i = 1 To Len(value)
            s = Mid(value, i, 1)
            If Asc(s) >= 0 And Asc(s) <= 255 Then
                l = l + 1
            Else
                l = l + 2
            End If
        Next
        Return l
    End Function

    ''' <summary>
    ''' Checks whether any character of Text2 occurs in Text1, comparing exact codes; an empty Text2
    ''' returns False.
    ''' </summary>
    Function if_Repeat(ByVal Text1 As String, ByVal Text2 As String) As Boolean
        Dim i As Integer
        if_Repeat = False
        For i = 1 To Len(Text2)
            If InStr(Text1, Mid(Text2, i, 1), CompareMethod.Binary) >= 1 Then if_Repeat = True
        Next i
    End Function

End Module
