' Highlights occurrences of a word in a RichTextBox by editing its raw RTF, and scrolls the box to
' a given first visible line through Win32 edit-control messages. HighLightWord and fixcolortable
' first look up the highlight color's index in the RTF color table through GetColorTable, which
' rebuilds the shared ColorColl. If the color is missing, they color one match so the control adds
' the color, and then they read the table again. HighLightWord then wraps matches in text markers
' and swaps those markers for \highlight control words in the Rtf string.
Imports System.Threading


Module Module1


    'Holds the colors of the rich text color table
    Dim ColorColl As Collection
    Dim highligh_thread As Thread

    Declare Function LockWindowUpdate Lib "user32" (ByVal hwnd As IntPtr) As Integer
    Declare Function SendMessageP Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, lParam As POINTL) As IntPtr
    ''' <summary>
    ''' Laid out as two 32-bit integers to match the Win32 POINTL structure that SendMessageP passes
    ''' by reference as lParam.
    ''' </summary>
    Structure POINTL
        Dim X As Integer
        Dim Y As Integer
    End Structure
    Declare Function HideCaret Lib "user32" (ByVal hwnd As IntPtr) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As String) As IntPtr

    Const EM_SCROLL = &HB5

    Const EM_GETLINECOUNT = &HBA
    Const EM_GETFIRSTVISIBLELINE = &HCE
    Public Const EM_CHARFROMPOS = &HD7


    ''' <summary>
    ''' Returns no value; its effect is the rewritten Rtf of mRTF. With HighlightAll False only the
    ''' first match from the current selection start is marked; with True the search restarts at 0
    ''' and every match is marked.
    ''' </summary>
    Public Function HighLightWord(ByVal mForm As Form, ByVal mRTF As RichTextBox, ByVal mWord As String, ByVal mHighLightColor As Color, Optional ByVal HighlightAll As Boolean = False, Optional ByVal DontLock As Boolean = True)
        If InStr(1, mRTF.Text, mWord, vbTextCompare) = 0 Then Exit Function
        Dim lngOldPos, varLine As Long
        lngOldPos = SendMessage(mRTF.Handle, EM_GETFIRSTVISIBLELINE, 0&, 0)
        Dim IntPosInRtf, NumPosLine, ColorTableIndex As Long
        Dim Backupcolor As Color
        Dim Backupposition As Long
        Dim BackupPosLine As Long
        Dim ColorChanged As Boolean
        GetColorTable(mRTF)
        Dim i As Long
        For i = 2 To ColorColl.Count
            ' Item 1 stands for the auto color and is skipped, so item i is RTF color index i - 1.
            ' For example, the third color in the table is item 4 and gives \highlight3.
            If ColorColl.Item(i) = RGB(mHighLightColor.R, mHighLightColor.G, mHighLightColor.B) Then
                ColorTableIndex = i - 1
                Exit For
            End If
        Next
        ' Zero means the color is not in the table yet. Coloring the first match makes the control
        ' add the color, and then the table is read again.
        If ColorTableIndex = 0 Then
            i = mRTF.Find(mWord, RichTextBoxFinds.None)
            If i < 0 Then
                If DontLock = False Then
                    LockWindowUpdate(0&)
                End If
                Exit Function
            End If
            mRTF.SelectionLength = 0
            mRTF.SelectionStart = i
            mRTF.SelectionLength = Len(mWord)
            Backupposition = i
            Backupcolor = mRTF.SelectionBackColor
            ' Setting the back color makes the control write the color into its color table, so
            ' the GetColorTable call that follows can find its index.
            mRTF.SelectionBackColor = mHighLightColor
            GetColorTable(mRTF)
            'find the color number in the collection
            For i = 2 To ColorColl.Count
                If ColorColl.Item(i) = RGB(mHighLightColor.R, mHighLightColor.G, mHighLightColor.B) Then
                    ColorTableIndex = i - 1
                    Exit For
                End If
            Next
            ColorChanged = True
        End If
        If HighlightAll = True Then
            mRTF.SelectionStart = 0
        End If
        Dim position As Integer = mRTF.SelectionStart
        Do
            ' Find returns -1 when there is no further match, which is below position and ends the
            ' loop.
            IntPosInRtf = mRTF.Find(mWord, position, RichTextBoxFinds.None)
            If IntPosInRtf < position Then Exit Do
            ' Find has just selected the match, so SelectionLength is the word length here and the
            ' end marker lands right after the word; it goes in before the start marker so
            ' IntPosInRtf still points at the word.
            mRTF.SelectionStart = IntPosInRtf + mRTF.SelectionLength
            mRTF.SelectionLength = 0
            mRTF.SelectedText = "%%%ZENDBB%%%"
            mRTF.SelectionStart = IntPosInRtf
            mRTF.SelectedText = "%%%ZSTART%%%"
            ' Both markers are 12 characters. For a 3-letter word found at 10, the start marker
            ' fills 10 to 21, the word moves to 22, the end marker sits at 25, and position
            ' becomes 22 + 3 + 12 = 37, just past the end marker.
            position = mRTF.SelectionStart + Len(mWord) + 12
            mRTF.SelectionLength = Len(mWord)
            If HighlightAll = False Then Exit Do
        Loop
        Dim strRtf As String
        strRtf = mRTF.Rtf
        ' Drops a \highlight0 that follows the start marker directly, which would otherwise reset
        ' the highlight before the word begins.
        strRtf = Replace(strRtf, "%%%ZSTART%%%\highlight0 ", "%%%ZSTART%%%")
        strRtf = Replace(strRtf, "%%%ZENDBB%%%", "\highlight0 ")
        ' With ColorTableIndex 3, each start marker becomes \highlight3 and a space; the space
        ' ends the control word so it does not run into the text.
        strRtf = Replace(strRtf, "%%%ZSTART%%%", "\highlight" & ColorTableIndex & " ")
        ' Assigning Rtf reloads the document, so the marker text is gone and only the highlight
        ' formatting remains.
        mRTF.Rtf = strRtf
        mRTF.SelectionStart = 0
        If DontLock = False Then
            LockWindowUpdate(0&)
        End If

    End Function


    Public Function start_highlight(ByVal mForm As Form, ByVal mRTF As RichTextBox, ByVal mRTF2 As RichTextBox, ByVal mWord As String, ByVal mHighLightColor As Color, Optional ByVal HighlightAll As Boolean = False, Optional ByVal DontLock As Boolean = True)

        Dim k As Long

    End Function

    ''' <summary>
    ''' Rebuilds ColorColl from the \colortbl group in the current RTF, storing each color as an RGB
    ''' integer so callers can compare it with RGB of a Color. The placeholder 0 makes item i + 1
    ''' match table index i; without a table only the placeholder remains.
    ''' </summary>
    Private Sub GetColorTable(ByVal mRTF As RichTextBox)
        ColorColl = New Collection
        ColorColl.Add(0)

        Dim strRtf As String
        Dim tableEnd As Long
        Dim index As Long
        index = InStr(1, mRTF.Rtf, "{\colortbl", CompareMethod.Binary)
        If index = 0 Then Exit Sub
        tableEnd = InStr(index, mRTF.Rtf, "}", CompareMethod.Binary)
        If tableEnd = 0 Then Exit Sub
        strRtf = Mid$(mRTF.Rtf, index, tableEnd - index + 1)
        Dim entries(), parts() As String
        ' For {\colortbl ;\red255\green0\blue0;} the split gives the header, the color entry and
        ' the closing brace, so the loop skips the first and last elements.
        entries = Split(strRtf, ";")
        For index = 1 To UBound(entries) - 1
            If entries(index) <> "" Then
                If Left(entries(index), 1) = "\" Then
                    entries(index) = Right(entries(index), Len(entries(index)) - 1)
                End If
                parts = Split(entries(index), "\")
                ' Without its leading backslash, \red255\green0\blue0 splits into red255, green0
                ' and blue0; cutting off the 3, 5 and 4 letter names leaves 255, 0 and 0.
                ColorColl.Add(RGB(Val(Right(parts(0), Len(parts(0)) - 3)), Val(Right(parts(1), Len(parts(1)) - 5)), Val(Right(parts(2), Len(parts(2)) - 4))))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Scrolls mRTF so that line mPos becomes the first visible line, using whole pages to get near
    ''' the target and then single lines to land on it. EM_SCROLL wParam values 0 to 3 mean line up,
    ''' line down, page up and page down.
    ''' </summary>
    Public Sub SetScrollPos(ByVal mForm As Form, ByVal mRTF As RichTextBox, ByVal mPos As Long, Optional ByVal DontLock As Boolean = True)
        Dim lineCount, lastPos, iPos As Long
        ' When the first visible line reaches the line count, scrolling stops.
        lineCount = SendMessage(mRTF.Handle, EM_GETLINECOUNT, 0&, 0)
        iPos = SendMessage(mRTF.Handle, EM_GETFIRSTVISIBLELINE, 0&, 0)
        If mPos < iPos Then
            'scroll up page by page
            Do While iPos >= mPos
                SendMessage(mRTF.Handle, EM_SCROLL, &H2, 0)
                iPos = SendMessage(mRTF.Handle, EM_GETFIRSTVISIBLELINE, 0&, 0)
                If iPos = 0 Or iPos = lineCount Then Exit Do
            Loop
        Else
            'scroll down page by page
            Do While iPos <= mPos
                SendMessage(mRTF.Handle, EM_SCROLL, &H3, 0)
                iPos = SendMessage(mRTF.Handle, EM_GETFIRSTVISIBLELINE, 0&, 0)
                If iPos = 0 Or iPos = lineCount Or lastPos = iPos Then Exit Do
                lastPos = iPos
            Loop
        End If
        'scroll line by line until position is found
        Do While iPos <> mPos
            If mPos < iPos Then
                SendMessage(mRTF.Handle, EM_SCROLL, &H0, 0)
            Else
                SendMessage(mRTF.Handle, EM_SCROLL, &H1, 0)
            End If
            iPos = SendMessage(mRTF.Handle, EM_GETFIRSTVISIBLELINE, 0&, 0)
            If iPos = 0 Or iPos = lineCount Or lastPos = iPos Then
                If iPos = 0 Then SendMessage(mRTF.Handle, EM_SCROLL, &H0, 0)  'scroll up
                Exit Do
            End If
            lastPos = iPos
        Loop
        ' Passing zero to LockWindowUpdate releases the lock, so a caller that locked drawing
        ' before the call passes DontLock False.
        If DontLock = False Then
            LockWindowUpdate(0&)
        End If
    End Sub

    ''' <summary>
    ''' Performs only the color-table step of HighLightWord. If the color is not yet in the table,
    ''' it colors one character of the first match so the control adds the color. It writes no
    ''' \highlight markers.
    ''' </summary>
    Public Sub fixcolortable(ByVal mForm As Form, ByVal mRTF As RichTextBox, ByVal mWord As String, ByVal mHighLightColor As Color, Optional ByVal HighlightAll As Boolean = False, Optional ByVal DontLock As Boolean = True)
        Dim ColorTableIndex As Long
        Dim Backupcolor As Color
        Dim Backupposition As Long
        Dim BackupPosLine As Long
        Dim ColorChanged As Boolean
        GetColorTable(mRTF)
        Dim i, k As Long
        For i = 2 To ColorColl.Count
            If ColorColl.Item(i) = RGB(mHighLightColor.R, mHighLightColor.G, mHighLightColor.B) Then
                ColorTableIndex = i - 1
                Exit For
            End If
        Next
        If ColorTableIndex = 0 Then
            'Select first occurance of word
            i = mRTF.Find(mWord, RichTextBoxFinds.None)
            If i < 0 Then
                If DontLock = False Then
                    LockWindowUpdate(0&)
                End If
                Exit Sub
            End If
            mRTF.SelectionLength = 0
            mRTF.SelectionStart = i
            'just use length of 1 char
            mRTF.SelectionLength = 1
            Backupposition = i
            Backupcolor = mRTF.SelectionBackColor
            mRTF.SelectionBackColor = mHighLightColor
            GetColorTable(mRTF)
            'find the color number in the collection
            For i = 2 To ColorColl.Count
                If ColorColl.Item(i) = RGB(mHighLightColor.R, mHighLightColor.G, mHighLightColor.B) Then
                    ColorTableIndex = i - 1
                    Exit For
                End If
            Next
            ColorChanged = True
        End If
    End Sub
End Module
